Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace EntityClasses
	''' <summary>
	''' Base class for the VendorCreditMemoEntity instances.	
	''' </summary>
	<Serializable()> _
	Public MustInherit Class VendorCreditMemoEntityBase
		Inherits CommonEntityBase

		#Region "Class Member Declarations"
		Private WithEvents _creditMemoPurpose As CreditMemoPurposeEntity
		Private _alwaysFetchCreditMemoPurpose, _alreadyFetchedCreditMemoPurpose, _creditMemoPurposeReturnsNewIfNotFound As Boolean
		Private WithEvents _vendor As VendorEntity
		Private _alwaysFetchVendor, _alreadyFetchedVendor, _vendorReturnsNewIfNotFound As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		#End Region
    
		#Region "Class Property Declarations"
		''' <summary> Determines whether the related entity of type 'CreditMemoPurposeEntity' will always be refetched from the database, regardless of whether it was allready loaded on this entity.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCreditMemoPurpose() As Boolean
			Get
				Return _alwaysFetchCreditMemoPurpose
			End Get
			Set
				_alwaysFetchCreditMemoPurpose = value
			End Set
		End Property

		''' <summary> Determines whether the related Entity of type 'CreditMemoPurpose' was already fetched and is kept in memory.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCreditMemoPurpose() As Boolean
			Get
				Return _alreadyFetchedCreditMemoPurpose
			End Get
			Set
				If _alreadyFetchedCreditMemoPurpose AndAlso Not value Then
					Me._creditMemoPurpose = Nothing
				End If
				_alreadyFetchedCreditMemoPurpose = value
			End Set
		End Property

		''' <summary> If the related Entity of type 'CreditMemoPurpose' can't be found, this property defines if a new entity instance should be returned
		''' or if nothing should be returned. Default value is true: return a new instance</summary>
		''' <remarks>If the relation is 1:1 then a new entity can be created in memory to refer to in the graph. However, it
		''' isn't saved to the datasource when the graph is saved/persisted, unless the entity on the other side of the relation
		''' points to it. If the relation is 1:n/m:1, the returned entity can't be used to refer to a related entity.
		''' (e.g., 'obj.CreditMemoPurpose.MyProperty = something' has no effect at all other than disaster in your model. </remarks>
		<Browsable(False)> _
		Public Property CreditMemoPurposeReturnsNewIfNotFound() As Boolean
			Get
				Return _creditMemoPurposeReturnsNewIfNotFound
			End Get
			Set
				_creditMemoPurposeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Determines whether the related entity of type 'VendorEntity' will always be refetched from the database, regardless of whether it was allready loaded on this entity.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchVendor() As Boolean
			Get
				Return _alwaysFetchVendor
			End Get
			Set
				_alwaysFetchVendor = value
			End Set
		End Property

		''' <summary> Determines whether the related Entity of type 'Vendor' was already fetched and is kept in memory.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedVendor() As Boolean
			Get
				Return _alreadyFetchedVendor
			End Get
			Set
				If _alreadyFetchedVendor AndAlso Not value Then
					Me._vendor = Nothing
				End If
				_alreadyFetchedVendor = value
			End Set
		End Property

		''' <summary> If the related Entity of type 'Vendor' can't be found, this property defines if a new entity instance should be returned
		''' or if nothing should be returned. Default value is true: return a new instance</summary>
		''' <remarks>If the relation is 1:1 then a new entity can be created in memory to refer to in the graph. However, it
		''' isn't saved to the datasource when the graph is saved/persisted, unless the entity on the other side of the relation
		''' points to it. If the relation is 1:n/m:1, the returned entity can't be used to refer to a related entity.
		''' (e.g., 'obj.Vendor.MyProperty = something' has no effect at all other than disaster in your model. </remarks>
		<Browsable(False)> _
		Public Property VendorReturnsNewIfNotFound() As Boolean
			Get
				Return _vendorReturnsNewIfNotFound
			End Get
			Set
				_vendorReturnsNewIfNotFound = value
			End Set
		End Property

		<Browsable(False), XmlIgnore()> _
		Protected Overloads Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Protected Overloads Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "VendorCreditMemoEntity"
			End Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(LORLETO.MelvoLor.DAL.EntityType.VendorCreditMemoEntity)
			End Get
		End Property

		#End Region
	
		#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrVendorCreditMemoId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrVendorId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrCreditMemoPurposeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DecExchangeRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DecAmountRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DecAmount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DtmPostedDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrGeneralLedgerId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("BlnReconciled", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DecAmountReconciled", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("BlnAllocated", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DecAmountAllocated", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("BlnVoid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)
		End Sub

		#End Region

		#Region "Class Constants"
		''' <summary>Returns the relations for the field name specified.</summary>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		Public Shared Function GetRelationsForField(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				Case "CreditMemoPurpose"
					toReturn.Add(Relations.CreditMemoPurposeEntityUsingStrCreditMemoPurposeId)
				Case "Vendor"
					toReturn.Add(Relations.VendorEntityUsingStrVendorId)
				Case Else
			End Select
			Return toReturn
		End Function

		''' <summary>The names of the related entity members of this entity.</summary>
		Public NotInheritable Class MemberNames
			Public Shared ReadOnly CreditMemoPurpose As String = "CreditMemoPurpose"
			Public Shared ReadOnly Vendor As String = "Vendor"

			Private Sub New()
			End Sub
		End Class
		#End Region
	
		#Region "Class Constructors"

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance creation of this entity type.</summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

        ''' <summary> CTor</summary>
		Public Sub New()
            MyBase.New()
            Me.InitClassEmpty(Nothing)
		End Sub

        ''' <summary> CTor</summary>
		''' <remarks>For framework usage.</remarks>
		''' <param name="strVendorCreditMemoId">PK value for VendorCreditMemo which data should be fetched into this VendorCreditMemo object</param>
		Public Sub New(ByVal strVendorCreditMemoId As System.String)
            MyBase.New()
            Me.InitClassFetch(strVendorCreditMemoId, Nothing, Nothing)
		End Sub
	
		''' <summary> CTor</summary>
		''' <remarks>For framework usage.</remarks>
		''' <param name="strVendorCreditMemoId">PK value for VendorCreditMemo which data should be fetched into this VendorCreditMemo object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strVendorCreditMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New()
			Me.InitClassFetch(strVendorCreditMemoId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>For framework usage.</remarks>
		''' <param name="strVendorCreditMemoId">PK value for VendorCreditMemo which data should be fetched into this VendorCreditMemo object</param>
		''' <param name="validator">The custom validator object for this VendorCreditMemoEntity</param>
		Public Sub New(ByVal strVendorCreditMemoId As System.String, ByVal validator As IValidator)
			MyBase.New()
			Me.InitClassFetch(strVendorCreditMemoId, validator, Nothing)
		End Sub
	
        ''' <summary> Protected CTor for deserialization</summary>
        ''' <param name="info"></param>
        ''' <param name="context"></param>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)

            ' ----- DO NOT EDIT BELOW THIS LINE -----
            Me._creditMemoPurpose = CType(info.GetValue("_creditMemoPurpose", GetType(CreditMemoPurposeEntity)), CreditMemoPurposeEntity) 
            If (Not Me._creditMemoPurpose Is Nothing) Then
                AddHandler Me._creditMemoPurpose.AfterSave, AddressOf OnEntityAfterSave
            End If
            Me._creditMemoPurposeReturnsNewIfNotFound = info.GetBoolean("_creditMemoPurposeReturnsNewIfNotFound")
            Me._alwaysFetchCreditMemoPurpose = info.GetBoolean("_alwaysFetchCreditMemoPurpose")
            Me._alreadyFetchedCreditMemoPurpose = info.GetBoolean("_alreadyFetchedCreditMemoPurpose")
            Me._vendor = CType(info.GetValue("_vendor", GetType(VendorEntity)), VendorEntity) 
            If (Not Me._vendor Is Nothing) Then
                AddHandler Me._vendor.AfterSave, AddressOf OnEntityAfterSave
            End If
            Me._vendorReturnsNewIfNotFound = info.GetBoolean("_vendorReturnsNewIfNotFound")
            Me._alwaysFetchVendor = info.GetBoolean("_alwaysFetchVendor")
            Me._alreadyFetchedVendor = info.GetBoolean("_alreadyFetchedVendor")
            
            Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
            ' ----- DO NOT EDIT ABOVE THIS LINE -----
	    End Sub

		#End Region
	

		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case CType(fieldIndex, VendorCreditMemoFieldIndex)
				Case VendorCreditMemoFieldIndex.StrVendorId
				DesetupSyncVendor(True, False)
				_alreadyFetchedVendor = False
				Case VendorCreditMemoFieldIndex.StrCreditMemoPurposeId
				DesetupSyncCreditMemoPurpose(True, False)
				_alreadyFetchedCreditMemoPurpose = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary> Gets the inheritance info provider singleton instance which will provide info about the inheritance of this entity.</summary>
		''' <returns>Inheritance info provider instance</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary> Post read fixup routine</summary>
		Protected Overrides Sub PostReadXmlFixups()
			Me._alreadyFetchedCreditMemoPurpose = (Not Me._creditMemoPurpose Is Nothing)
			Me._alreadyFetchedVendor = (Not Me._vendor Is Nothing)
		End Sub


		#Region "Class Property Declarations"
		''' <summary>Returns a new relations object for this entity type.</summary>
		Public Shared ReadOnly Property Relations() As VendorCreditMemoRelations
			Get
				Return New VendorCreditMemoRelations()
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'CreditMemoPurpose'.</summary>
		Public Shared ReadOnly Property PrefetchPathCreditMemoPurpose() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CreditMemoPurposeCollection(), _
					CType(GetRelationsForField("CreditMemoPurpose")(0), IEntityRelation), _
					CInt(LORLETO.MelvoLor.DAL.EntityType.VendorCreditMemoEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CreditMemoPurposeEntity), 0, Nothing, Nothing, Nothing, "CreditMemoPurpose", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'Vendor'.</summary>
		Public Shared ReadOnly Property PrefetchPathVendor() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New VendorCollection(), _
					CType(GetRelationsForField("Vendor")(0), IEntityRelation), _
					CInt(LORLETO.MelvoLor.DAL.EntityType.VendorCreditMemoEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.VendorEntity), 0, Nothing, Nothing, Nothing, "Vendor", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Gets the hashtable with the custom properties of this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Gets the hashtable with the custom properties of this entity type.</summary>
		''' <remarks>Is only initialized once (for the whole AppDomain), and should not be modified.</remarks>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return VendorCreditMemoEntityBase.CustomProperties
			End Get
		End Property

		''' <summary>Gets the hashtable with the custom properties of the fields of this entity type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the hashtable with the custom properties of the fields of this entity.</summary>
		''' <remarks>Is only initialized once (for the whole AppDomain), and should not be modified</remarks>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return VendorCreditMemoEntityBase.FieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."cnt_id"<br/>Table field type characteristics (type, precision, scale, length): Int, 10, 0, 0<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, True</remarks>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.CntId, True), System.Int32)
			End Get
		End Property

		''' <summary>The StrVendorCreditMemoId property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."str_VendorCreditMemo_id"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 18<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, False</remarks>
		Public Overridable Property StrVendorCreditMemoId() As System.String
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.StrVendorCreditMemoId, True), System.String)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.StrVendorCreditMemoId, value, True)
			End Set
		End Property

		''' <summary>The DtmDate property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."dtm_date"<br/>Table field type characteristics (type, precision, scale, length): DateTime, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, False</remarks>
		Public Overridable Property DtmDate() As System.DateTime
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.DtmDate, True), System.DateTime)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.DtmDate, value, True)
			End Set
		End Property

		''' <summary>The StrVendorId property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."str_vendor_id"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 25<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, False</remarks>
		Public Overridable Property StrVendorId() As System.String
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.StrVendorId, True), System.String)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.StrVendorId, value, True)
			End Set
		End Property

		''' <summary>The StrCreditMemoPurposeId property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."str_credit_memo_purpose_id"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 25<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, False</remarks>
		Public Overridable Property StrCreditMemoPurposeId() As System.String
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.StrCreditMemoPurposeId, True), System.String)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.StrCreditMemoPurposeId, value, True)
			End Set
		End Property

		''' <summary>The StrCurrencyId property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."str_currency_id"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 6<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, False</remarks>
		Public Overridable Property StrCurrencyId() As System.String
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.StrCurrencyId, True), System.String)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.StrCurrencyId, value, True)
			End Set
		End Property

		''' <summary>The DecExchangeRate property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."dec_exchange_rate"<br/>Table field type characteristics (type, precision, scale, length): Float, 38, 0, 0<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, False</remarks>
		Public Overridable Property DecExchangeRate() As System.Double
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.DecExchangeRate, True), System.Double)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.DecExchangeRate, value, True)
			End Set
		End Property

		''' <summary>The DecAmountRate property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."dec_amount_rate"<br/>Table field type characteristics (type, precision, scale, length): Float, 38, 0, 0<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, False</remarks>
		Public Overridable Property DecAmountRate() As System.Double
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.DecAmountRate, True), System.Double)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.DecAmountRate, value, True)
			End Set
		End Property

		''' <summary>The DecAmount property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."dec_amount"<br/>Table field type characteristics (type, precision, scale, length): Float, 38, 0, 0<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, False</remarks>
		Public Overridable Property DecAmount() As System.Double
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.DecAmount, True), System.Double)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.DecAmount, value, True)
			End Set
		End Property

		''' <summary>The StrRemarks property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."str_remarks"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 250<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, False</remarks>
		Public Overridable Property StrRemarks() As System.String
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.StrRemarks, True), System.String)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.StrRemarks, value, True)
			End Set
		End Property

		''' <summary>The BlnPosted property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."bln_posted"<br/>Table field type characteristics (type, precision, scale, length): Bit, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, False</remarks>
		Public Overridable Property BlnPosted() As System.Boolean
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.BlnPosted, True), System.Boolean)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.BlnPosted, value, True)
			End Set
		End Property

		''' <summary>The DtmPostedDate property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."dtm_posted_date"<br/>Table field type characteristics (type, precision, scale, length): DateTime, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is IDENTITY): True, False</remarks>
		Public Overridable Property DtmPostedDate() As System.Nullable(Of System.DateTime)
			Get
				Dim value As Object = GetValue(VendorCreditMemoFieldIndex.DtmPostedDate, False)
				Return If(value Is Nothing, CType(Nothing, Global.System.Nullable(Of Global.System.DateTime)), CType(value, Global.System.Nullable(Of Global.System.DateTime)))
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.DtmPostedDate, value, True)
			End Set
		End Property

		''' <summary>The StrGeneralLedgerId property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."str_general_ledger_id"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 25<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, False</remarks>
		Public Overridable Property StrGeneralLedgerId() As System.String
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.StrGeneralLedgerId, True), System.String)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.StrGeneralLedgerId, value, True)
			End Set
		End Property

		''' <summary>The BlnReconciled property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."bln_reconciled"<br/>Table field type characteristics (type, precision, scale, length): Bit, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, False</remarks>
		Public Overridable Property BlnReconciled() As System.Boolean
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.BlnReconciled, True), System.Boolean)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.BlnReconciled, value, True)
			End Set
		End Property

		''' <summary>The DecAmountReconciled property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."dec_amount_reconciled"<br/>Table field type characteristics (type, precision, scale, length): Float, 38, 0, 0<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, False</remarks>
		Public Overridable Property DecAmountReconciled() As System.Double
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.DecAmountReconciled, True), System.Double)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.DecAmountReconciled, value, True)
			End Set
		End Property

		''' <summary>The BlnAllocated property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."bln_allocated"<br/>Table field type characteristics (type, precision, scale, length): Bit, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, False</remarks>
		Public Overridable Property BlnAllocated() As System.Boolean
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.BlnAllocated, True), System.Boolean)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.BlnAllocated, value, True)
			End Set
		End Property

		''' <summary>The DecAmountAllocated property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."dec_amount_allocated"<br/>Table field type characteristics (type, precision, scale, length): Float, 38, 0, 0<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, False</remarks>
		Public Overridable Property DecAmountAllocated() As System.Double
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.DecAmountAllocated, True), System.Double)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.DecAmountAllocated, value, True)
			End Set
		End Property

		''' <summary>The BlnVoid property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."bln_void"<br/>Table field type characteristics (type, precision, scale, length): Bit, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, False</remarks>
		Public Overridable Property BlnVoid() As System.Boolean
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.BlnVoid, True), System.Boolean)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.BlnVoid, value, True)
			End Set
		End Property

		''' <summary>The SintRecVer property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."sint_rec_ver"<br/>Table field type characteristics (type, precision, scale, length): SmallInt, 5, 0, 0<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, False</remarks>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.SintRecVer, True), System.Int16)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.SintRecVer, value, True)
			End Set
		End Property

		''' <summary>The DtmDateEntered property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."dtm_date_entered"<br/>Table field type characteristics (type, precision, scale, length): DateTime, 0, 0, 0<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, False</remarks>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.DtmDateEntered, True), System.DateTime)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property

		''' <summary>The StrUserName property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."str_user_name"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 50<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, False</remarks>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.StrUserName, True), System.String)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.StrUserName, value, True)
			End Set
		End Property

		''' <summary>The StrTerminalName property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."str_terminal_name"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 18<br/>Table field behavior characteristics (is nullable, is IDENTITY): False, False</remarks>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.StrTerminalName, True), System.String)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.StrTerminalName, value, True)
			End Set
		End Property

		''' <summary>The StrVer property of the Entity VendorCreditMemo<br/><br/></summary>
		''' <remarks>Mapped on  table field: "VendorCreditMemo"."str_ver"<br/>Table field type characteristics (type, precision, scale, length): NChar, 0, 0, 1<br/>Table field behavior characteristics (is nullable, is IDENTITY): True, False</remarks>
		Public Overridable Property StrVer() As System.String
			Get
				Return CType(GetValue(VendorCreditMemoFieldIndex.StrVer, True), System.String)
			End Get
			Set
				SetValue(VendorCreditMemoFieldIndex.StrVer, value, True)
			End Set
		End Property


		''' <summary>Gets / sets related entity of type 'CreditMemoPurposeEntity' which has to be projected on this entity instance (one to one or one to many as projection). Due to the fact that it is projected onto this instance, it will not be persisted when saving this instance.</summary>
		<Browsable(False)> _
		Public Overridable Property CreditMemoPurpose() As CreditMemoPurposeEntity
			Get
				Return GetSingleCreditMemoPurpose(False)
			End Get
			Set
				If Me.IsDeserializing Then
					SetupSyncCreditMemoPurpose(value)
				Else
					If value Is Nothing Then
						If Not Me._creditMemoPurpose Is Nothing Then
							Me._creditMemoPurpose.UnsetRelatedEntity(Me, "VendorCreditMemo")
						End If
					Else
						If Not Me._creditMemoPurpose Is value Then
							value.SetRelatedEntity(Me, "VendorCreditMemo")
						End If
					End If
				End If
			End Set
		End Property


		''' <summary>Gets / sets related entity of type 'VendorEntity' which has to be projected on this entity instance (one to one or one to many as projection). Due to the fact that it is projected onto this instance, it will not be persisted when saving this instance.</summary>
		<Browsable(False)> _
		Public Overridable Property Vendor() As VendorEntity
			Get
				Return GetSingleVendor(False)
			End Get
			Set
				If Me.IsDeserializing Then
					SetupSyncVendor(value)
				Else
					If value Is Nothing Then
						If Not Me._vendor Is Nothing Then
							Me._vendor.UnsetRelatedEntity(Me, "VendorCreditMemo")
						End If
					Else
						If Not Me._vendor Is value Then
							value.SetRelatedEntity(Me, "VendorCreditMemo")
						End If
					End If
				End If
			End Set
		End Property

		#End Region
	    
		#Region "Overrides of EntityBase Methods"
		''' <summary>Used to serialize this object instance without a formatter. It will add all internal members to the info object so they can be persisted.</summary>
		''' <remarks>Does framework internal processing so don't override it.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			
			' ----- DO NOT EDIT BELOW THIS LINE -----
			Dim entity As IEntity
			Dim collection As IEntityCollection = Nothing
			entity = Nothing
			entity = Nothing
			
			If Not MyBase.MarkedForDeletion Then
				entity = Me._creditMemoPurpose
			End If
			info.AddValue("_creditMemoPurpose", entity)
			info.AddValue("_creditMemoPurposeReturnsNewIfNotFound", Me._creditMemoPurposeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCreditMemoPurpose", Me._alwaysFetchCreditMemoPurpose)
			info.AddValue("_alreadyFetchedCreditMemoPurpose", Me._alreadyFetchedCreditMemoPurpose)
			entity = Nothing
			If Not MyBase.MarkedForDeletion Then
				entity = Me._vendor
			End If
			info.AddValue("_vendor", entity)
			info.AddValue("_vendorReturnsNewIfNotFound", Me._vendorReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchVendor", Me._alwaysFetchVendor)
			info.AddValue("_alreadyFetchedVendor", Me._alreadyFetchedVendor)
			

			' ----- DO NOT EDIT ABOVE THIS LINE -----
			MyBase.GetObjectData(info, context)

		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "CreditMemoPurpose"
					_alreadyFetchedCreditMemoPurpose = True
					Me.CreditMemoPurpose = CType(entity, CreditMemoPurposeEntity)
				Case "Vendor"
					_alreadyFetchedVendor = True
					Me.Vendor = CType(entity, VendorEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "CreditMemoPurpose"
					SetupSyncCreditMemoPurpose(relatedEntity)
				Case "Vendor"
					SetupSyncVendor(relatedEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the related entity property which matches with the PK values of the entity specified.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "CreditMemoPurpose"
				DesetupSyncCreditMemoPurpose(False, True)
				Case "Vendor"
				DesetupSyncVendor(False, True)
				Case Else
			End Select
		End Sub

		''' <summary>Gets a list of all entities of a specific type which are related to this entity through 1:1 or m:1 relations and their FK fields are present in this entity </summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entities which are related to this entity through 1:1 or 1:m relations and have an FK field present in them.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			If Not Me._creditMemoPurpose Is Nothing Then
				toReturn.Add(Me._creditMemoPurpose)
			End If
			If Not Me._vendor Is Nothing Then
				toReturn.Add(Me._vendor)
			End If
			
			Return toReturn
		End Function
		''' <summary>Gets the member collections which contain entities related to this entity or entities with FK fields to this entity</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			
			Return toReturn
		End Function

		#End Region
	
		#Region "Custom Methods"
		''' <summary>Fetches the entity from the persistent storage. Specialized version of generic Fetch as provided by framework.</summary>
		''' <param name="strVendorCreditMemoId">PK value for VendorCreditMemo which data should be fetched into this VendorCreditMemo object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strVendorCreditMemoId As System.String) As Boolean
			Return FetchUsingPK(strVendorCreditMemoId, Nothing, Nothing, Nothing)
		End Function	
	
		''' <summary>Fetches the entity from the persistent storage. Specialized version of generic Fetch as provided by framework.</summary>
		''' <param name="strVendorCreditMemoId">PK value for VendorCreditMemo which data should be fetched into this VendorCreditMemo object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strVendorCreditMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strVendorCreditMemoId, prefetchPathToUse, Nothing, Nothing)
		End Function	
	
		''' <summary>Fetches the entity from the persistent storage. Specialized version of generic Fetch as provided by framework.</summary>
		''' <param name="strVendorCreditMemoId">PK value for VendorCreditMemo which data should be fetched into this VendorCreditMemo object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for the fetch call. The context object will be set after successfull completion of the action</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strVendorCreditMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strVendorCreditMemoId, prefetchPathToUse, contextToUse, Nothing)
		End Function	
	
		''' <summary>Fetches the entity from the persistent storage. Specialized version of generic Fetch as provided by framework.</summary>
		''' <param name="strVendorCreditMemoId">PK value for VendorCreditMemo which data should be fetched into this VendorCreditMemo object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for the fetch call. The context object will be set after successfull completion of the action</param>
		''' <param name="excludedIncludedFields">Optional list of fields which have to be excluded of included (depending on excludesIncludedFields) from the fetch. Can be Nothing</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strVendorCreditMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strVendorCreditMemoId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function
		''' <summary>Refetches this entity from the persistent storage</summary>
		''' <returns>True if refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			Return Fetch(StrVendorCreditMemoId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Determines whether the fata in the fieldIndex specified is NULL in the database</summary>
		''' <param name="fieldIndex">Index of the field to test if that's null in the database.</param>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As VendorCreditMemoFieldIndex) As Boolean
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Determines whether the fata in the fieldIndex specified has currently a value in memory which has to be processed firts before the action specified is taken (inserted / updated)</summary>
		''' <param name="fieldIndex">Index of the field to test if that's primitive defaulted</param>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As VendorCreditMemoFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets all related data objects, related to this entity and stores them locally for further processing, for example for a Delete or Save.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New VendorCreditMemoRelations()).GetAllRelations()
		End Function
	
		#End Region
		

		#Region "Custom Methods"
		''' <summary>Retrieves the related entity of type 'CreditMemoPurposeEntity' which has to be projected on this entity instance (one to one or one to many as projection). Due to the fact that it is projected onto this instance, it will not be persisted when saving this instance.</summary>
		Public Overridable Function GetSingleCreditMemoPurpose() As CreditMemoPurposeEntity
			Return GetSingleCreditMemoPurpose(False)
		End Function

		''' <summary>Retrieves the related entity of type 'CreditMemoPurposeEntity' which has to be projected on this entity instance (one to one or one to many as projection). Due to the fact that it is projected onto this instance, it will not be persisted when saving this instance</summary>
		''' <param name="forceFetch">Defines if a refetch should be done by T:CreditMemoPurposeEntity regardless of previous load status: true to force the refetch, false to refetch only when not already fetched.</param>
		Public Overridable Function GetSingleCreditMemoPurpose(ByVal forceFetch As Boolean) As CreditMemoPurposeEntity
			If ( (Not _alreadyFetchedCreditMemoPurpose) OrElse forceFetch OrElse _alwaysFetchCreditMemoPurpose) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				Dim shouldFetch As Boolean = CheckIfLazyLoadingShouldOccur(Relations.CreditMemoPurposeEntityUsingStrCreditMemoPurposeId)
				Dim toFetch As CreditMemoPurposeEntity = New CreditMemoPurposeEntity()
				If ParticipatesInTransaction Then
					Transaction.Add(toFetch)
				End If
				Dim wasSuccessful As Boolean = False
				If shouldFetch Then
					wasSuccessful = toFetch.FetchUsingPK(Me.StrCreditMemoPurposeId)
				End If
				If wasSuccessful Then
					If Not ActiveContext Is Nothing Then
						toFetch = CType(ActiveContext.Get(toFetch), CreditMemoPurposeEntity)
					End If
					CreditMemoPurpose = toFetch
				Else
					If _creditMemoPurposeReturnsNewIfNotFound Then
						If shouldFetch OrElse (Not shouldFetch AndAlso (_creditMemoPurpose Is Nothing)) Then
							CreditMemoPurpose = toFetch
						End If
					Else
						CreditMemoPurpose = Nothing
					End If
				End If
				_alreadyFetchedCreditMemoPurpose = wasSuccessful 
				If ParticipatesInTransaction AndAlso Not wasSuccessful Then
					Transaction.Remove(toFetch)
				End If
			End If
			Return _creditMemoPurpose
		End Function
		''' <summary>Retrieves the related entity of type 'VendorEntity' which has to be projected on this entity instance (one to one or one to many as projection). Due to the fact that it is projected onto this instance, it will not be persisted when saving this instance.</summary>
		Public Overridable Function GetSingleVendor() As VendorEntity
			Return GetSingleVendor(False)
		End Function

		''' <summary>Retrieves the related entity of type 'VendorEntity' which has to be projected on this entity instance (one to one or one to many as projection). Due to the fact that it is projected onto this instance, it will not be persisted when saving this instance</summary>
		''' <param name="forceFetch">Defines if a refetch should be done by T:VendorEntity regardless of previous load status: true to force the refetch, false to refetch only when not already fetched.</param>
		Public Overridable Function GetSingleVendor(ByVal forceFetch As Boolean) As VendorEntity
			If ( (Not _alreadyFetchedVendor) OrElse forceFetch OrElse _alwaysFetchVendor) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				Dim shouldFetch As Boolean = CheckIfLazyLoadingShouldOccur(Relations.VendorEntityUsingStrVendorId)
				Dim toFetch As VendorEntity = New VendorEntity()
				If ParticipatesInTransaction Then
					Transaction.Add(toFetch)
				End If
				Dim wasSuccessful As Boolean = False
				If shouldFetch Then
					wasSuccessful = toFetch.FetchUsingPK(Me.StrVendorId)
				End If
				If wasSuccessful Then
					If Not ActiveContext Is Nothing Then
						toFetch = CType(ActiveContext.Get(toFetch), VendorEntity)
					End If
					Vendor = toFetch
				Else
					If _vendorReturnsNewIfNotFound Then
						If shouldFetch OrElse (Not shouldFetch AndAlso (_vendor Is Nothing)) Then
							Vendor = toFetch
						End If
					Else
						Vendor = Nothing
					End If
				End If
				_alreadyFetchedVendor = wasSuccessful 
				If ParticipatesInTransaction AndAlso Not wasSuccessful Then
					Transaction.Remove(toFetch)
				End If
			End If
			Return _vendor
		End Function


		''' <summary>Adds the internals to the active context.</summary>		
		Protected Overrides Sub AddInternalsToContext()
			If Not Me._creditMemoPurpose Is Nothing Then
				Me._creditMemoPurpose.ActiveContext = Me.ActiveContext
			End If
			If Not Me._vendor Is Nothing Then
				Me._vendor.ActiveContext = Me.ActiveContext
			End If
		End Sub
	
		''' <summary>Inserts this entity into the persistent storage using the DAO of this entity.</summary>
		''' <returns>true if succeeded, false otherwise.</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As VendorCreditMemoDAO = CType(Me.CreateDAOInstance(), VendorCreditMemoDAO)
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function
	
		''' <summary>Updates this entity in the persistent storage using the DAO of this entity.</summary>
		''' <returns>true if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As VendorCreditMemoDAO = CType(Me.CreateDAOInstance(), VendorCreditMemoDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Updates this entity in the persistent storage using the predicate expression passed.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As VendorCreditMemoDAO = CType(Me.CreateDAOInstance(), VendorCreditMemoDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function
		
		''' <summary>Initializes the object using the passed-in validator to validate the data.</summary>
		''' <param name="validatorToUse">The validator object to use</param>
		''' <remarks>May only be called by sub classes.</remarks>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
            Me.Fields = CreateFields()
			Me.IsNew = True

			Me.Validator = validatorToUse
		
			InitClassMembers()


			OnInitialized()
		End Sub

		''' <summary>Creates the Fields collection.</summary>
		''' <remarks>Don't call directly.</remarks>
		Protected Overridable Function CreateFields() As IEntityFields
            Return EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.VendorCreditMemoEntity)
		End Function

		''' <summary>Creates a new transaction object.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As ITransaction
            Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

        ''' <summary>Creates a new instance of the ITypeDefaultValue implementation used by this entity class.</summary>
	 	Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return New TypeDefaultValue()
        End Function

		''' <summary>Gets all related data objects, stored by name.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			toReturn.Add("CreditMemoPurpose", _creditMemoPurpose)
			toReturn.Add("Vendor", _vendor)
			Return toReturn
		End Function

		''' <summary>Initializes the class with the passed in data. Used for entity fetches</summary>
		''' <param name="validator">Validator object to use</param>
		''' <remarks>May only be called by sub classes.</remarks>
		Protected Overridable Sub InitClassFetch(ByVal strVendorCreditMemoId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()

			Me.Validator = validator

			' Init member collections, related entity holders, typed views
			InitClassMembers()

			' init fields
			Me.Fields = CreateFields()

			' try to fetch the instance with the given PK. If it's not found
			' the instance stays new. This can be verified through the
			' .IsNew property.
			Dim line1 As Boolean = Fetch(strVendorCreditMemoId, prefetchPathToUse, Nothing, Nothing)
			Me.IsNew = Not line1

			OnInitialized()
		End Sub
	
		''' <summary> Initializes the class members</summary>
		Private Sub InitClassMembers()
			

			' CreditMemoPurpose
			_creditMemoPurpose = Nothing
			_creditMemoPurposeReturnsNewIfNotFound = True
			_alwaysFetchCreditMemoPurpose = False
			_alreadyFetchedCreditMemoPurpose = False
			' Vendor
			_vendor = Nothing
			_vendorReturnsNewIfNotFound = True
			_alwaysFetchVendor = False
			_alreadyFetchedVendor = False


			PerformDependencyInjection()
		
			OnInitClassMembersComplete()
		End Sub
		
		''' <summary>Desets the References and ReferencedBy relations to CreditMemoPurpose and clears the reference to CreditMemoPurpose. The Related entity is NOT saved.</summary>
		''' <param name="signalRelatedEntity">if set to true it will call an UnsetRelatedEntity on the entity being unset, to remove the current object from that entities collection/1:1 reference</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity.</param>
		Private Sub DesetupSyncCreditMemoPurpose(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _
					Me._creditMemoPurpose, _
					New PropertyChangedEventHandler(AddressOf OnCreditMemoPurposePropertyChanged), _
					"CreditMemoPurpose", _
					Relations.CreditMemoPurposeEntityUsingStrCreditMemoPurposeId, _
					True, signalRelatedEntity, "VendorCreditMemo", resetFKFields, New Integer() { CInt(VendorCreditMemoFieldIndex.StrCreditMemoPurposeId) } )		
			Me._creditMemoPurpose = Nothing
		End Sub

		''' <summary>Sets the related entity property to the entity specified.</summary>
		''' <param name="relatedEntity">Related entity to set as the 'CreditMemoPurpose' property value.</param>
		Private Sub SetupSyncCreditMemoPurpose(ByVal relatedEntity As IEntity)
			If Not Me._creditMemoPurpose Is relatedEntity Then
				DesetupSyncCreditMemoPurpose(True, True)
				Me._creditMemoPurpose = CType(relatedEntity, CreditMemoPurposeEntity)
				Me.PerformSetupSyncRelatedEntity( _
					Me._creditMemoPurpose, _
					New PropertyChangedEventHandler(AddressOf OnCreditMemoPurposePropertyChanged), _
					"CreditMemoPurpose", _
					Relations.CreditMemoPurposeEntityUsingStrCreditMemoPurposeId, _
					True, _alreadyFetchedCreditMemoPurpose, New String() { })
			End If
		End Sub

		''' <summary>Handles property changed events of related entity CreditMemoPurpose.</summary>
		Private Sub OnCreditMemoPurposePropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Desets the References and ReferencedBy relations to Vendor and clears the reference to Vendor. The Related entity is NOT saved.</summary>
		''' <param name="signalRelatedEntity">if set to true it will call an UnsetRelatedEntity on the entity being unset, to remove the current object from that entities collection/1:1 reference</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity.</param>
		Private Sub DesetupSyncVendor(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _
					Me._vendor, _
					New PropertyChangedEventHandler(AddressOf OnVendorPropertyChanged), _
					"Vendor", _
					Relations.VendorEntityUsingStrVendorId, _
					True, signalRelatedEntity, "VendorCreditMemo", resetFKFields, New Integer() { CInt(VendorCreditMemoFieldIndex.StrVendorId) } )		
			Me._vendor = Nothing
		End Sub

		''' <summary>Sets the related entity property to the entity specified.</summary>
		''' <param name="relatedEntity">Related entity to set as the 'Vendor' property value.</param>
		Private Sub SetupSyncVendor(ByVal relatedEntity As IEntity)
			If Not Me._vendor Is relatedEntity Then
				DesetupSyncVendor(True, True)
				Me._vendor = CType(relatedEntity, VendorEntity)
				Me.PerformSetupSyncRelatedEntity( _
					Me._vendor, _
					New PropertyChangedEventHandler(AddressOf OnVendorPropertyChanged), _
					"Vendor", _
					Relations.VendorEntityUsingStrVendorId, _
					True, _alreadyFetchedVendor, New String() { })
			End If
		End Sub

		''' <summary>Handles property changed events of related entity Vendor.</summary>
		Private Sub OnVendorPropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub


		''' <summary>Fetches the entity from the persistent storage. Will always overwrite.</summary>
		''' <param name="strVendorCreditMemoId">PK value for VendorCreditMemo which data should be fetched into this VendorCreditMemo object</param>
		''' <param name="prefetchPathToUse">The path to prefetch data for</param>
		''' <param name="contextToUse">The context to use for the fetch</param>
		''' <param name="excludedIncludedFields">Optional list of fields which have to be excluded of included (depending on excludesIncludedFields) from the fetch. Can be Nothing</param>
		Private Function Fetch(ByVal strVendorCreditMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim wasSuccess As Boolean = False
			Try
				OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
				CType(Me.Fields(1), IEntityFieldCore).ForcedCurrentValueWrite(strVendorCreditMemoId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				wasSuccess = Me.Fields.State = EntityState.Fetched
			Finally
				OnFetchComplete()
			End Try
			Return wasSuccess
		End Function

        ''' <summary>Creates a new instance of the DAO class for this entity.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateVendorCreditMemoDAO()
		End Function
        
		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New VendorCreditMemoEntityFactory()
		End Function
		#End Region
		
	End Class
End Namespace
