Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the EmployeeSalaryEntity business object.
	''' </summary>
    <System.SerializableAttribute()> _
    Public MustInherit Class EmployeeSalaryEntityBase
		Inherits CommonEntityBase
		
#Region "Class Member Declarations"
        Private WithEvents _employeeSalaryDetail As EmployeeSalaryDetailCollection
        Private _alwaysFetchEmployeeSalaryDetail As Boolean
        Private _alreadyFetchedEmployeeSalaryDetail As Boolean
        Private WithEvents _accountChequeCollectionViaEmployeeSalaryDetail As AccountChequeCollection
        Private _alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail As Boolean
        Private _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail As Boolean
        Private WithEvents _bankAccountCollectionViaEmployeeSalaryDetail As BankAccountCollection
        Private _alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail As Boolean
        Private _alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail As Boolean
        Private WithEvents _cashAccountCollectionViaEmployeeSalaryDetail As CashAccountCollection
        Private _alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail As Boolean
        Private _alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail As Boolean
        Private WithEvents _currencyCollectionViaEmployeeSalaryDetail As CurrencyCollection
        Private _alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail As Boolean
        Private _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail As Boolean
        Private WithEvents _employeeCollectionViaEmployeeSalaryDetail As EmployeeCollection
        Private _alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail As Boolean
        Private _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail As Boolean
        Private WithEvents _paymentTypeCollectionViaEmployeeSalaryDetail As PaymentTypeCollection
        Private _alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail As Boolean
        Private _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail As Boolean
        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

#Region "Custom Property Hashtable Setup"

        ''' <summary> Fills the lookup table for property-to-field mapping </summary>
        Shared Sub New()
            ' This runs once per application domain, before the type is first used, so the custom
            ' property tables are filled before any instance or shared member reads them.
            SetupCustomPropertyHashtables()
        End Sub

        ''' <summary> Fills the lookup table for property-to-field mapping. Also sets up the field-to-custom property hashtable.</summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            ' Each field gets its own empty dictionary. The keys must match the entity's field
            ' names, and Add throws ArgumentException if a name appears twice.
            _customProperties = New Dictionary(Of String, String)
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))
            Dim fieldHashtable As Dictionary(Of String, String) = Nothing
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("CntId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("StrEmployeeSalaryId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("DtmDate", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("IntMonth", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("IntYear", fieldHashtable)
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

		
        ''' <summary> The relations object holding all relations of this entity with other entity classes. </summary>
        Public Shared ReadOnly Property Relations() As EmployeeSalaryRelations 
			Get	
				' A new relations object is built on every read, so each caller gets its own
				' instance.
				Return New EmployeeSalaryRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
                ' The shared dictionary itself is returned, not a copy, so changes made through it
                ' are seen by every instance.
                Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'EmployeeSalaryDetail'.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' Index 0 reads the single relation from the "EmployeeSalaryDetail" case of
				' GetRelationsForField. If that case is renamed or removed, the collection comes
				' back empty and this index fails. EmployeeSalaryEntity is this entity's type, the
				' same as LLBLGenProEntityTypeValue, and 0 puts no cap on the number of lines fetched.
				Return New PrefetchPathElement(New EmployeeSalaryDetailCollection(), CType(GetRelationsForField("EmployeeSalaryDetail")(0), IEntityRelation), CInt(EntityType.EmployeeSalaryEntity), CInt(EntityType.EmployeeSalaryDetailEntity), 0, Nothing, Nothing, Nothing, "EmployeeSalaryDetail", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AccountCheque' via the salary details.</summary>
		Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' Relations builds a new EmployeeSalaryRelations on every read. The line side of
				' this hop gets the alias "EmployeeSalaryDetail_", which the second hop from
				' GetRelationsForField uses as its start alias, so the two join into one path.
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrEmployeeSalaryId
				intermediateRelation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				' EmployeeSalaryEntity must stay equal to LLBLGenProEntityTypeValue. The relation
				' collection supplies the second hop from the lines to the cheques.
				Return New PrefetchPathElement(New AccountChequeCollection(), intermediateRelation, CInt(EntityType.EmployeeSalaryEntity), CInt(EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaEmployeeSalaryDetail"), "AccountChequeCollectionViaEmployeeSalaryDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'BankAccount' via the salary details.</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' As for cheques, the line alias must stay "EmployeeSalaryDetail_" to meet the
				' second hop from GetRelationsForField.
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrEmployeeSalaryId
				intermediateRelation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				Return New PrefetchPathElement(New BankAccountCollection(), intermediateRelation, CInt(EntityType.EmployeeSalaryEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaEmployeeSalaryDetail"), "BankAccountCollectionViaEmployeeSalaryDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CashAccount' via the salary details.</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' As for cheques, the line alias must stay "EmployeeSalaryDetail_" to meet the
				' second hop from GetRelationsForField.
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrEmployeeSalaryId
				intermediateRelation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				Return New PrefetchPathElement(New CashAccountCollection(), intermediateRelation, CInt(EntityType.EmployeeSalaryEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaEmployeeSalaryDetail"), "CashAccountCollectionViaEmployeeSalaryDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Currency' via the salary details.</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' As for cheques, the line alias must stay "EmployeeSalaryDetail_" to meet the
				' second hop from GetRelationsForField.
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrEmployeeSalaryId
				intermediateRelation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				Return New PrefetchPathElement(New CurrencyCollection(), intermediateRelation, CInt(EntityType.EmployeeSalaryEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeeSalaryDetail"), "CurrencyCollectionViaEmployeeSalaryDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Employee' via the salary details.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' As for cheques, the line alias must stay "EmployeeSalaryDetail_" to meet the
				' second hop from GetRelationsForField.
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrEmployeeSalaryId
				intermediateRelation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				Return New PrefetchPathElement(New EmployeeCollection(), intermediateRelation, CInt(EntityType.EmployeeSalaryEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeeSalaryDetail"), "EmployeeCollectionViaEmployeeSalaryDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PaymentType' via the salary details.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' As for cheques, the line alias must stay "EmployeeSalaryDetail_" to meet the
				' second hop from GetRelationsForField.
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrEmployeeSalaryId
				intermediateRelation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				Return New PrefetchPathElement(New PaymentTypeCollection(), intermediateRelation, CInt(EntityType.EmployeeSalaryEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaEmployeeSalaryDetail"), "PaymentTypeCollectionViaEmployeeSalaryDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns the full name for this entity, which is important for the DAO to find persistence info for this entity.</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "EmployeeSalaryEntity"
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
        <Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return EmployeeSalaryEntityBase.CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type. The returned Dictionary contains per fieldname (the named key) a Dictionary which represents the custom properties of that field.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
                ' The shared dictionary itself is returned, not a copy, so changes made through it
                ' are seen by every instance.
                Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of the type of this entity instance. The returned Dictionary contains per fieldname (the named key) a Dictionary which represents the custom properties of that field.</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return EmployeeSalaryEntityBase.FieldsCustomProperties
			End Get
		End Property

		''' <summary> The Salary Detail Primary Key</summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' There is no setter, so this class never assigns CntId. It returns whatever the
				' field holds, with NULL read as a default because of the True argument.
				Return CType(GetValue(EmployeeSalaryFieldIndex.CntId, True), Integer)
			End Get
		End Property


		''' <summary> The Employee Salary Id</summary>
		Public Overridable Property StrEmployeeSalaryId() As String
			Get
				' StrEmployeeSalaryId is the key used by FetchUsingPK, Refetch and the filters of
				' every related-collection load. Changing it on a fetched entity makes those calls
				' work on rows for the new value.
				Return CType(GetValue(EmployeeSalaryFieldIndex.StrEmployeeSalaryId, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(EmployeeSalaryFieldIndex.StrEmployeeSalaryId, value, True)
			End Set
		End Property


		''' <summary> The Salary Date</summary>
		Public Overridable Property DtmDate() As DateTime
			Get
				Return CType(GetValue(EmployeeSalaryFieldIndex.DtmDate, True), DateTime)
			End Get
			Set(ByVal value As DateTime)
				SetValue(EmployeeSalaryFieldIndex.DtmDate, value, True)
			End Set
		End Property


		''' <summary> The Month of the Salary</summary>
		Public Overridable Property IntMonth() As Integer
			Get
				Return CType(GetValue(EmployeeSalaryFieldIndex.IntMonth, True), Integer)
			End Get
			Set(ByVal value As Integer)
				' No range check is made: any Integer, 0 and 13 included, is stored unless the
				' validator rejects it.
				SetValue(EmployeeSalaryFieldIndex.IntMonth, value, True)
			End Set
		End Property


		''' <summary> The Year of the Salary</summary>
		Public Overridable Property IntYear() As Integer
			Get
				Return CType(GetValue(EmployeeSalaryFieldIndex.IntYear, True), Integer)
			End Get
			Set(ByVal value As Integer)
				' No range check is made here; any Integer year is stored unless the validator
				' rejects it.
				SetValue(EmployeeSalaryFieldIndex.IntYear, value, True)
			End Set
		End Property


		''' <summary> The Amount of the Salary</summary>
		Public Overridable Property DecAmount() As Double
			Get
				Return CType(GetValue(EmployeeSalaryFieldIndex.DecAmount, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(EmployeeSalaryFieldIndex.DecAmount, value, True)
			End Set
		End Property


		''' <summary> The Remarks of the Salary</summary>
		Public Overridable Property StrRemarks() As String
			Get
				Return CType(GetValue(EmployeeSalaryFieldIndex.StrRemarks, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(EmployeeSalaryFieldIndex.StrRemarks, value, True)
			End Set
		End Property


		''' <summary> The flag to indicate the Salary has been posted</summary>
		Public Overridable Property BlnPosted() As Boolean
			Get
				Return CType(GetValue(EmployeeSalaryFieldIndex.BlnPosted, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(EmployeeSalaryFieldIndex.BlnPosted, value, True)
			End Set
		End Property


		''' <summary> The date when the Salary has been posted</summary>
		Public Overridable Property DtmPostedDate() As Nullable(Of DateTime)
			Get
				' False, unlike the other getters, lets a stored NULL come back as Nothing.
				' HasValue then tells a missing posted date from a real one; True would substitute
				' a default value.
				Return CType(GetValue(EmployeeSalaryFieldIndex.DtmPostedDate, False), Nullable(Of DateTime))
			End Get
			Set(ByVal value As Nullable(Of DateTime))
				SetValue(EmployeeSalaryFieldIndex.DtmPostedDate, value, True)
			End Set
		End Property


		''' <summary> The id of the transaction recorded in general ledger when the Salary has been posted</summary>
		Public Overridable Property StrGeneralLedgerId() As String
			Get
				Return CType(GetValue(EmployeeSalaryFieldIndex.StrGeneralLedgerId, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(EmployeeSalaryFieldIndex.StrGeneralLedgerId, value, True)
			End Set
		End Property


		''' <summary> Indicates that this Salary has been voided</summary>
		Public Overridable Property BlnVoid() As Boolean
			Get
				Return CType(GetValue(EmployeeSalaryFieldIndex.BlnVoid, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(EmployeeSalaryFieldIndex.BlnVoid, value, True)
			End Set
		End Property


		''' <summary> Increment for record versioning.</summary>
		Public Overridable Property SintRecVer() As Int16
			Get
				Return CType(GetValue(EmployeeSalaryFieldIndex.SintRecVer, True), Int16)
			End Get
			Set(ByVal value As Int16)
				' Int16 holds -32768 to 32767. A caller converting a larger Integer with CShort
				' gets an OverflowException before this setter runs.
				SetValue(EmployeeSalaryFieldIndex.SintRecVer, value, True)
			End Set
		End Property


		''' <summary> Record entered date.</summary>
		Public Overridable Property DtmDateEntered() As DateTime
			Get
				Return CType(GetValue(EmployeeSalaryFieldIndex.DtmDateEntered, True), DateTime)
			End Get
			Set(ByVal value As DateTime)
				SetValue(EmployeeSalaryFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property


		''' <summary> Record created by User.</summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CType(GetValue(EmployeeSalaryFieldIndex.StrUserName, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(EmployeeSalaryFieldIndex.StrUserName, value, True)
			End Set
		End Property


		''' <summary> Record entered at this terminal.</summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(GetValue(EmployeeSalaryFieldIndex.StrTerminalName, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(EmployeeSalaryFieldIndex.StrTerminalName, value, True)
			End Set
		End Property


		''' <summary> The Version No.</summary>
		Public Overridable Property StrVer() As String
			Get
				Return CType(GetValue(EmployeeSalaryFieldIndex.StrVer, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(EmployeeSalaryFieldIndex.StrVer, value, True)
			End Set
		End Property


        ''' <summary> Gets the EmployeeSalaryDetailCollection collection</summary>
        Public Overridable ReadOnly Property EmployeeSalaryDetail() As EmployeeSalaryDetailCollection
            Get
                Return GetMultiEmployeeSalaryDetail(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeSalaryDetail() As Boolean
            Get
                Return _alwaysFetchEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                ' While True, every read of EmployeeSalaryDetail queries the database and merges
                ' the result, including reads made by prefetch handling.
                _alwaysFetchEmployeeSalaryDetail = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeSalaryDetail() As Boolean
            Get
                Return _alreadyFetchedEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                ' Clearing happens only when the flag goes from True to False. The next access
                ' then reloads from scratch, and additions to a never-fetched collection are kept.
                ' Setting True loads nothing; it only stops the lazy load, so an empty collection
                ' stays empty.
                If _alreadyFetchedEmployeeSalaryDetail AndAlso Not value AndAlso (Not _employeeSalaryDetail Is Nothing) Then
                    _employeeSalaryDetail.Clear()
                End If
                _alreadyFetchedEmployeeSalaryDetail = value
            End Set
        End Property

        ''' <summary> Gets the AccountChequeCollection collection</summary>
        Public Overridable ReadOnly Property AccountChequeCollectionViaEmployeeSalaryDetail() As AccountChequeCollection
            Get
                Return GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                ' Same rule as for the lines: going from True to False clears the collection so
                ' the next access reloads, and setting True loads nothing.
                If _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (Not _accountChequeCollectionViaEmployeeSalaryDetail Is Nothing) Then
                    _accountChequeCollectionViaEmployeeSalaryDetail.Clear()
                End If
                _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

        ''' <summary> Gets the BankAccountCollection collection</summary>
        Public Overridable ReadOnly Property BankAccountCollectionViaEmployeeSalaryDetail() As BankAccountCollection
            Get
                Return GetMultiBankAccountCollectionViaEmployeeSalaryDetail(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchBankAccountCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                ' Same rule as for the lines: going from True to False clears the collection so
                ' the next access reloads, and setting True loads nothing.
                If _alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (Not _bankAccountCollectionViaEmployeeSalaryDetail Is Nothing) Then
                    _bankAccountCollectionViaEmployeeSalaryDetail.Clear()
                End If
                _alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

        ''' <summary> Gets the CashAccountCollection collection</summary>
        Public Overridable ReadOnly Property CashAccountCollectionViaEmployeeSalaryDetail() As CashAccountCollection
            Get
                Return GetMultiCashAccountCollectionViaEmployeeSalaryDetail(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchCashAccountCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                ' Same rule as for the lines: going from True to False clears the collection so
                ' the next access reloads, and setting True loads nothing.
                If _alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (Not _cashAccountCollectionViaEmployeeSalaryDetail Is Nothing) Then
                    _cashAccountCollectionViaEmployeeSalaryDetail.Clear()
                End If
                _alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

        ''' <summary> Gets the CurrencyCollection collection</summary>
        Public Overridable ReadOnly Property CurrencyCollectionViaEmployeeSalaryDetail() As CurrencyCollection
            Get
                Return GetMultiCurrencyCollectionViaEmployeeSalaryDetail(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchCurrencyCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                ' Same rule as for the lines: going from True to False clears the collection so
                ' the next access reloads, and setting True loads nothing.
                If _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (Not _currencyCollectionViaEmployeeSalaryDetail Is Nothing) Then
                    _currencyCollectionViaEmployeeSalaryDetail.Clear()
                End If
                _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

        ''' <summary> Gets the EmployeeCollection collection</summary>
        Public Overridable ReadOnly Property EmployeeCollectionViaEmployeeSalaryDetail() As EmployeeCollection
            Get
                Return GetMultiEmployeeCollectionViaEmployeeSalaryDetail(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                ' Same rule as for the lines: going from True to False clears the collection so
                ' the next access reloads, and setting True loads nothing.
                If _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (Not _employeeCollectionViaEmployeeSalaryDetail Is Nothing) Then
                    _employeeCollectionViaEmployeeSalaryDetail.Clear()
                End If
                _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

        ''' <summary> Gets the PaymentTypeCollection collection</summary>
        Public Overridable ReadOnly Property PaymentTypeCollectionViaEmployeeSalaryDetail() As PaymentTypeCollection
            Get
                Return GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                ' Same rule as for the lines: going from True to False clears the collection so
                ' the next access reloads, and setting True loads nothing.
                If _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (Not _paymentTypeCollectionViaEmployeeSalaryDetail Is Nothing) Then
                    _paymentTypeCollectionViaEmployeeSalaryDetail.Clear()
                End If
                _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<XmlIgnoreAttribute(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets whether this entity is a subtype.</summary>
		<XmlIgnoreAttribute(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType value for this entity.</summary>
		<XmlIgnoreAttribute(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' EmployeeSalaryEntity identifies this entity type. Every prefetch path property above passes the
				' same value as its head type and must change with it.
				Return CInt(EntityType.EmployeeSalaryEntity)
			End Get
		End Property


		''' <summary> CTor</summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub


		''' <summary> CTor</summary>
		''' <param name="strEmployeeSalaryId">PK value for EmployeeSalary which data should be fetched into this EmployeeSalary object</param>
		Public Sub New(ByVal strEmployeeSalaryId As String)
			' A missing row does not throw here: the object comes back with IsNew True instead.
			Me.InitClassFetch(strEmployeeSalaryId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strEmployeeSalaryId">PK value for EmployeeSalary which data should be fetched into this EmployeeSalary object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strEmployeeSalaryId As String, ByVal prefetchPathToUse As IPrefetchPath)
			' New(id, Nothing) with a literal Nothing matches both this overload and the validator
			' overload, so it does not compile. Pass a typed variable or use New(id).
			Me.InitClassFetch(strEmployeeSalaryId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strEmployeeSalaryId">PK value for EmployeeSalary which data should be fetched into this EmployeeSalary object</param>
		''' <param name="validator">The custom validator object for this EmployeeSalaryEntity</param>
		Public Sub New(ByVal strEmployeeSalaryId As String, ByVal validator As IValidator)
			' As above, a literal Nothing as the second argument is ambiguous between the two
			' overloads.
			Me.InitClassFetch(strEmployeeSalaryId, validator, Nothing)
		End Sub

		''' <summary> CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

            ' ----- Collection: EmployeeSalaryDetail -----
            Me._employeeSalaryDetail = CType(info.GetValue("_employeeSalaryDetail", GetType(EmployeeSalaryDetailCollection)), EmployeeSalaryDetailCollection)
            ' Every key must match the name written in GetObjectData exactly. GetBoolean throws a
            ' SerializationException when a key is missing, so a stream lacking any of these names
            ' cannot be read back.
            Me._alwaysFetchEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchEmployeeSalaryDetail")
            Me._alreadyFetchedEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedEmployeeSalaryDetail")
            ' ----- Collection which will be filled with AccountChequeEntity instances, retrieved by the entity AccountChequeEntity on their field(s) StrChequeId -----
            Me._accountChequeCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_accountChequeCollectionViaEmployeeSalaryDetail", GetType(AccountChequeCollection)), AccountChequeCollection)
            Me._alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail")
            Me._alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail")
            ' ----- Collection which will be filled with BankAccountEntity instances, retrieved by the entity BankAccountEntity on their field(s) StrBankAccountId -----
            Me._bankAccountCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_bankAccountCollectionViaEmployeeSalaryDetail", GetType(BankAccountCollection)), BankAccountCollection)
            Me._alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail")
            Me._alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail")
            ' ----- Collection which will be filled with CashAccountEntity instances, retrieved by the entity CashAccountEntity on their field(s) StrCashAccountId -----
            Me._cashAccountCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_cashAccountCollectionViaEmployeeSalaryDetail", GetType(CashAccountCollection)), CashAccountCollection)
            Me._alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail")
            Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail")
            ' ----- Collection which will be filled with CurrencyEntity instances, retrieved by the entity CurrencyEntity on their field(s) StrCurrencyId -----
            Me._currencyCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_currencyCollectionViaEmployeeSalaryDetail", GetType(CurrencyCollection)), CurrencyCollection)
            Me._alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail")
            Me._alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail")
            ' ----- Collection which will be filled with EmployeeEntity instances, retrieved by the entity EmployeeEntity on their field(s) StrEmployeeId -----
            Me._employeeCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_employeeCollectionViaEmployeeSalaryDetail", GetType(EmployeeCollection)), EmployeeCollection)
            Me._alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail")
            Me._alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail")
            ' ----- Collection which will be filled with PaymentTypeEntity instances, retrieved by the entity PaymentTypeEntity on their field(s) IntPaymentTypeId -----
            Me._paymentTypeCollectionViaEmployeeSalaryDetail = CType(info.GetValue("_paymentTypeCollectionViaEmployeeSalaryDetail", GetType(PaymentTypeCollection)), PaymentTypeCollection)
            Me._alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail")
            Me._alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail")

            ' This runs last, after every member above is restored, so the fix-up works on
            ' complete state.
            Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub


		''' <summary>Performs the desync setup when an FK field is changed. The entity referenced based on the FK field is marked for removal, kept in the so called removed queue and the fields are reset, so they'll point
		''' to a new entity when saved and a new id is assigned. The entity is kept in the removedQueue so the entity can be deleted when the transaction is committed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            Dim fieldIndexAsEnum As EmployeeSalaryFieldIndex = CType(fieldIndex, EmployeeSalaryFieldIndex)
 
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub
		
		''' <summary>Gets the InheritanceInfoProviderBase object this entity uses to setup its inheritance structure.</summary>
		''' <returns>IInheritanceInfoProvider object, ready to use</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Does post-ReadXml() fixups for non-resolvable elements, like virtual FK fields and the setup of the Relations collection.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' ----- Collection: EmployeeSalaryDetail -----
			_alreadyFetchedEmployeeSalaryDetail = (_employeeSalaryDetail.Count > 0)
			' ----- Collection which will be filled with AccountChequeEntity instances, retrieved by the entity AccountChequeEntity on their field(s) StrChequeId -----
			_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = (_accountChequeCollectionViaEmployeeSalaryDetail.Count > 0)
			' ----- Collection which will be filled with BankAccountEntity instances, retrieved by the entity BankAccountEntity on their field(s) StrBankAccountId -----
			_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = (_bankAccountCollectionViaEmployeeSalaryDetail.Count > 0)
			' ----- Collection which will be filled with CashAccountEntity instances, retrieved by the entity CashAccountEntity on their field(s) StrCashAccountId -----
			_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = (_cashAccountCollectionViaEmployeeSalaryDetail.Count > 0)
			' ----- Collection which will be filled with CurrencyEntity instances, retrieved by the entity CurrencyEntity on their field(s) StrCurrencyId -----
			_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = (_currencyCollectionViaEmployeeSalaryDetail.Count > 0)
			' ----- Collection which will be filled with EmployeeEntity instances, retrieved by the entity EmployeeEntity on their field(s) StrEmployeeId -----
			_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = (_employeeCollectionViaEmployeeSalaryDetail.Count > 0)
			' ----- Collection which will be filled with PaymentTypeEntity instances, retrieved by the entity PaymentTypeEntity on their field(s) IntPaymentTypeId -----
			_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = (_paymentTypeCollectionViaEmployeeSalaryDetail.Count > 0)
		End Sub
			
		''' <summary>Gets the relations of this entity with a particular fieldName. Used for preventing property name clashes on this type (base or sub)</summary>
		''' <param name="fieldName"></param>
		''' <returns></returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			' Delegates to the shared version, so the instance call and the shared call always
			' return the same relations.
			Return EmployeeSalaryEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relations of this entity with a particular fieldName. </summary>
		''' <param name="fieldName"></param>
		''' <returns></returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			' An unknown name matches no case and yields an empty collection, not Nothing. These
			' strings must stay in step with MemberNames, SetRelatedEntityProperty and the
			' prefetch path properties.
			Select Case fieldName
				Case "EmployeeSalaryDetail"
                    toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrEmployeeSalaryId)
                Case "AccountChequeCollectionViaEmployeeSalaryDetail"
                    ' There are two hops: salary to its lines, then lines to cheques.
                    ' "EmployeeSalaryEntity__" must match the alias in the GetMulti filters, and
                    ' "EmployeeSalaryDetail_" must match the alias the prefetch paths set. The
                    ' cheque side is left unaliased so its fields match the collection's own.
                    toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrEmployeeSalaryId, "EmployeeSalaryEntity__", "EmployeeSalaryDetail_", JoinHint.None)
                    toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
                Case "BankAccountCollectionViaEmployeeSalaryDetail"
                    ' The same two hops and aliases as for cheques, ending at bank accounts.
                    toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrEmployeeSalaryId, "EmployeeSalaryEntity__", "EmployeeSalaryDetail_", JoinHint.None)
                    toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
                Case "CashAccountCollectionViaEmployeeSalaryDetail"
                    ' The same two hops and aliases as for cheques, ending at cash accounts.
                    toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrEmployeeSalaryId, "EmployeeSalaryEntity__", "EmployeeSalaryDetail_", JoinHint.None)
                    toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
                Case "CurrencyCollectionViaEmployeeSalaryDetail"
                    ' The same two hops and aliases as for cheques, ending at currencies.
                    toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrEmployeeSalaryId, "EmployeeSalaryEntity__", "EmployeeSalaryDetail_", JoinHint.None)
                    toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
                Case "EmployeeCollectionViaEmployeeSalaryDetail"
                    ' The same two hops and aliases as for cheques, ending at employees.
                    toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrEmployeeSalaryId, "EmployeeSalaryEntity__", "EmployeeSalaryDetail_", JoinHint.None)
                    toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
                Case "PaymentTypeCollectionViaEmployeeSalaryDetail"
                    ' The same two hops and aliases as for cheques, ending at payment types.
                    toReturn.Add(Relations.EmployeeSalaryDetailEntityUsingStrEmployeeSalaryId, "EmployeeSalaryEntity__", "EmployeeSalaryDetail_", JoinHint.None)
                    toReturn.Add(EmployeeSalaryDetailEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
            End Select
            Return toReturn
        End Function
		
		''' <summary>Implements the ISerializable.GetObjectData to enable serialization of this entity.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            Dim entityKey As IEntity = Nothing
            Dim collection As IEntityCollection = Nothing

            ' ----- Add Collection: EmployeeSalaryDetail -----
            collection = Nothing
            if Not Me.MarkedForDeletion then
                collection = Me._employeeSalaryDetail
            end if
            ' Collections are written only for an entity not marked for deletion. A deleted entity
            ' writes Nothing in their place, so its deserialized copy has these fields set to
            ' Nothing while the two flags keep their values.
            info.AddValue("_employeeSalaryDetail", collection)
            info.AddValue("_alwaysFetchEmployeeSalaryDetail", Me._alwaysFetchEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedEmployeeSalaryDetail", Me._alreadyFetchedEmployeeSalaryDetail)
            ' ----- Add Collection: AccountChequeCollectionViaEmployeeSalaryDetail -----
            collection = Nothing
            if Not Me.MarkedForDeletion then
                collection = Me._accountChequeCollectionViaEmployeeSalaryDetail
            end if
            info.AddValue("_accountChequeCollectionViaEmployeeSalaryDetail", collection)
            info.AddValue("_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail", Me._alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail)
            ' ----- Add Collection: BankAccountCollectionViaEmployeeSalaryDetail -----
            collection = Nothing
            if Not Me.MarkedForDeletion then
                collection = Me._bankAccountCollectionViaEmployeeSalaryDetail
            end if
            info.AddValue("_bankAccountCollectionViaEmployeeSalaryDetail", collection)
            info.AddValue("_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail", Me._alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail)
            ' ----- Add Collection: CashAccountCollectionViaEmployeeSalaryDetail -----
            collection = Nothing
            if Not Me.MarkedForDeletion then
                collection = Me._cashAccountCollectionViaEmployeeSalaryDetail
            end if
            info.AddValue("_cashAccountCollectionViaEmployeeSalaryDetail", collection)
            info.AddValue("_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail", Me._alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail)
            ' ----- Add Collection: CurrencyCollectionViaEmployeeSalaryDetail -----
            collection = Nothing
            if Not Me.MarkedForDeletion then
                collection = Me._currencyCollectionViaEmployeeSalaryDetail
            end if
            info.AddValue("_currencyCollectionViaEmployeeSalaryDetail", collection)
            info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail", Me._alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail)
            ' ----- Add Collection: EmployeeCollectionViaEmployeeSalaryDetail -----
            collection = Nothing
            if Not Me.MarkedForDeletion then
                collection = Me._employeeCollectionViaEmployeeSalaryDetail
            end if
            info.AddValue("_employeeCollectionViaEmployeeSalaryDetail", collection)
            info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail", Me._alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail)
            ' ----- Add Collection: PaymentTypeCollectionViaEmployeeSalaryDetail -----
            collection = Nothing
            if Not Me.MarkedForDeletion then
                collection = Me._paymentTypeCollectionViaEmployeeSalaryDetail
            end if
            info.AddValue("_paymentTypeCollectionViaEmployeeSalaryDetail", collection)
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail", Me._alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail)

			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "EmployeeSalaryDetail"
					' The flag is set before the property below is read, so that read does not
					' trigger a lazy load of every line while prefetching; with
					' AlwaysFetchEmployeeSalaryDetail on it still queries. The flag is also set
					' for a Nothing entity, so a prefetch that found no lines leaves the
					' collection marked as loaded and empty.
					_alreadyFetchedEmployeeSalaryDetail = True
					If Not entity Is Nothing Then
						Me.EmployeeSalaryDetail.Add(CType(entity, EmployeeSalaryDetailEntity))
					End If
				Case "AccountChequeCollectionViaEmployeeSalaryDetail"
                    ' As for the lines, the flag is set before the property is read and also for a
                    ' Nothing entity.
                    _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = True
                    If (Not entity Is Nothing) Then
                        Me.AccountChequeCollectionViaEmployeeSalaryDetail.Add(CType(entity, AccountChequeEntity))
                    End If
                Case "BankAccountCollectionViaEmployeeSalaryDetail"
                    ' As for the lines, the flag is set before the property is read and also for a
                    ' Nothing entity.
                    _alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = True
                    If (Not entity Is Nothing) Then
                        Me.BankAccountCollectionViaEmployeeSalaryDetail.Add(CType(entity, BankAccountEntity))
                    End If
                Case "CashAccountCollectionViaEmployeeSalaryDetail"
                    ' As for the lines, the flag is set before the property is read and also for a
                    ' Nothing entity.
                    _alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = True
                    If (Not entity Is Nothing) Then
                        Me.CashAccountCollectionViaEmployeeSalaryDetail.Add(CType(entity, CashAccountEntity))
                    End If
                Case "CurrencyCollectionViaEmployeeSalaryDetail"
                    ' As for the lines, the flag is set before the property is read and also for a
                    ' Nothing entity.
                    _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = True
                    If (Not entity Is Nothing) Then
                        Me.CurrencyCollectionViaEmployeeSalaryDetail.Add(CType(entity, CurrencyEntity))
                    End If
                Case "EmployeeCollectionViaEmployeeSalaryDetail"
                    ' As for the lines, the flag is set before the property is read and also for a
                    ' Nothing entity.
                    _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = True
                    If (Not entity Is Nothing) Then
                        Me.EmployeeCollectionViaEmployeeSalaryDetail.Add(CType(entity, EmployeeEntity))
                    End If
                Case "PaymentTypeCollectionViaEmployeeSalaryDetail"
                    ' As for the lines, the flag is set before the property is read and also for a
                    ' Nothing entity.
                    _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = True
                    If (Not entity Is Nothing) Then
                        Me.PaymentTypeCollectionViaEmployeeSalaryDetail.Add(CType(entity, PaymentTypeEntity))
                    End If
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. Used by prefetch path logic.</summary>
		''' <param name="relatedEntity">Entity to set as an related entity</param>		
		''' <param name="fieldName">Name of field to set the related entity to</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Only the line collection is handled. Names of the collections reached through the
			' lines fall through and are ignored. The field is written directly, and the lines are
			' not marked as fetched.
			Select Case fieldName
				Case "EmployeeSalaryDetail"
                    Me._employeeSalaryDetail.Add(CType(relatedEntity, EmployeeSalaryDetailEntity))
			End Select
		End Sub

		''' <summary>Unsets the related entity property which relates to the passed in fieldName. If the property is a collection, it will remove entity from that collection.</summary>
		''' <param name="relatedEntity">Entity to unset as an related entity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone relations of the passed entity (one-to-one)</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' Only the line collection supports removal here. The other names fall through without
			' effect.
			Select Case fieldName
				Case "EmployeeSalaryDetail"
                    MyBase.PerformRelatedEntityRemoval(_employeeSalaryDetail, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary> Collects all depending related entities, used in the deletion process of this entity.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()

			' The list is empty: no in-memory related entity is collected for deletion, so
			' deleting a salary does not delete its lines first.
			Return toReturn
		End Function

		''' <summary> Collects all dependent related entities (1:1 relations), used in the save process of this entity</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()

			' The list is empty: no related entity is saved ahead of this one.
			Return toReturn
		End Function

		''' <summary> Gets all related data objects, but doesn't eager load any related data currently not in memory</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()		
			' Collections are added as they stand, without loading. One that was never fetched is
			' present but empty. The keys match the names in GetRelationsForField.
			toReturn.Add("EmployeeSalaryDetail", _employeeSalaryDetail)
			toReturn.Add("AccountChequeCollectionViaEmployeeSalaryDetail", _accountChequeCollectionViaEmployeeSalaryDetail)
			toReturn.Add("BankAccountCollectionViaEmployeeSalaryDetail", _bankAccountCollectionViaEmployeeSalaryDetail)
			toReturn.Add("CashAccountCollectionViaEmployeeSalaryDetail", _cashAccountCollectionViaEmployeeSalaryDetail)
			toReturn.Add("CurrencyCollectionViaEmployeeSalaryDetail", _currencyCollectionViaEmployeeSalaryDetail)
			toReturn.Add("EmployeeCollectionViaEmployeeSalaryDetail", _employeeCollectionViaEmployeeSalaryDetail)
			toReturn.Add("PaymentTypeCollectionViaEmployeeSalaryDetail", _paymentTypeCollectionViaEmployeeSalaryDetail)
			return toReturn
		End Function

		''' <summary>Gets all related entity collection objects which are currently created, not saved and contain new entities. These are called member entities.</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			' Only the line collection is returned, so only lines take part in saving this
			' entity's member collections. Cheques, accounts, currencies, employees and payment
			' types loaded through the lines are not listed.
			toReturn.Add(Me._employeeSalaryDetail)
			Return toReturn
		End Function


		''' <summary>
		''' Fetches the entity using its primary key value.
		''' </summary>
		''' <param name="strEmployeeSalaryId"></param>
		Public Overloads Function FetchUsingPK(ByVal strEmployeeSalaryId As String) As Boolean
			' Returns False when no row has this key. Unlike the constructors, a fetch through
			' here does not change IsNew.
			Return Me.FetchUsingPK(strEmployeeSalaryId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Fetches the entity using its primary key value.
		''' </summary>
		''' <param name="strEmployeeSalaryId"></param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        Public Overloads Function FetchUsingPK(ByVal strEmployeeSalaryId As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Return Me.FetchUsingPK(strEmployeeSalaryId, prefetchPathToUse, Nothing, Nothing)
        End Function

		''' <summary>
		''' Fetches the entity using its primary key value.
		''' </summary>
		''' <param name="strEmployeeSalaryId"></param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">Context to bind to the objects, can be Nothing</param>
        Public Overloads Function FetchUsingPK(ByVal strEmployeeSalaryId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
            Return Me.Fetch(strEmployeeSalaryId, prefetchPathToUse, contextToUse, Nothing)
        End Function

        ''' <summary>
        ''' Fetches the entity using its primary key value.
        ''' </summary>
        ''' <param name="strEmployeeSalaryId"></param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <param name="contextToUse">Context to bind to the objects, can be Nothing</param>
        ''' <param name="excludedIncludedFields">The list of fields to exclude from the projection, or the list of fields to include exclusively in the projection, when doing an IN-projection (prefetchPathToUse contains a single path element). If Nothing, no in-projection takes place.</param>
        Public Overloads Function FetchUsingPK(ByVal strEmployeeSalaryId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
            Return Me.Fetch(strEmployeeSalaryId, prefetchPathToUse, contextToUse, excludedIncludedFields)
        End Function

		''' <summary>Refetches this entity from the persistent storage</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
            ' Uses the current key value. If StrEmployeeSalaryId changed since the last fetch,
            ' this loads the row for the new key, and the fetched values replace those held in
            ' Fields.
            Return Me.Fetch(Me.StrEmployeeSalaryId, Nothing, Nothing, Nothing)
        End Function

		''' <summary>Tests whether a field is changed (or initially assigned a value) and is not currently NULL. Mainly to be used for fields which are mandatory.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field has a non-NULL value</param>
		''' <returns>true if field is NULL, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As EmployeeSalaryFieldIndex) As Boolean
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests whether a field is currently NULL. Mainly to be used for fields which are mandatory.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field has a non-NULL value</param>
		''' <returns>true if field is NULL, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As EmployeeSalaryFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets all the relations of this type.</summary>
		''' <returns>List with all the relations for this type, in an arbitrary sort.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A fresh relations object is built on each call, so the list returned belongs to the
			' caller.
			Return (New EmployeeSalaryRelations()).GetAllRelations()
		End Function


		''' <summary>
		''' Retrieves in an arbitrary order all instances of the related entity EmployeeSalaryDetailEntity using a relation of type '1:n'
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity set.</param>
		''' <returns>Filled collection.</returns>
		Public Function GetMultiEmployeeSalaryDetail(ByVal forceFetch As Boolean) As EmployeeSalaryDetailCollection
			' Passing the collection's current factory keeps the factory unchanged for this load.
			return GetMultiEmployeeSalaryDetail(forceFetch, Me._employeeSalaryDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' Retrieves in an arbitrary order all instances of the related entity EmployeeSalaryDetailEntity using a relation of type '1:n'
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity set.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if the factory should differ from the default.</param>
		''' <returns>Filled collection.</returns>
		Public Function GetMultiEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeSalaryDetailCollection
			return GetMultiEmployeeSalaryDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' Retrieves in an arbitrary order all instances of the related entity EmployeeSalaryDetailEntity using a relation of type '1:n'
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity set.</param>
		''' <param name="Filter">Pre-defined filter to use for the GetMulti. If left intact (pattern) it will be ignored</param>
		''' <returns>Filled collection.</returns>
		Public Function GetMultiEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As EmployeeSalaryDetailCollection
			' The current factory is kept, and Filter narrows the lines that are loaded.
			return GetMultiEmployeeSalaryDetail(forceFetch, Me._employeeSalaryDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary>
		''' Retrieves in an arbitrary order all instances of the related entity EmployeeSalaryDetailEntity using a relation of type '1:n'
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity set.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if the factory should differ from the default.</param>
		''' <param name="Filter">Pre-defined filter to use for the GetMulti. If left intact (pattern) it will be ignored</param>
		''' <returns>Filled collection.</returns>
		Public Overridable Function GetMultiEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As EmployeeSalaryDetailCollection
			' A load runs when the lines were never fetched, when forceFetch is True, or on every
			' access while AlwaysFetchEmployeeSalaryDetail is on. It is skipped while serializing,
			' deserializing or in design mode, so those phases never query the database and see
			' only what the collection already holds.
			If ((Not _alreadyFetchedEmployeeSalaryDetail) Or forceFetch Or _alwaysFetchEmployeeSalaryDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' Enlisting the collection makes the read part of this entity's transaction. The
				' check keeps it from being added a second time.
				If Me.ParticipatesInTransaction AndAlso Not Me._employeeSalaryDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._employeeSalaryDetail)
				End If
				' Without forceFetch the clear before loading is suppressed, so fetched lines
				' merge with those already in memory, including new unsaved ones. With forceFetch
				' the collection is emptied first and any pending changes in it are lost.
				Me._employeeSalaryDetail.SuppressClearInGetMulti=not forceFetch
				if (entityFactoryToUse IsNot Nothing) Then
					' A non-Nothing factory replaces the collection's factory for good, not only
					' for this load.
					Me._employeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' This salary fills the one argument that limits the lines to those that point at
				' it. The other entity arguments stay Nothing so they add no conditions, and
				' Filter, when given, narrows the result further.
				Me._employeeSalaryDetail.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing, Filter)
				' Reset at once so that a later direct GetMulti on this collection clears as
				' usual. If GetMultiManyToOne throws, this line and the next are skipped:
				' suppression stays as set above and the lines stay unmarked, so the next access
				' tries again.
				Me._employeeSalaryDetail.SuppressClearInGetMulti=false
				' Set only after a completed load. An empty result still counts as fetched, so
				' later reads return the empty collection without a query.
				Me._alreadyFetchedEmployeeSalaryDetail = true
			End If
			Return Me._employeeSalaryDetail
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'EmployeeSalaryDetail'. These settings will be taken into account
		''' when the property EmployeeSalaryDetail is requested or GetMultiEmployeeSalaryDetail is called.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		Public Overridable Sub SetCollectionParametersEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn as Long, ByVal sortClauses as ISortExpression)
			' Set the sort clauses
			_employeeSalaryDetail.SortClauses=sortClauses
			' Sort and limit stay on the collection and apply to every later load, lazy reads
			' through the property included. A limit of 0 returns all rows.
			_employeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Retrieves in an arbitrary order all instances of the related entity AccountChequeEntity using a relation of type 'm:n'
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity set.</param>
		''' <returns>Filled collection.</returns>
        Public Function GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As AccountChequeCollection
            ' Passing the collection's current factory keeps it unchanged for this load.
            Return GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(forceFetch, _accountChequeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
        End Function


		''' <summary>
		''' Retrieves in an arbitrary order all instances of the related entity AccountChequeEntity using a relation of type 'm:n'
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity set.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if the factory should differ from the default.</param>
		''' <returns>Filled collection.</returns>
		Public Overridable Function GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountChequeCollection
            If ((Not _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail) Or forceFetch Or _alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not Me._accountChequeCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
                    Me.Transaction.Add(Me._accountChequeCollectionViaEmployeeSalaryDetail)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The alias "EmployeeSalaryEntity__" must match the start alias that
                ' GetRelationsForField gives the salary side of the first hop. Otherwise the
                ' predicate names a table that is not in the join. The value is the current
                ' StrEmployeeSalaryId, so a changed key loads cheques for the new key.
                filter.Add(New FieldCompareValuePredicate(EmployeeSalaryFields.StrEmployeeSalaryId, ComparisonOperator.Equal, Me.StrEmployeeSalaryId, "EmployeeSalaryEntity__"))
                ' Same merge-or-clear rule as for the lines: without forceFetch, fetched cheques
                ' are added to what is already held.
                Me._accountChequeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    Me._accountChequeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Cheques are reached only through this salary's lines. Only cheques referenced by
                ' at least one line come back, and a salary with no lines yields an empty
                ' collection.
                Me._accountChequeCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("AccountChequeCollectionViaEmployeeSalaryDetail"))
                Me._accountChequeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
                ' Set only after GetMulti returns. If it throws, suppression stays on and the next
                ' access fetches again.
                Me._alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = True
            End If
            Return Me._accountChequeCollectionViaEmployeeSalaryDetail
        End Function

        ''' <summary>
        ''' Sets the collection parameters for the collection for 'AccountChequeCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
        ''' when the property AccountChequeCollectionViaEmployeeSalaryDetail is requested or GetMultiAccountChequeCollectionViaEmployeeSalaryDetail is called.
        ''' </summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
        Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Set the sort clauses
            _accountChequeCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
            ' Sort and limit stay on the collection and apply to every later load. A limit of 0
            ' returns all rows.
            _accountChequeCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
		''' Retrieves in an arbitrary order all instances of the related entity BankAccountEntity using a relation of type 'm:n'
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity set.</param>
		''' <returns>Filled collection.</returns>
        Public Function GetMultiBankAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As BankAccountCollection
            Return GetMultiBankAccountCollectionViaEmployeeSalaryDetail(forceFetch, _bankAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
        End Function


		''' <summary>
		''' Retrieves in an arbitrary order all instances of the related entity BankAccountEntity using a relation of type 'm:n'
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity set.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if the factory should differ from the default.</param>
		''' <returns>Filled collection.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankAccountCollection
            If ((Not _alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail) Or forceFetch Or _alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not Me._bankAccountCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
                    Me.Transaction.Add(Me._bankAccountCollectionViaEmployeeSalaryDetail)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' Same alias rule as the cheque filter: "EmployeeSalaryEntity__" must match
                ' GetRelationsForField, and the current key value is used.
                filter.Add(New FieldCompareValuePredicate(EmployeeSalaryFields.StrEmployeeSalaryId, ComparisonOperator.Equal, Me.StrEmployeeSalaryId, "EmployeeSalaryEntity__"))
                Me._bankAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    Me._bankAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Bank accounts come only through lines of this salary, so a salary with no lines
                ' yields an empty collection.
                Me._bankAccountCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaEmployeeSalaryDetail"))
                Me._bankAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
                Me._alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = True
            End If
            Return Me._bankAccountCollectionViaEmployeeSalaryDetail
        End Function

        ''' <summary>
        ''' Sets the collection parameters for the collection for 'BankAccountCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
        ''' when the property BankAccountCollectionViaEmployeeSalaryDetail is requested or GetMultiBankAccountCollectionViaEmployeeSalaryDetail is called.
        ''' </summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
        Public Overridable Sub SetCollectionParametersBankAccountCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Set the sort clauses
            _bankAccountCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
            ' Sort and limit stay on the collection and apply to every later load. A limit of 0
            ' returns all rows.
            _bankAccountCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
		''' Retrieves in an arbitrary order all instances of the related entity CashAccountEntity using a relation of type 'm:n'
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity set.</param>
		''' <returns>Filled collection.</returns>
        Public Function GetMultiCashAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As CashAccountCollection
            Return GetMultiCashAccountCollectionViaEmployeeSalaryDetail(forceFetch, _cashAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
        End Function


		''' <summary>
		''' Retrieves in an arbitrary order all instances of the related entity CashAccountEntity using a relation of type 'm:n'
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity set.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if the factory should differ from the default.</param>
		''' <returns>Filled collection.</returns>
		Public Overridable Function GetMultiCashAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
            If ((Not _alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail) Or forceFetch Or _alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not Me._cashAccountCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
                    Me.Transaction.Add(Me._cashAccountCollectionViaEmployeeSalaryDetail)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' Same alias rule as the cheque filter. The value is the salary's current key.
                filter.Add(New FieldCompareValuePredicate(EmployeeSalaryFields.StrEmployeeSalaryId, ComparisonOperator.Equal, Me.StrEmployeeSalaryId, "EmployeeSalaryEntity__"))
                Me._cashAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    Me._cashAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Cash accounts come only through lines of this salary; with no lines the
                ' collection stays empty.
                Me._cashAccountCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaEmployeeSalaryDetail"))
                Me._cashAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
                Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = True
            End If
            Return Me._cashAccountCollectionViaEmployeeSalaryDetail
        End Function

        ''' <summary>
        ''' Sets the collection parameters for the collection for 'CashAccountCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
        ''' when the property CashAccountCollectionViaEmployeeSalaryDetail is requested or GetMultiCashAccountCollectionViaEmployeeSalaryDetail is called.
        ''' </summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
        Public Overridable Sub SetCollectionParametersCashAccountCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Set the sort clauses
            _cashAccountCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
            ' Sort and limit stay on the collection and apply to every later load. A limit of 0
            ' returns all rows.
            _cashAccountCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
		''' Retrieves in an arbitrary order all instances of the related entity CurrencyEntity using a relation of type 'm:n'
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity set.</param>
		''' <returns>Filled collection.</returns>
        Public Function GetMultiCurrencyCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As CurrencyCollection
            Return GetMultiCurrencyCollectionViaEmployeeSalaryDetail(forceFetch, _currencyCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
        End Function


		''' <summary>
		''' Retrieves in an arbitrary order all instances of the related entity CurrencyEntity using a relation of type 'm:n'
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity set.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if the factory should differ from the default.</param>
		''' <returns>Filled collection.</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
            If ((Not _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail) Or forceFetch Or _alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not Me._currencyCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
                    Me.Transaction.Add(Me._currencyCollectionViaEmployeeSalaryDetail)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' Same alias rule as the cheque filter. The value is the salary's current key.
                filter.Add(New FieldCompareValuePredicate(EmployeeSalaryFields.StrEmployeeSalaryId, ComparisonOperator.Equal, Me.StrEmployeeSalaryId, "EmployeeSalaryEntity__"))
                Me._currencyCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    Me._currencyCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Currencies come only through lines of this salary; with no lines the collection
                ' stays empty.
                Me._currencyCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeeSalaryDetail"))
                Me._currencyCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
                Me._alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = True
            End If
            Return Me._currencyCollectionViaEmployeeSalaryDetail
        End Function

        ''' <summary>
        ''' Sets the collection parameters for the collection for 'CurrencyCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
        ''' when the property CurrencyCollectionViaEmployeeSalaryDetail is requested or GetMultiCurrencyCollectionViaEmployeeSalaryDetail is called.
        ''' </summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
        Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Set the sort clauses
            _currencyCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
            ' Sort and limit stay on the collection and apply to every later load. A limit of 0
            ' returns all rows.
            _currencyCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
		''' Retrieves in an arbitrary order all instances of the related entity EmployeeEntity using a relation of type 'm:n'
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity set.</param>
		''' <returns>Filled collection.</returns>
        Public Function GetMultiEmployeeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As EmployeeCollection
            Return GetMultiEmployeeCollectionViaEmployeeSalaryDetail(forceFetch, _employeeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
        End Function


		''' <summary>
		''' Retrieves in an arbitrary order all instances of the related entity EmployeeEntity using a relation of type 'm:n'
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity set.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if the factory should differ from the default.</param>
		''' <returns>Filled collection.</returns>
		Public Overridable Function GetMultiEmployeeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeCollection
            If ((Not _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail) Or forceFetch Or _alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not Me._employeeCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
                    Me.Transaction.Add(Me._employeeCollectionViaEmployeeSalaryDetail)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' Same alias rule as the cheque filter. The value is the salary's current key.
                filter.Add(New FieldCompareValuePredicate(EmployeeSalaryFields.StrEmployeeSalaryId, ComparisonOperator.Equal, Me.StrEmployeeSalaryId, "EmployeeSalaryEntity__"))
                Me._employeeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    Me._employeeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Employees come only through lines of this salary; with no lines the collection
                ' stays empty.
                Me._employeeCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeeSalaryDetail"))
                Me._employeeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
                Me._alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = True
            End If
            Return Me._employeeCollectionViaEmployeeSalaryDetail
        End Function

        ''' <summary>
        ''' Sets the collection parameters for the collection for 'EmployeeCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
        ''' when the property EmployeeCollectionViaEmployeeSalaryDetail is requested or GetMultiEmployeeCollectionViaEmployeeSalaryDetail is called.
        ''' </summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
        Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Set the sort clauses
            _employeeCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
            ' Sort and limit stay on the collection and apply to every later load. A limit of 0
            ' returns all rows.
            _employeeCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
		''' Retrieves in an arbitrary order all instances of the related entity PaymentTypeEntity using a relation of type 'm:n'
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity set.</param>
		''' <returns>Filled collection.</returns>
        Public Function GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As PaymentTypeCollection
            Return GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(forceFetch, _paymentTypeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
        End Function


		''' <summary>
		''' Retrieves in an arbitrary order all instances of the related entity PaymentTypeEntity using a relation of type 'm:n'
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity set.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if the factory should differ from the default.</param>
		''' <returns>Filled collection.</returns>
		Public Overridable Function GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PaymentTypeCollection
            If ((Not _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail) Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not Me._paymentTypeCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
                    Me.Transaction.Add(Me._paymentTypeCollectionViaEmployeeSalaryDetail)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' Same alias rule as the cheque filter. The value is the salary's current key.
                filter.Add(New FieldCompareValuePredicate(EmployeeSalaryFields.StrEmployeeSalaryId, ComparisonOperator.Equal, Me.StrEmployeeSalaryId, "EmployeeSalaryEntity__"))
                Me._paymentTypeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    Me._paymentTypeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Payment types come only through lines of this salary; with no lines the
                ' collection stays empty.
                Me._paymentTypeCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaEmployeeSalaryDetail"))
                Me._paymentTypeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
                Me._alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = True
            End If
            Return Me._paymentTypeCollectionViaEmployeeSalaryDetail
        End Function

        ''' <summary>
        ''' Sets the collection parameters for the collection for 'PaymentTypeCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
        ''' when the property PaymentTypeCollectionViaEmployeeSalaryDetail is requested or GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail is called.
        ''' </summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
        Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Set the sort clauses
            _paymentTypeCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
            ' Sort and limit stay on the collection and apply to every later load. A limit of 0
            ' returns all rows.
            _paymentTypeCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


        ''' <summary>Adds the internals to the context associated with this entity. Is no-op if this entity is not joined into a context or if the entity is already part of that context.</summary>
        Protected Overrides Sub AddInternalsToContext()
            ' Every collection must share this entity's context, so that entities fetched into
            ' them are matched with those already in it. A related collection added to this class
            ' must be added here as well.
            _employeeSalaryDetail.ActiveContext = Me.ActiveContext
            _accountChequeCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
            _bankAccountCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
            _cashAccountCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
            _currencyCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
            _employeeCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
            _paymentTypeCollectionViaEmployeeSalaryDetail.ActiveContext = Me.ActiveContext
        End Sub


		''' <summary>Initial routine for INSERT of a new row in the persistent entity storage by fetching the data to insert from this entity.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>Allows overriding in subclasses to be able to tailor how certain actions have to be taken during the save process.</remarks>
		Protected Overrides Function InsertEntity() As Boolean
            ' CType throws InvalidCastException if an override of CreateDAOInstance returns
            ' anything other than an EmployeeSalaryDAO.
            Dim dao As DaoClasses.EmployeeSalaryDAO = CType(CreateDAOInstance(), DaoClasses.EmployeeSalaryDAO)
			
			Return dao.AddNew(Fields, Transaction)

		End Function

		''' <summary>Initial routine for UPDATE of an existing row in the persistent entity storage by fetching the data to update from this entity.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>Allows overriding in subclasses to be able to tailor how certain actions have to be taken during the save process.</remarks>
		Protected Overrides Function UpdateEntity() As Boolean
			' Same cast as in InsertEntity; an override of CreateDAOInstance must still return an
			' EmployeeSalaryDAO.
			Dim dao As DaoClasses.EmployeeSalaryDAO = CType(CreateDAOInstance(), DaoClasses.EmployeeSalaryDAO)

			Return dao.UpdateExisting(Fields, Transaction)
		End Function

		''' <summary>Initial routine for UPDATE for one or more rows in the persistent entity storage by fetching the data to update from this entity.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		''' <remarks>Allows overriding in subclasses to be able to tailor how certain actions have to be taken during the save process.</remarks>
        Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
            ' Same cast as in InsertEntity. updateRestriction is passed on to the DAO together
            ' with the fields.
            Dim dao As DaoClasses.EmployeeSalaryDAO = CType(CreateDAOInstance(), DaoClasses.EmployeeSalaryDAO)

            Return dao.UpdateExisting(Fields, Transaction, updateRestriction)
        End Function


		''' <summary>Initializes this instance to its empty state</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		''' <remarks>Used by factory to create new entities</remarks>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			' Fields
			Me.Fields = CreateFields()
			' A new entity is marked IsNew so that its first save inserts a row.
			Me.IsNew = True

			' Nothing is accepted and leaves the entity without a custom validator.
			Me.Validator = validatorToUse
		
			' Other actions
			InitClassMembers()


			OnInitialized()

		End Sub

		''' <summary>Initialized all member collections</summary>
		Private Sub InitClassMembers()
			' Collections
			
			Me._employeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryDetailCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeSalaryDetailEntityFactory(), IEntityFactory))
			' Only the line collection is told its owner. Lines added to it are linked to this
			' salary through their "EmployeeSalary" reference. The other collections get no owner
			' info, so adding to them sets nothing on the added entity.
			Me._employeeSalaryDetail.SetContainingEntityInfo(Me, "EmployeeSalary")
			Me._alwaysFetchEmployeeSalaryDetail = False
			Me._alreadyFetchedEmployeeSalaryDetail = False

		
			' Collection which will be filled with entities retrieved by a path from the containing entity
			Me._accountChequeCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory(), IEntityFactory))

			Me._alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail = False
			Me._alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = False
			' Collection which will be filled with entities retrieved by a path from the containing entity
			Me._bankAccountCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory(), IEntityFactory))

			Me._alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail = False
			Me._alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = False
			' Collection which will be filled with entities retrieved by a path from the containing entity
			Me._cashAccountCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory(), IEntityFactory))

			Me._alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail = False
			Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = False
			' Collection which will be filled with entities retrieved by a path from the containing entity
			Me._currencyCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory(), IEntityFactory))

			Me._alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail = False
			Me._alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = False
			' Collection which will be filled with entities retrieved by a path from the containing entity
			Me._employeeCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory(), IEntityFactory))

			Me._alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail = False
			Me._alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = False
			' Collection which will be filled with entities retrieved by a path from the containing entity
			Me._paymentTypeCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory(), IEntityFactory))

			Me._alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail = False
			Me._alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = False

			' This runs after every collection exists and before OnInitClassMembersComplete, so
			' both injected members and the hook see fully built collections.
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

		
		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Requested DAO object</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateEmployeeSalaryDAO()
		End Function
		
		''' <summary>Creates a new Entityfields object which holds meta data for this entity.</summary>
		''' <returns>Newly create EntityFields object</returns>
		Protected Overridable Function CreateFields() As IEntityFields
            Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeSalaryEntity)
		End Function
				
		''' <summary>Creates a new Transaction object</summary>
		''' <param name="levelOfIsolation">The desired level of isolation.</param>
		''' <param name="name">The name of the transaction.</param>
		''' <returns>Newly created Transaction instance</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) as ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function
		
		''' <summary>Creates the entity factory for this entity type.</summary>
		''' <returns>Newly created entity factory for the EmployeeSalaryEntity.</returns>
        Protected Overrides Function CreateEntityFactory() As IEntityFactory
            Return New EmployeeSalaryEntityFactory()
        End Function


		''' <summary>Creates a new ITypedDefaultValue implementation, which will provide default values for types, used by CTors.</summary>
		''' <returns>The new TypedDefaultValue implementation</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() as ITypeDefaultValue
			Return New LORLETO.MelvoLor.DAL.HelperClasses.TypeDefaultValue()
		End Function


		''' <summary>Initializes the class and fetches the entity with the primary key value specified</summary>
		''' <param name="strEmployeeSalaryId">PK value for EmployeeSalary which data should be fetched into this EmployeeSalary object</param>
		''' <param name="validator">The custom validator object for this EmployeeSalaryEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use</param>
		Protected Overridable Sub InitClassFetch(ByVal strEmployeeSalaryId As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
            Me.OnInitializing()
            Me.Validator = validator
            ' The member collections are built before the fetch because a prefetch path fills them
            ' through SetRelatedEntityProperty during Fetch. That method reads the collection
            ' properties, which dereference these fields, so they must not be Nothing at that
            ' point.
            Me.InitClassMembers()
            ' Fields must exist before Fetch writes the key into them. Here they are created after
            ' InitClassMembers, the reverse of InitClassEmpty.
            Me.Fields = CreateFields()

            ' Fetch
			Dim fetchResult As Boolean = Fetch(strEmployeeSalaryId, prefetchPathToUse, Nothing, Nothing)

			' When no row matched, IsNew stays True, so a later save of this object takes the
			' insert path instead of updating a row.
			Me.IsNew = (Not fetchResult)
			
            Me.OnInitialized()
        End Sub

		
        ''' <summary> Fetches the entity using its primary key value. Returns true if the entity was found. </summary>
        Private Function Fetch(ByVal strEmployeeSalaryId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
            Try			
				OnFetch()

                Dim dao As IDao = Me.CreateDAOInstance()

                ' The key goes straight into field 1 through ForcedCurrentValueWrite, not through
                ' the StrEmployeeSalaryId setter. The write is not tracked as a change, and no
                ' validation runs before the fetch. FetchExisting then reads the matching row into
                ' this same Fields object.
                Me.Fields(1).ForcedCurrentValueWrite(strEmployeeSalaryId)			
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Only an end state of Fetched counts as success. A fetch that finds no row gives
				' False here, and the caller has to check it; the constructors turn that False
				' into IsNew, while FetchUsingPK and Refetch simply return it.
				Return (Me.Fields.State = EntityState.Fetched)
            Finally
				' This sits in Finally so that OnFetchComplete always pairs with the OnFetch call
				' above, even when the DAO throws. The exception still reaches the caller.
				OnFetchComplete()
            End Try
        End Function

        ''' <summary>MemberNames class, a simple class which is nested in the class to which it belongs as a convenience to refactor friendly construct the string field and entity property names needed in various places in code. By mistyping a fieldname when constructing a predicate or sort and not using this member names class, it might happen randomly, during runtime that a sort or filter fails. Using this class prevents this as the names are checked at compile time</summary>
        Public NotInheritable Class MemberNames
            ''' <summary>Member name EmployeeSalaryDetail. Property which represents the related entities of type 'EmployeeSalaryDetailEntity'. </summary>
            Public Shared ReadOnly EmployeeSalaryDetail As String = "EmployeeSalaryDetail"
            ''' <summary>Member name AccountChequeCollectionViaEmployeeSalaryDetail. Property which represents the related entities of type 'AccountChequeEntity'. </summary>
            Public Shared ReadOnly AccountChequeCollectionViaEmployeeSalaryDetail As String = "AccountChequeCollectionViaEmployeeSalaryDetail"
            ''' <summary>Member name BankAccountCollectionViaEmployeeSalaryDetail. Property which represents the related entities of type 'BankAccountEntity'. </summary>
            Public Shared ReadOnly BankAccountCollectionViaEmployeeSalaryDetail As String = "BankAccountCollectionViaEmployeeSalaryDetail"
            ''' <summary>Member name CashAccountCollectionViaEmployeeSalaryDetail. Property which represents the related entities of type 'CashAccountEntity'. </summary>
            Public Shared ReadOnly CashAccountCollectionViaEmployeeSalaryDetail As String = "CashAccountCollectionViaEmployeeSalaryDetail"
            ''' <summary>Member name CurrencyCollectionViaEmployeeSalaryDetail. Property which represents the related entities of type 'CurrencyEntity'. </summary>
            Public Shared ReadOnly CurrencyCollectionViaEmployeeSalaryDetail As String = "CurrencyCollectionViaEmployeeSalaryDetail"
            ''' <summary>Member name EmployeeCollectionViaEmployeeSalaryDetail. Property which represents the related entities of type 'EmployeeEntity'. </summary>
            Public Shared ReadOnly EmployeeCollectionViaEmployeeSalaryDetail As String = "EmployeeCollectionViaEmployeeSalaryDetail"
            ''' <summary>Member name PaymentTypeCollectionViaEmployeeSalaryDetail. Property which represents the related entities of type 'PaymentTypeEntity'. </summary>
            Public Shared ReadOnly PaymentTypeCollectionViaEmployeeSalaryDetail As String = "PaymentTypeCollectionViaEmployeeSalaryDetail"
 
            ''' <summary>CTor, disallow instantiation.</summary>
            Private Sub New()
                ' The constructor is private, so no instance can be made; the class only holds
                ' shared name constants that must match the property names used elsewhere.
                MyBase.New()
            End Sub
        End Class

	End Class
End Namespace
