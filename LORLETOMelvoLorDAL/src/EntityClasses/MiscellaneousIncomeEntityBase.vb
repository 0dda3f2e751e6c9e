Option Strict On
Option Explicit On
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity 'MiscellaneousIncome'.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class MiscellaneousIncomeEntityBase
	    Inherits CommonEntityBase
		Private WithEvents _miscellaneousRevenueDetail As MiscellaneousRevenueDetailCollection
		Private _alwaysFetchMiscellaneousRevenueDetail, _alreadyFetchedMiscellaneousRevenueDetail As Boolean
		Private WithEvents _miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail As MiscellaneousRevenueCollection
		Private _alwaysFetchMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail, _alreadyFetchedMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail As Boolean
    Private WithEvents _account As AccountEntity
    Private _alwaysFetchAccount, _alreadyFetchedAccount, _accountReturnsNewIfNotFound As Boolean

	''' <summary>
	''' Both dictionaries are shared by all instances and built once by the shared constructor; each
	''' field gets an empty entry and the entity type has no properties.
	''' </summary>
	Private Shared _customProperties As Dictionary(Of String, String)
    Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

	''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
	Public NotInheritable Class MemberNames
		Private Sub New()
		End Sub
		''' <summary>
		''' These strings must equal the names used in SetRelatedEntityProperty,
		''' GetRelationsForField and GetRelatedData.
		''' </summary>
		Public Shared ReadOnly Account As String = "Account"
		Public Shared ReadOnly MiscellaneousRevenueDetail As String = "MiscellaneousRevenueDetail"
		Public Shared ReadOnly MiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail As String = "MiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail"
	End Class

#Region "Class Property Declarations"
	''' <summary>
	''' Read-only: the value comes from the database and has no setter here.
	''' </summary>
	Public Overridable ReadOnly Property CntId() As Integer
    Get
		Return CType(GetValue(MiscellaneousIncomeFieldIndex.CntId, True), Integer)
    End Get
    End Property
	Public Overridable Property IntFiscalYear() As Integer
    Get
		Return CType(GetValue(MiscellaneousIncomeFieldIndex.IntFiscalYear, True), Integer)
    End Get
Set(value As Integer)
        SetValue(MiscellaneousIncomeFieldIndex.IntFiscalYear, value, True)
    End Set
    End Property
	Public Overridable Property StrMiscellaneousIncomeId() As String
    Get
		Return CType(GetValue(MiscellaneousIncomeFieldIndex.StrMiscellaneousIncomeId, True), String)
    End Get
Set(value As String)
        SetValue(MiscellaneousIncomeFieldIndex.StrMiscellaneousIncomeId, value, True)
    End Set
    End Property
	Public Overridable Property StrDescriptionEn() As String
    Get
		Return CType(GetValue(MiscellaneousIncomeFieldIndex.StrDescriptionEn, True), String)
    End Get
Set(value As String)
        SetValue(MiscellaneousIncomeFieldIndex.StrDescriptionEn, value, True)
    End Set
    End Property
	Public Overridable Property StrDescriptionAr() As String
    Get
		Return CType(GetValue(MiscellaneousIncomeFieldIndex.StrDescriptionAr, True), String)
    End Get
Set(value As String)
        SetValue(MiscellaneousIncomeFieldIndex.StrDescriptionAr, value, True)
    End Set
    End Property
	Public Overridable Property StrAccountId() As String
    Get
		Return CType(GetValue(MiscellaneousIncomeFieldIndex.StrAccountId, True), String)
    End Get
Set(value As String)
        SetValue(MiscellaneousIncomeFieldIndex.StrAccountId, value, True)
    End Set
    End Property
	Public Overridable Property SintRecVer() As Short
    Get
		Return CType(GetValue(MiscellaneousIncomeFieldIndex.SintRecVer, True), Short)
    End Get
Set(value As Short)
        SetValue(MiscellaneousIncomeFieldIndex.SintRecVer, value, True)
    End Set
    End Property
	Public Overridable Property DtmDateEntered() As DateTime
    Get
		Return CType(GetValue(MiscellaneousIncomeFieldIndex.DtmDateEntered, True), DateTime)
    End Get
Set(value As DateTime)
        SetValue(MiscellaneousIncomeFieldIndex.DtmDateEntered, value, True)
    End Set
    End Property
	Public Overridable Property StrUserName() As String
    Get
		Return CType(GetValue(MiscellaneousIncomeFieldIndex.StrUserName, True), String)
    End Get
Set(value As String)
        SetValue(MiscellaneousIncomeFieldIndex.StrUserName, value, True)
    End Set
    End Property
	Public Overridable Property StrTerminalName() As String
    Get
		Return CType(GetValue(MiscellaneousIncomeFieldIndex.StrTerminalName, True), String)
    End Get
Set(value As String)
        SetValue(MiscellaneousIncomeFieldIndex.StrTerminalName, value, True)
    End Set
    End Property
	Public Overridable Property StrVer() As String
    Get
		Return CType(GetValue(MiscellaneousIncomeFieldIndex.StrVer, True), String)
    End Get
Set(value As String)
        SetValue(MiscellaneousIncomeFieldIndex.StrVer, value, True)
    End Set
    End Property
	Public Overridable ReadOnly Property MiscellaneousRevenueDetail() As MiscellaneousRevenueDetailCollection
    Get
		Return GetMultiMiscellaneousRevenueDetail(False)
	End Get
	End Property
	<Browsable(False)> _
	Public Property AlwaysFetchMiscellaneousRevenueDetail() As Boolean
	Get
		Return _alwaysFetchMiscellaneousRevenueDetail
	End Get
	Set(value As Boolean)
		_alwaysFetchMiscellaneousRevenueDetail = value
	End Set
	End Property
	<Browsable(False)> _
	Public Property AlreadyFetchedMiscellaneousRevenueDetail() As Boolean
	Get
		Return _alreadyFetchedMiscellaneousRevenueDetail
	End Get
	Set(value As Boolean)
		' Only a change from True to False clears the collection, so the next read refetches it;
		' setting True again, or False while already False, keeps the contents.
		If _alreadyFetchedMiscellaneousRevenueDetail AndAlso Not value AndAlso (Not _miscellaneousRevenueDetail Is Nothing) Then
        _miscellaneousRevenueDetail.Clear()
    End If
    _alreadyFetchedMiscellaneousRevenueDetail = value
        End Set
	End Property

	Public Overridable ReadOnly Property MiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail() As MiscellaneousRevenueCollection
    Get
		Return GetMultiMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail(False)
	End Get
	End Property
	<Browsable(False)> _
	Public Property AlwaysFetchMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail() As Boolean
	Get
		Return _alwaysFetchMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail
	End Get
	Set(value As Boolean)
		_alwaysFetchMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail = value
	End Set
	End Property
	<Browsable(False)> _
	Public Property AlreadyFetchedMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail() As Boolean
	Get
		Return _alreadyFetchedMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail
	End Get
	Set(value As Boolean)
		If _alreadyFetchedMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail AndAlso Not value AndAlso (Not _miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail Is Nothing) Then
        _miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail.Clear()
    End If
    _alreadyFetchedMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail = value
        End Set
	End Property

	''' <summary> Gets / sets related entity of type 'AccountEntity' which is related to this entity.</summary>
	<Browsable(False)> _
	Public Overridable Property Account() As AccountEntity
	Get
		Return GetSingleAccount(False)
	End Get
	Set(value As AccountEntity)
		' While deserializing, the sync is set up directly without notifying the account.
		' Otherwise the change is routed through the account, which calls back into
		' SetRelatedEntity or UnsetRelatedEntity on this entity, so both sides stay in step.
		If Me.IsDeserializing Then
        SetupSyncAccount(value)
    Else
        ' Setting Nothing when no account is held does nothing.
        If value Is Nothing Then
            If Not Me._account Is Nothing Then
                Me._account.UnsetRelatedEntity(Me, "MiscellaneousIncome")
            End If
        Else
            ' Assigning the account already held is a no-op, so no resync happens.
            If Me._account IsNot value Then
                value.SetRelatedEntity(Me, "MiscellaneousIncome")
            End If
        End If
    End If
    End Set
	End Property

	<Browsable(False)> _
	Public Property AlwaysFetchAccount() As Boolean
	Get
		Return _alwaysFetchAccount
	End Get
	Set(value As Boolean)
		_alwaysFetchAccount = value
	End Set
	End Property
	<Browsable(False)> _
	Public Property AlreadyFetchedAccount() As Boolean
	Get
		Return _alreadyFetchedAccount
	End Get
	Set(value As Boolean)
		' Dropping the flag drops the held account, so the next read of Account loads it again.
		' The account is only dereferenced here; its sync with this entity is not undone.
		If _alreadyFetchedAccount AndAlso Not value Then
        Me._account = Nothing
    End If
    _alreadyFetchedAccount = value
        End Set
	End Property
	<Browsable(False)> _
	Public Property AccountReturnsNewIfNotFound() As Boolean
    Get
        Return _accountReturnsNewIfNotFound
    End Get
    Set(value As Boolean)
		_accountReturnsNewIfNotFound = value
    End Set
    End Property


	''' <summary> Determines in which inheritance structure this entity resides.</summary>
	<Browsable(False)> _
    <XmlIgnore()> _
    Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
        Get
        Return InheritanceHierarchyType.None
        End Get
    End Property

	''' <summary> Determines if this entity is a subtype in its current inheritance structure.</summary>
    <Browsable(False)> _
    <XmlIgnore()> _
    Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
    	Get
        Return False
    	End Get
    End Property

	''' <summary> The value of the LLBLGenProEntityTypeValue field defines which type this entity represents. The value is of type Enumerations.EntityType</summary>
    <Browsable(False)> _
    <XmlIgnore()> _
    Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
        Get
			Return CInt(EntityType.MiscellaneousIncomeEntity)
        End Get
    End Property

	<Browsable(False)> _
    <XmlIgnore()> _
    Public Overrides ReadOnly Property LLBLGenProEntityName() As String
        Get
            Return "MiscellaneousIncomeEntity"
        End Get
    End Property

	#End Region

	#Region "Custom Type Property"
    <Browsable(False)> _
    <XmlIgnore()> _
    Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
        Get
            Return CustomProperties
        End Get
    End Property

	''' <summary>
	''' The custom properties for this entity type.
	''' </summary>
	Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
		Get
			Return _customProperties
		End Get
	End Property

	<Browsable(False)> _
    <XmlIgnore()> _
    Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
        Get
            Return FieldsCustomProperties
        End Get
	End Property

	''' <summary>
	''' The custom properties for the fields of this entity type.
	''' </summary>
	Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
		Get
			Return _fieldsCustomProperties
		End Get
	End Property
#End Region

	#Region "Entity Relation Property"
	''' <summary> Returns a new instance of the relation class for this entity.</summary>
	Public Shared ReadOnly Property Relations() As MiscellaneousIncomeRelations
		Get
			' A new instance on each call, so callers may set aliases on the relations it hands
			' out without affecting other queries.
			Return New MiscellaneousIncomeRelations()
		End Get
	End Property

	''' <summary>
	''' Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'MiscellaneousRevenueDetail' over the 1:n relation MiscellaneousIncome.StrMiscellaneousIncomeId - MiscellaneousRevenueDetail.StrMiscellaneousIncomeId
	''' </summary>
	Public Shared ReadOnly Property PrefetchPathMiscellaneousRevenueDetail() As IPrefetchPathElement
    	Get
			Return New PrefetchPathElement(New MiscellaneousRevenueDetailCollection(), _
				CType(GetRelationsForField("MiscellaneousRevenueDetail")(0), IEntityRelation), _
				CInt(EntityType.MiscellaneousIncomeEntity), CInt(EntityType.MiscellaneousRevenueDetailEntity), 0, Nothing, Nothing, Nothing, "MiscellaneousRevenueDetail", _
				SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
    	End Property

	''' <summary>
	''' Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'MiscellaneousRevenue' over the m:n relation through MiscellaneousRevenueDetail.
	''' </summary>
	Public Shared ReadOnly Property PrefetchPathMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail() As IPrefetchPathElement
    	Get
			Dim intermediateRelation As IEntityRelation = Relations.MiscellaneousRevenueDetailEntityUsingStrMiscellaneousIncomeId
			' Safe to change the aliases because Relations returns a new instance on every call;
			' the detail alias must match "MiscellaneousRevenueDetail_" used in
			' GetRelationsForField.
			intermediateRelation.SetAliases(String.Empty, "MiscellaneousRevenueDetail_")
			Return New PrefetchPathElement(New MiscellaneousRevenueCollection(), intermediateRelation, _
				CInt(EntityType.MiscellaneousIncomeEntity), CInt(EntityType.MiscellaneousRevenueEntity), 0, Nothing, Nothing, GetRelationsForField("MiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail"), "MiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail", _
				SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
    	End Property

	''' <summary>
	''' Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'Account' over the m:1 relation MiscellaneousIncome.StrAccountId - Account.StrAccountId
	''' </summary>
	Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
    	Get
			Return New PrefetchPathElement(New AccountCollection(), _
				CType(GetRelationsForField("Account")(0), IEntityRelation), _
				CInt(EntityType.MiscellaneousIncomeEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", _
				SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
    	End Property

    #End Region

	#Region "Collections of related entities"

		''' <exclude/>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Account"
					' The backing field is set first, without the property, so the sync set up by
					' the Account setter sees the account as already fetched and later reads of
					' Account do not lazy load it.
					_alreadyFetchedAccount = True
					Me.Account = DirectCast(entity, AccountEntity)
				Case "MiscellaneousRevenueDetail"
					' Setting the flag through the property never clears the collection here
					' because the value is True; repeated calls add entities one by one. A Nothing
					' entity only marks the relation as fetched and empty.
					Me.AlreadyFetchedMiscellaneousRevenueDetail = True
					If Not entity Is Nothing Then
				    	Me.MiscellaneousRevenueDetail.Add(DirectCast(entity, MiscellaneousRevenueDetailEntity))
				    End If

				Case "MiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail"
					Me.AlreadyFetchedMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail = True
					If Not entity Is Nothing Then
				    	' This m:n collection is filled only here and by its fetch;
				    	' SetRelatedEntity and UnsetRelatedEntity have no case for it.
				    	Me.MiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail.Add(DirectCast(entity, MiscellaneousRevenueEntity))
				    End If

			End Select
		End Sub

		''' <exclude/>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Account"
    					SetupSyncAccount(relatedEntity)
				Case "MiscellaneousRevenueDetail"
    					' Only the account and the detail collection take part in sync; revenues
    					' reached through details are read-only from this side.
    					_miscellaneousRevenueDetail.Add(DirectCast(relatedEntity, MiscellaneousRevenueDetailEntity))
			End Select
		End Sub

		''' <exclude/>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Account"
    					DesetupSyncAccount(False, True)
				Case "MiscellaneousRevenueDetail"
    					' signalRelatedEntityManyToOne is passed on to the base removal unchanged.
    					MyBase.PerformRelatedEntityRemoval(_miscellaneousRevenueDetail, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <exclude/>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' No related entity holds a foreign key whose value comes from this entity through a
			' single reference, so the list is always empty.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <exclude/>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' The account is the only entity returned, since this entity holds the foreign key
			' StrAccountId pointing to it.
			If Not _account Is Nothing Then
				toReturn.Add(_account)
			End If
    		Return toReturn
		End Function

		''' <exclude/>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			' Only the detail collection is listed; the revenue collection reached through details
			' is not a member collection of this entity.
			toReturn.Add(_miscellaneousRevenueDetail)
			Return toReturn
		End Function
	#End Region

	#Region "Custom Property Hashtable Setup"
    	''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
	Private Shared Sub SetupCustomPropertyHashtables()
		_customProperties = New Dictionary(Of String, String)()
		_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
        Dim fieldHashtable As Dictionary(Of String, String) = Nothing
		fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("CntId", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("IntFiscalYear", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrMiscellaneousIncomeId", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrAccountId", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
		fieldHashtable = New Dictionary(Of String, String)()
		_fieldsCustomProperties.Add("StrVer", fieldHashtable)
	End Sub
#End Region

	#Region "Constructors"

		''' <summary> Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New()
			' Runs once per application domain, before any instance or shared member of the class
			' is used.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New()
			InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public  Sub New(ByVal strMiscellaneousIncomeId As String)
			' Fetches at construction; if the row is missing the instance stays new instead of
			' throwing.
			InitClassFetch(strMiscellaneousIncomeId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public  Sub New(ByVal strMiscellaneousIncomeId As String, ByVal prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strMiscellaneousIncomeId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public  Sub New(ByVal strMiscellaneousIncomeId As String, validator As IValidator)
			InitClassFetch(strMiscellaneousIncomeId, validator, Nothing)
		End Sub

		''' <summary> Constructor which is used for constructing entity objects during deserialization. </summary>
		Protected Sub New(ByVal info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)

			' Keys must match those written in GetObjectData exactly.
			Me._miscellaneousRevenueDetail = CType(info.GetValue("_miscellaneousRevenueDetail", GetType(MiscellaneousRevenueDetailCollection)), MiscellaneousRevenueDetailCollection)
			Me._alwaysFetchMiscellaneousRevenueDetail = info.GetBoolean("_alwaysFetchMiscellaneousRevenueDetail")
			Me._alreadyFetchedMiscellaneousRevenueDetail = info.GetBoolean("_alreadyFetchedMiscellaneousRevenueDetail")

			Me._miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail = CType(info.GetValue("_miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail", GetType(MiscellaneousRevenueCollection)), MiscellaneousRevenueCollection)
			Me._alwaysFetchMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail = info.GetBoolean("_alwaysFetchMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail")
			Me._alreadyFetchedMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail = info.GetBoolean("_alreadyFetchedMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail")
			Me._account = CType(info.GetValue("_account", GetType(AccountEntity)), AccountEntity)
			If (Not Me._account Is Nothing) Then
				' Only the account gets its AfterSave event hooked here; the collections are
				' restored without handlers.
				AddHandler Me._account.AfterSave, AddressOf OnEntityAfterSave
			End If
            Me._accountReturnsNewIfNotFound = info.GetBoolean("_accountReturnsNewIfNotFound")
			Me._alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")
			Me._alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")

			' Must run after all members above are restored.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

	#End Region

	#Region "IEntity.Foo methods"

		''' <summary>Performs the desync setup when an FK field has been changed.</summary>
		''' <remarks> Mainly used by set property of a field mapped related field property.</remarks>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
	        Select Case DirectCast(fieldIndex, MiscellaneousIncomeFieldIndex)
				Case MiscellaneousIncomeFieldIndex.StrAccountId
					' Changing StrAccountId detaches the held account and tells it to drop this
					' entity, but leaves the new foreign key value in place; clearing the flag
					' makes the next read of Account load the account that matches the new key.
					DesetupSyncAccount(True, False)
					_alreadyFetchedAccount = False
	            Case Else
	                Call MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		    End Select
    	End Sub

		''' <summary> Gets the inheritance info provider singleton instance and returns that.</summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
        	Return InheritanceInfoProviderSingleton.GetInstance()
    	End Function

		Protected Overrides Sub PostReadXmlFixups()
			' After reading XML the fetched flags are inferred from content: an empty collection
			' counts as not fetched, so the next read queries the database.
			_alreadyFetchedMiscellaneousRevenueDetail = (Me._miscellaneousRevenueDetail.Count > 0)
			_alreadyFetchedMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail = (Me._miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail.Count > 0)
			' Likewise, no account means the next read of Account lazy loads.
			_alreadyFetchedAccount = (Not Me._account Is Nothing)

		End Sub

		''' <summary>
		''' Gets all relations of this entity, which fall under the field name specified. This overload is specifically for relations of 'type', to get all relations of a target entity, use the other overload.
		''' <remarks>Mainly used by SetRelatedEntity, but also for usage by developers.</remarks>
		''' </summary>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function
		''' <summary>
		''' Gets all relations of this entity, which fall under the field name specified.
		''' <remarks>Mainly used by SetRelatedEntity, but also for usage by developers.</remarks>
		''' </summary>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
    		Dim toReturn As RelationCollection = New RelationCollection()
	        Select Case fieldName
				Case "Account"
    					toReturn.Add(Relations.AccountEntityUsingStrAccountId)
				Case "MiscellaneousRevenueDetail"
    					toReturn.Add(Relations.MiscellaneousRevenueDetailEntityUsingStrMiscellaneousIncomeId)
				Case "MiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail"
    					' The aliases chain the two joins: the first names this entity
    					' "MiscellaneousIncomeEntity__" and the detail
    					' "MiscellaneousRevenueDetail_", and the second starts from that same
    					' detail alias.
    					toReturn.Add(Relations.MiscellaneousRevenueDetailEntityUsingStrMiscellaneousIncomeId, "MiscellaneousIncomeEntity__", "MiscellaneousRevenueDetail_", JoinHint.None)
    					toReturn.Add(MiscellaneousRevenueDetailEntityBase.Relations.MiscellaneousRevenueEntityUsingStrMiscellaneousRevenueId, "MiscellaneousRevenueDetail_", String.Empty, JoinHint.None)
			End Select
			Return toReturn
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			Dim checkForEntity As IEntity = Nothing
			Dim checkForEntityCollection As IEntityCollection = Nothing

			'save other direct sub entity and collection data.
			checkForEntity = Nothing
			checkForEntityCollection = Nothing
			' An entity marked for deletion is serialized without its related entities and
			' collections; only the flags are written.
			If Not MarkedForDeletion Then
				checkForEntityCollection = Me._miscellaneousRevenueDetail
			End If
			info.AddValue("_miscellaneousRevenueDetail", checkForEntityCollection)
			info.AddValue("_alwaysFetchMiscellaneousRevenueDetail", Me._alwaysFetchMiscellaneousRevenueDetail)
			info.AddValue("_alreadyFetchedMiscellaneousRevenueDetail", Me._alreadyFetchedMiscellaneousRevenueDetail)
			checkForEntityCollection = Nothing
			If Not MarkedForDeletion Then
				checkForEntityCollection = Me._miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail
			End If
			info.AddValue("_miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail", checkForEntityCollection)
			info.AddValue("_alwaysFetchMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail", Me._alwaysFetchMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail)
			info.AddValue("_alreadyFetchedMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail", Me._alreadyFetchedMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail)
			checkForEntity = Nothing
			If Not MarkedForDeletion Then
				checkForEntity = Me._account
			End If
			info.AddValue("_account", checkForEntity)
			info.AddValue("_accountReturnsNewIfNotFound", Me._accountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccount", Me._alwaysFetchAccount)
			info.AddValue("_alreadyFetchedAccount", Me._alreadyFetchedAccount)


			' The base class writes its own data after the members above.
			MyBase.GetObjectData(info, context)
		End Sub

	#End Region

	#Region "Entity Fetch"
		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		Public Function FetchUsingPK(ByVal strMiscellaneousIncomeId As String) As Boolean
			Return FetchUsingPK(strMiscellaneousIncomeId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		Public Function FetchUsingPK(ByVal strMiscellaneousIncomeId As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strMiscellaneousIncomeId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		Public Function FetchUsingPK(ByVal strMiscellaneousIncomeId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strMiscellaneousIncomeId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		Public Function FetchUsingPK(ByVal strMiscellaneousIncomeId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strMiscellaneousIncomeId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function


		''' <summary>Will (re-)load the current object. If it is new (never been saved), it won't load anything but return false,
		''' if it has changed in the database or if it is dirty, it will discard those changes and refetch the values as they are
		''' currently in the persistent storage. If the current object is already deleted in the persistent storage, it will return false.</summary>
		Public Overrides Function Refetch() As Boolean
			Return Fetch(StrMiscellaneousIncomeId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Fetches the entity from the persistent storage using its DAO.</summary>
		Private Function Fetch(ByVal strMiscellaneousIncomeId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' The key is written as current value without marking the field changed, so the
				' DAO uses it to find the row; Refetch passes the key already held.
				MyBase.Fields(CInt(MiscellaneousIncomeFieldIndex.StrMiscellaneousIncomeId)).ForcedCurrentValueWrite(strMiscellaneousIncomeId)
				dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Returns False when no row with that key exists.
				Return (MyBase.Fields.State = EntityState.Fetched)
			Finally
				' Runs even when the DAO throws, so every OnFetch is paired with OnFetchComplete.
				OnFetchComplete()
			End Try
		End Function

	#End Region

	#Region "MarkedForDeletion"
		''' <summary>Returns true if the original value of the field with the index passed in is NULL, false otherwise.</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As MiscellaneousIncomeFieldIndex) As Boolean
			Return Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value of the field with the index passed in is NULL, false otherwise.</summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As MiscellaneousIncomeFieldIndex) As Boolean
			Return CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

	#End Region

	#Region "GetAllRelations"
		''' <summary> Returns a List with all relations this entity has.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New MiscellaneousIncomeRelations().GetAllRelations()
		End Function

		''' <summary>Adds the referenced entities to the active context, and recurses to all directly related entities.</summary>
		Protected Overrides Sub AddInternalsToContext()
		    Me._miscellaneousRevenueDetail.ActiveContext = Me.ActiveContext
		    Me._miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail.ActiveContext = Me.ActiveContext
		    If Not Me._account Is Nothing Then
        		Me._account.ActiveContext = Me.ActiveContext
    		End If
		End Sub

		''' <summary>
	''' Retrieves the set of Entity instances which are related to this instance through a 1:n relation, and stores that list of entities into the referenced collection.
	''' </summary>
	Public Function GetMultiMiscellaneousRevenueDetail(ByVal forceFetch As Boolean) As MiscellaneousRevenueDetailCollection
		Return GetMultiMiscellaneousRevenueDetail(forceFetch, _miscellaneousRevenueDetail.EntityFactoryToUse, Nothing)
	End Function
	''' <summary>
	''' Retrieves the set of Entity instances which are related to this instance through a 1:n relation, and stores that list of entities into the referenced collection.
	''' </summary>
	''' <param name="entityFactoryToUse"> The EntityFactory instance to use for creating new entities in the collection.</param>
	Public Function GetMultiMiscellaneousRevenueDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As MiscellaneousRevenueDetailCollection
		Return GetMultiMiscellaneousRevenueDetail(forceFetch, entityFactoryToUse, Nothing)
	End Function
	''' <summary>
	''' Retrieves the set of Entity instances which are related to this instance through a 1:n relation, and stores that list of entities into the referenced collection. It uses a predicate to limit the amount of entities retrieved.
	''' </summary>
	''' <param name="filter"> Extra filter to limit the amount of results to fetch</param>
	Public Function GetMultiMiscellaneousRevenueDetail(ByVal forceFetch As Boolean, ByVal filter As IPredicateExpression) As MiscellaneousRevenueDetailCollection
		Return GetMultiMiscellaneousRevenueDetail(forceFetch, _miscellaneousRevenueDetail.EntityFactoryToUse, filter)
	End Function
	''' <summary>
	''' Retrieves the set of Entity instances which are related to this instance through a 1:n relation, and stores that list of entities into the referenced collection. It uses a predicate to limit the amount of entities retrieved.
	''' </summary>
	''' <param name="filter">Extra filter to limit the amount of results to fetch</param>
	''' <param name="entityFactoryToUse"> The EntityFactory instance to use for creating new entities in the collection.</param>
	Public Overridable Function GetMultiMiscellaneousRevenueDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal filter As IPredicateExpression) As MiscellaneousRevenueDetailCollection
		' Loads on first access, when forced, or on every access with AlwaysFetch; never while
		' serializing, deserializing or in design mode, when the cached collection is returned as
		' it is.
		If (Not _alreadyFetchedMiscellaneousRevenueDetail Or forceFetch Or _alwaysFetchMiscellaneousRevenueDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
			' The collection is enlisted once so its query runs in the same transaction as this
			' entity.
			If ParticipatesInTransaction AndAlso Not _miscellaneousRevenueDetail.ParticipatesInTransaction Then
				Transaction.Add(_miscellaneousRevenueDetail)
			End If
			' A non-forced fetch keeps what the collection already holds and merges the fetched
			' rows into it; a forced fetch clears it first. The suppression is switched off again
			' right after, so later direct GetMulti calls on the collection clear as usual.
			_miscellaneousRevenueDetail.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_miscellaneousRevenueDetail.EntityFactoryToUse = entityFactoryToUse
			End If
			' Passing this entity as the first argument limits the query to detail rows whose
			' StrMiscellaneousIncomeId equals this entity's key; the extra filter, if any, narrows
			' it further.
			_miscellaneousRevenueDetail.GetMultiManyToOne(Me, Nothing, filter)
			_miscellaneousRevenueDetail.SuppressClearInGetMulti = False
			' Set even when no rows came back, so an empty relation is not queried again on every
			' read unless forced or AlwaysFetch is on.
			_alreadyFetchedMiscellaneousRevenueDetail = True
		End If
		Return _miscellaneousRevenueDetail
	End Function


	''' <summary> Sets the collection parameters for the collection for 'MiscellaneousRevenueDetail'. These settings will be taken into account
	''' when the property MiscellaneousRevenueDetail is requested or GetMultiMiscellaneousRevenueDetail is called.</summary>
	Public Overridable Sub SetCollectionParametersMiscellaneousRevenueDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
        ' Takes effect on the next fetch of the collection, not on what it already holds.
        _miscellaneousRevenueDetail.SortClauses = sortClauses
        _miscellaneousRevenueDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn

	End Sub
	''' <summary>
	''' Retrieves the set of Entity instances which are related to this instance through a m:n relation, and stores that list of entities into the referenced collection.
	''' </summary>
	Public Function GetMultiMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail(ByVal forceFetch As Boolean) As MiscellaneousRevenueCollection
		Return GetMultiMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail(forceFetch, _miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail.EntityFactoryToUse)
	End Function

	''' <summary>
	''' Retrieves the set of Entity instances which are related to this instance through a m:n relation, and stores that list of entities into the referenced collection.
	''' </summary>
	''' <param name="entityFactoryToUse"> The EntityFactory instance to use for creating new entities in the collection.</param>
	Public Overridable Function GetMultiMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As MiscellaneousRevenueCollection
		' Same lazy-load rules as the detail collection: first access, forced, or AlwaysFetch, and
		' never during serialization or in design mode.
		If (Not _alreadyFetchedMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail Or forceFetch Or _alwaysFetchMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
			If ParticipatesInTransaction AndAlso Not _miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail.ParticipatesInTransaction Then
				Transaction.Add(_miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail)
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The alias "MiscellaneousIncomeEntity__" must equal the one given to the start entity
			' in GetRelationsForField, or the filter would not bind to the joined query.
			filter.Add(New FieldCompareValuePredicate(MiscellaneousIncomeFields.StrMiscellaneousIncomeId, ComparisonOperator.Equal, Me.StrMiscellaneousIncomeId, "MiscellaneousIncomeEntity__"))
			_miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail.EntityFactoryToUse = entityFactoryToUse
			End If
			' Revenues are reached by joining this entity to its detail rows and the details to
			' revenues; a revenue linked by several detail rows is returned through each join row.
			_miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail.GetMulti(filter, GetRelationsForField("MiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail"))
			_miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail.SuppressClearInGetMulti = False
			' Set even for an empty result, so the join is not rerun on every read.
			_alreadyFetchedMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail = True
		End If
		Return _miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail
	End Function

	''' <summary> Sets the collection parameters for the collection for 'MiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail'. These settings will be taken into account
	''' when the property MiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail is requested or GetMultiMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail is called.</summary>
	Public Overridable Sub SetCollectionParametersMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
        ' Takes effect on the next fetch of the collection, not on what it already holds.
        _miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail.SortClauses = sortClauses
        _miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn

	End Sub

	''' <summary>
	''' Retrieves the related entity of type 'AccountEntity', using a relation of type 'm:1'.
	''' </summary>
	Public Overridable Function GetSingleAccount() As AccountEntity
		Return GetSingleAccount(False)
	End Function

	''' <summary>
	''' Retrieves the related entity of type 'AccountEntity', using a relation of type 'm:1'. If the 'fetch' db path was followed to obtain this instance, the related entity will already have been loaded.
	''' </summary>
	Public Overridable Function GetSingleAccount(ByVal forceFetch As Boolean) As AccountEntity
		If (Not _alreadyFetchedAccount Or forceFetch Or _alwaysFetchAccount) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
			' A database fetch is only attempted when this returns True; otherwise fetchSucceeded
			' stays False and the not-found rules below decide what Account holds.
			Dim resetState As Boolean = CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrAccountId)
			' A fresh instance is made on every lazy load and enlisted before the fetch so the
			' fetch runs inside this entity's transaction; it is taken out of the transaction
			' again at the end if the fetch failed.
			Dim newEntity As New AccountEntity()
			If ParticipatesInTransaction Then
				Transaction.Add(newEntity)
			End If
			Dim fetchSucceeded As Boolean = False
			If resetState Then
				' The lookup uses this entity's StrAccountId as the account's key.
				fetchSucceeded = newEntity.FetchUsingPK(Me.StrAccountId)
			End If
			If fetchSucceeded Then
				If ActiveContext IsNot Nothing Then
					' With an active context the context's own instance for this account replaces
					' the fresh one, so one context never holds two objects for the same account
					' row.
					newEntity = CType(ActiveContext.Get(newEntity), AccountEntity)
				End If
				' Assigned through the Account property rather than the field so that both sides
				' of the relation are synced.
				Account = newEntity
			Else
				If _accountReturnsNewIfNotFound Then
					' When no fetch succeeded and AccountReturnsNewIfNotFound is on, an empty
					' AccountEntity is attached if a fetch was tried, or if none was tried and no
					' account is held yet; an account already in memory is kept when no fetch was
					' tried. The test reduces to "resetState OrElse _account Is Nothing".
					If resetState OrElse Not resetState AndAlso _account Is Nothing Then
						Account = newEntity
					End If
				Else
					' With AccountReturnsNewIfNotFound off, a failed or skipped fetch leaves
					' Account as Nothing, even if an account was held before.
					Account = Nothing
				End If
			End If
			' The flag follows the fetch result, not the attempt: an account that was not found,
			' or a new empty one put in its place, leaves the flag False, so the next read of
			' Account queries the database again.
			_alreadyFetchedAccount = fetchSucceeded
			If ParticipatesInTransaction AndAlso Not fetchSucceeded Then
				' A failed fetch leaves nothing from it enlisted in the transaction.
				Transaction.Remove(newEntity)
			End If
		End If

		Return _account
	End Function

	''' <summary>Gets all related data objects, stored by name.</summary>
	Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
		Dim toReturn As New Dictionary(Of String, Object)()
		' Values may be Nothing for the account when none is held.
		toReturn.Add("Account", _account)
		toReturn.Add("MiscellaneousRevenueDetail", _miscellaneousRevenueDetail)
		toReturn.Add("MiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail", _miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail)
		Return toReturn
	End Function

#End Region

	#Region "Insert/Update/Delete/Save Methods"
		''' <summary>Inserts the entity into the persistent storage using its DAO.</summary>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As MiscellaneousIncomeDAO = DirectCast(CreateDAOInstance(), MiscellaneousIncomeDAO)
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Updates the entity in the persistent storage using its DAO.</summary>
		''' <returns>True if successful, false otherwise.</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As MiscellaneousIncomeDAO = DirectCast(CreateDAOInstance(), MiscellaneousIncomeDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Updates the entity in the persistent storage using its DAO, restricted by the predicate passed in.</summary>
		''' <returns>True if successful, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As MiscellaneousIncomeDAO = DirectCast(CreateDAOInstance(), MiscellaneousIncomeDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

	#End Region

	#Region "Class Member Initialization"
		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			MyBase.Fields = CreateFields()
			' An empty entity is new, so saving it inserts.
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousIncomeEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary> Initializes the class with fetched data, fetched with the primary key passed in.</summary>
		Protected Overridable Sub InitClassFetch(ByVal strMiscellaneousIncomeId As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			MyBase.Validator = validator
			' Members are created before fetching because a prefetch path fills the related
			' collections during the fetch.
			InitClassMembers()
			' Fields must exist before Fetch, which writes the key into them.
			MyBase.Fields = CreateFields()
			Dim wasSuccessful As Boolean = Fetch(strMiscellaneousIncomeId, prefetchPathToUse, Nothing, Nothing)
			' When no row is found the entity stays new, with the requested key already in its key
			' field.
			MyBase.IsNew = Not wasSuccessful
			OnInitialized()
		End Sub

		''' <summary> Initializes the class members</summary>
		Private Sub InitClassMembers()
			_miscellaneousRevenueDetail = New MiscellaneousRevenueDetailCollection(New MiscellaneousRevenueDetailEntityFactory())
			' Links the collection to this entity under the name "MiscellaneousIncome", so details
			' added to it are tied back to this entity; the revenue collection below gets no such
			' link.
			_miscellaneousRevenueDetail.SetContainingEntityInfo(Me, "MiscellaneousIncome")
			_alwaysFetchMiscellaneousRevenueDetail = False
			_alreadyFetchedMiscellaneousRevenueDetail = False
			_miscellaneousRevenueCollectionViaMiscellaneousRevenueDetail = New MiscellaneousRevenueCollection(New MiscellaneousRevenueEntityFactory())
			_alwaysFetchMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail = False
			_alreadyFetchedMiscellaneousRevenueCollectionViaMiscellaneousRevenueDetail = False
			_account = Nothing
			' Accounts not found are replaced by an empty new AccountEntity unless this is
			' switched off.
			_accountReturnsNewIfNotFound = True
			_alwaysFetchAccount = False
			_alreadyFetchedAccount = False
			' Runs after all members exist so injected values are not overwritten.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary> Removes the sync logic for member _account</summary>
		Private Sub DesetupSyncAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The integer array lists the foreign key fields reset when resetFKFields is True;
			' here only StrAccountId.
			MyBase.PerformDesetupSyncRelatedEntity(_account, New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, signalRelatedEntity, "MiscellaneousIncome", resetFKFields, New Integer() {CInt(MiscellaneousIncomeFieldIndex.StrAccountId)})
			' Cleared after the base call, which still needs the old account to unhook its
			' handler.
			_account = Nothing
		End Sub

		''' <summary> Sets up the sync logic for member _account</summary>
		Private Sub SetupSyncAccount(ByVal relatedEntity As IEntity)
			' The old account is detached, signalled and its foreign key reset, before the new one
			' is attached; the same instance again changes nothing.
			If _account IsNot relatedEntity Then
				DesetupSyncAccount(True, True)
				_account = DirectCast(relatedEntity, AccountEntity)
				' The current fetched flag is passed on, so callers that set it first control how
				' the new account is treated.
				MyBase.PerformSetupSyncRelatedEntity(_account, New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, _alreadyFetchedAccount, New String() {})
			End If
		End Sub

		''' <summary>Handles property change events of properties in a related entity.</summary>
		Private Sub OnAccountPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			' No property of the account is mirrored into this entity, so every change event is
			' ignored.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Creates the DAO instance for this type</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateMiscellaneousIncomeDAO()
		End Function

		''' <summary> Creates the entity factory for this type.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New MiscellaneousIncomeEntityFactory()
		End Function
	#End Region


	End Class
End Namespace
