Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace EntityClasses
    ''' <summary>Entity base class which represents the base class for a particular Entity. It implements the properties and methods needed by a single entity.</summary>
    <Serializable()> _
    Public MustInherit Class EmployeeAdditionTypeEntityBase
        Inherits CommonEntityBase

#Region "Class Member Declarations"
        ''' <summary>
        ''' Each relation keeps two flags. The "always fetch" flag forces a fetch on every access,
        ''' and the "already fetched" flag suppresses fetches after the first one.
        ''' </summary>
        Private WithEvents _employeeAddition As EmployeeAdditionCollection
        Private _alwaysFetchEmployeeAddition, _alreadyFetchedEmployeeAddition As Boolean
        Private WithEvents _currencyCollectionViaEmployeeAddition As CurrencyCollection
        Private _alwaysFetchCurrencyCollectionViaEmployeeAddition, _alreadyFetchedCurrencyCollectionViaEmployeeAddition As Boolean
        Private WithEvents _employeeCollectionViaEmployeeAddition As EmployeeCollection
        Private _alwaysFetchEmployeeCollectionViaEmployeeAddition, _alreadyFetchedEmployeeCollectionViaEmployeeAddition As Boolean
        Private WithEvents _account As AccountEntity
        Private _alwaysFetchAccount, _alreadyFetchedAccount, _accountReturnsNewIfNotFound As Boolean

#End Region

        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))


#Region "Class Property Declarations"
        ''' <summary>Retrieves the custom properties for this entity type in a hashtable, with per propertyname (which is the key of the hashtable) the value of the property.</summary>
        Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
            Get
                ' Shared and filled once by the shared constructor. Every field entry is an empty
                ' dictionary and the entity-level dictionary stays empty, so lookups by property
                ' name find nothing.
                Return EmployeeAdditionTypeEntityBase._customProperties
            End Get
        End Property

        ''' <summary>Retrieves the custom properties for the fields of this entity type in a 2-levels hashtable. First hashtable has the fieldname as the key and as value a hashtable with per propertyname (key) the value of the property.</summary>
        Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return EmployeeAdditionTypeEntityBase._fieldsCustomProperties
            End Get
        End Property

        ''' <summary>Gets the prefetch path to EmployeeAddition which points to this Element Type in Relation EmployeeAdditionType 0:N EmployeeAddition</summary>
        Public Shared ReadOnly Property PrefetchPathEmployeeAddition() As IPrefetchPathElement
            Get
                ' Entry 0 is the only relation GetRelationsForField returns for this name.
                Return New PrefetchPathElement(New EmployeeAdditionCollection(), CType(EmployeeAdditionTypeEntityBase.GetRelationsForField("EmployeeAddition")(0), IEntityRelation), CType(EntityType.EmployeeAdditionTypeEntity, Integer), CType(EntityType.EmployeeAdditionEntity, Integer), 0, Nothing, Nothing, Nothing, "EmployeeAddition", RelationType.OneToMany)
            End Get
        End Property

        ''' <summary>Gets the prefetch path to CurrencyCollectionViaEmployeeAddition which points to this Element Type in Relation EmployeeAdditionType 1:N Currency via EmployeeAddition</summary>
        Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeeAddition() As IPrefetchPathElement
            Get
                ' Relations builds a new object on every call. SetAliases therefore changes only
                ' this copy, and the alias given to the link rows matches the one used in
                ' GetRelationsForField.
                Dim relationToReturn As IEntityRelation = EmployeeAdditionTypeEntityBase.Relations.EmployeeAdditionEntityUsingStrEmployeeAdditionTypeId
                relationToReturn.SetAliases(String.Empty, "EmployeeAddition_")

                Return New PrefetchPathElement(New CurrencyCollection(), relationToReturn, CType(EntityType.EmployeeAdditionTypeEntity, Integer), CType(EntityType.CurrencyEntity, Integer), 0, Nothing, Nothing, EmployeeAdditionTypeEntityBase.GetRelationsForField("CurrencyCollectionViaEmployeeAddition"), "CurrencyCollectionViaEmployeeAddition", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary>Gets the prefetch path to EmployeeCollectionViaEmployeeAddition which points to this Element Type in Relation EmployeeAdditionType 1:N Employee via EmployeeAddition</summary>
        Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeeAddition() As IPrefetchPathElement
            Get
                Dim relationToReturn As IEntityRelation = EmployeeAdditionTypeEntityBase.Relations.EmployeeAdditionEntityUsingStrEmployeeAdditionTypeId
                relationToReturn.SetAliases(String.Empty, "EmployeeAddition_")

                Return New PrefetchPathElement(New EmployeeCollection(), relationToReturn, CType(EntityType.EmployeeAdditionTypeEntity, Integer), CType(EntityType.EmployeeEntity, Integer), 0, Nothing, Nothing, EmployeeAdditionTypeEntityBase.GetRelationsForField("EmployeeCollectionViaEmployeeAddition"), "EmployeeCollectionViaEmployeeAddition", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary>Gets the prefetch path to Account which points to this Element Type in Relation EmployeeAdditionType N:1 Account</summary>
        Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
            Get
                ' A single relation joins this entity to its account through StrAccountId.
                Return New PrefetchPathElement(New AccountCollection(), CType(EmployeeAdditionTypeEntityBase.GetRelationsForField("Account")(0), IEntityRelation), CType(EntityType.EmployeeAdditionTypeEntity, Integer), CType(EntityType.AccountEntity, Integer), 0, Nothing, Nothing, Nothing, "Account", RelationType.ManyToOne)
            End Get
        End Property
#End Region

#Region "Constructors"
        ''' <summary> CTor</summary>
        Shared Sub New()
            ' Shared CTor, sets up custom property hashtables. Is executed once per Type. 
            EmployeeAdditionTypeEntityBase.SetupCustomPropertyHashtables()
        End Sub
        ''' <summary> CTor, initializes a new entity of type EmployeeAdditionTypeEntity</summary>
        Public Sub New()
            MyBase.New()
            ' A new instance starts with no validator, empty related collections and IsNew set.
            Me.InitClassEmpty(Nothing)
        End Sub

        ''' <summary> CTor, initializes a new entity of type EmployeeAdditionTypeEntity</summary>
        Public Sub New(ByVal strEmployeeAdditionTypeId As String)
            MyBase.New()
            Me.InitClassFetch(strEmployeeAdditionTypeId, Nothing, Nothing)
        End Sub

        ''' <summary> CTor, initializes a new entity of type EmployeeAdditionTypeEntity</summary>
        Public Sub New(ByVal strEmployeeAdditionTypeId As String, ByVal prefetchPathToUse As IPrefetchPath)
            MyBase.New()
            InitClassFetch(strEmployeeAdditionTypeId, Nothing, prefetchPathToUse)
        End Sub

        ''' <summary> CTor, initializes a new entity of type EmployeeAdditionTypeEntity</summary>
        Public Sub New(ByVal strEmployeeAdditionTypeId As String, ByVal validator As IValidator)
            MyBase.New()
            Me.InitClassFetch(strEmployeeAdditionTypeId, validator, Nothing)
        End Sub

        ''' <summary> Protected CTor for deserialization</summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' The keys and types must match those written in GetObjectData. A value stored as
            ' Nothing, as for an entity marked for deletion, comes back as Nothing.
            _employeeAddition = CType(info.GetValue("_employeeAddition", GetType(EmployeeAdditionCollection)), EmployeeAdditionCollection)
            _alwaysFetchEmployeeAddition = info.GetBoolean("_alwaysFetchEmployeeAddition")
            _alreadyFetchedEmployeeAddition = info.GetBoolean("_alreadyFetchedEmployeeAddition")
            _currencyCollectionViaEmployeeAddition = CType(info.GetValue("_currencyCollectionViaEmployeeAddition", GetType(CurrencyCollection)), CurrencyCollection)
            _alwaysFetchCurrencyCollectionViaEmployeeAddition = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeeAddition")
            _alreadyFetchedCurrencyCollectionViaEmployeeAddition = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeeAddition")
            _employeeCollectionViaEmployeeAddition = CType(info.GetValue("_employeeCollectionViaEmployeeAddition", GetType(EmployeeCollection)), EmployeeCollection)
            _alwaysFetchEmployeeCollectionViaEmployeeAddition = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeeAddition")
            _alreadyFetchedEmployeeCollectionViaEmployeeAddition = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeeAddition")
            _account = CType(info.GetValue("_account", GetType(AccountEntity)), AccountEntity)
            ' Event handlers are not part of the serialized data, so the AfterSave handler on the
            ' account is attached again here.
            If Not _account Is Nothing Then
                AddHandler _account.AfterSave, AddressOf OnEntityAfterSave
            End If
            _accountReturnsNewIfNotFound = info.GetBoolean("_accountReturnsNewIfNotFound")
            _alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")
            _alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")
            ' This runs after all members are restored, so the field and persistence info can be
            ' fixed up against a complete instance.
            Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
        End Sub

#End Region

        ''' <summary>Performs the desync setup when an FK field has been changed. The entity referenced based on the FK field will be dereferenced and sync info will be removed.</summary>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            Select Case CType(fieldIndex, EmployeeAdditionTypeFieldIndex)
                Case EmployeeAdditionTypeFieldIndex.StrAccountId
                    ' StrAccountId was changed directly, so the referenced account no longer
                    ' matches. The account is dropped without resetting the FK fields, because
                    ' resetting them would undo the value just written. The fetched flag is
                    ' cleared so that the next read of Account loads the account for the new id.
                    DesetupSyncAccount(True, False)
                    _alreadyFetchedAccount = False

                Case Else
                    MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
            End Select
        End Sub


        Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
            Return InheritanceInfoProviderSingleton.GetInstance()
        End Function

        Protected Overrides Sub PostReadXmlFixups()
            ' After an XML read the fetch flags are derived from the data. An empty collection
            ' counts as not fetched and will be fetched on first access, while a non-empty one is
            ' served as read.
            _alreadyFetchedEmployeeAddition = (_employeeAddition.Count > 0)
            _alreadyFetchedCurrencyCollectionViaEmployeeAddition = (_currencyCollectionViaEmployeeAddition.Count > 0)
            _alreadyFetchedEmployeeCollectionViaEmployeeAddition = (_employeeCollectionViaEmployeeAddition.Count > 0)
            _alreadyFetchedAccount = (_account IsNot Nothing)
        End Sub

        Public Overrides Function GetRelationsForFieldOfType(fieldName As String) As RelationCollection
            Return EmployeeAdditionTypeEntityBase.GetRelationsForField(fieldName)

        End Function

#Region "Custom Property Hashtable Setup"

        Public Shared Function GetRelationsForField(fieldName As String) As RelationCollection
            Dim toReturn As RelationCollection = New RelationCollection()

            ' An unknown field name returns an empty collection. The prefetch path properties
            ' index entry 0 of the result, so they depend on every name they pass being listed
            ' here.
            Select Case fieldName
                Case "Account"
                    toReturn.Add(Relations.AccountEntityUsingStrAccountId)
                Case "EmployeeAddition"
                    toReturn.Add(Relations.EmployeeAdditionEntityUsingStrEmployeeAdditionTypeId)
                Case "CurrencyCollectionViaEmployeeAddition"
                    ' The aliases chain the join: this entity is "EmployeeAdditionTypeEntity__",
                    ' the link rows are "EmployeeAddition_", and the target entity stays
                    ' unaliased. GetMultiCurrencyCollectionViaEmployeeAddition filters on the
                    ' first alias and the prefetch path sets the second, so all three places must
                    ' change together.
                    toReturn.Add(Relations.EmployeeAdditionEntityUsingStrEmployeeAdditionTypeId, "EmployeeAdditionTypeEntity__", "EmployeeAddition_", JoinHint.None)
                    toReturn.Add(EmployeeAdditionEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeAddition_", String.Empty, JoinHint.None)
                Case "EmployeeCollectionViaEmployeeAddition"
                    toReturn.Add(Relations.EmployeeAdditionEntityUsingStrEmployeeAdditionTypeId, "EmployeeAdditionTypeEntity__", "EmployeeAddition_", JoinHint.None)
                    toReturn.Add(EmployeeAdditionEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeAddition_", String.Empty, JoinHint.None)
            End Select
            Return toReturn
        End Function

        ''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            Dim entityToAdd As IEntity
            Dim collectionToAdd As IEntityCollection = Nothing
            entityToAdd = Nothing
            collectionToAdd = Nothing
            ' An entity marked for deletion is serialized without its related collections and
            ' account; Nothing is written in their place. The fetch flags are still written, so a
            ' copy can report a relation as fetched while holding no data for it.
            If Not Me.MarkedForDeletion Then
                collectionToAdd = _employeeAddition
            End If
            ' Every key written here must be read back under the same name and type in the
            ' deserialization constructor. The base data is added last.
            info.AddValue("_employeeAddition", collectionToAdd)
            info.AddValue("_alwaysFetchEmployeeAddition", _alwaysFetchEmployeeAddition)
            info.AddValue("_alreadyFetchedEmployeeAddition", _alreadyFetchedEmployeeAddition)
            collectionToAdd = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToAdd = _currencyCollectionViaEmployeeAddition
            End If
            info.AddValue("_currencyCollectionViaEmployeeAddition", collectionToAdd)
            info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeeAddition", _alwaysFetchCurrencyCollectionViaEmployeeAddition)
            info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeeAddition", _alreadyFetchedCurrencyCollectionViaEmployeeAddition)
            collectionToAdd = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToAdd = _employeeCollectionViaEmployeeAddition
            End If
            info.AddValue("_employeeCollectionViaEmployeeAddition", collectionToAdd)
            info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeeAddition", _alwaysFetchEmployeeCollectionViaEmployeeAddition)
            info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeeAddition", _alreadyFetchedEmployeeCollectionViaEmployeeAddition)
            entityToAdd = Nothing
            If Not Me.MarkedForDeletion Then
                entityToAdd = _account
            End If
            info.AddValue("_account", entityToAdd)
            info.AddValue("_accountReturnsNewIfNotFound", _accountReturnsNewIfNotFound)
            info.AddValue("_alwaysFetchAccount", _alwaysFetchAccount)
            info.AddValue("_alreadyFetchedAccount", _alreadyFetchedAccount)
            MyBase.GetObjectData(info, context)
        End Sub

        Private Shared Sub SetupCustomPropertyHashtables()
            ' Each field gets its own empty dictionary, so a property added to one field does not
            ' appear on another. The names must match the field property names for lookups by
            ' field name to succeed.
            _customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
            Dim fieldHashtable As Dictionary(Of String, String) = Nothing


            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("CntId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("IntFiscalYear", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrEmployeeAdditionTypeId", fieldHashtable)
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

#Region "Class Property Declarations"
        <XmlIgnore(), Browsable(False)> _
        Public Overrides ReadOnly Property LLBLGenProEntityName() As String
            Get
                ' The name returned must match the EntityType member used in
                ' LLBLGenProEntityTypeValue, since both identify this entity type.
                Return "EmployeeAdditionTypeEntity"
            End Get
        End Property
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
            Get
                ' This reads the shared property through the derived type and returns the same
                ' dictionary the base class holds.
                Return EmployeeAdditionTypeEntity.CustomProperties
            End Get
        End Property
        <XmlIgnore(), Browsable(False)> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return EmployeeAdditionTypeEntity.FieldsCustomProperties
            End Get
        End Property

        ''' <summary>Gets the type of the hierarchy this entity is in.</summary>
        <XmlIgnore(), Browsable(False)> _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
            Get
                Return InheritanceHierarchyType.None
            End Get
        End Property

        ''' <summary>Gets whether this entity is a subtype.</summary>
        <Browsable(False), XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>Returns the EntityType enum value for this entity.</summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                Return CInt(EntityType.EmployeeAdditionTypeEntity)
            End Get
        End Property

#End Region

#Region "Field Properties"
        ''' <summary>Alternative Employee Addition Id, mapped on field: 'EmployeeAdditionType.CntId'<br/><br/></summary>
        Public Overridable ReadOnly Property CntId() As Integer

            Get
                ' CntId has no setter here, so its value comes only from storage or a fetch.
                Return CType(Me.GetValue(EmployeeAdditionTypeFieldIndex.CntId, True), Integer)
            End Get
        End Property
        ''' <summary>Fiscal Year, mapped on field: 'EmployeeAdditionType.IntFiscalYear'<br/><br/></summary>
        Public Overridable Property IntFiscalYear() As Integer

            Get
                Return CType(Me.GetValue(EmployeeAdditionTypeFieldIndex.IntFiscalYear, True), Integer)
            End Get
            Set(Value As Integer)
                Me.SetValue(EmployeeAdditionTypeFieldIndex.IntFiscalYear, Value, True)
            End Set
        End Property
        ''' <summary>Employee Addition Type Id, mapped on field: 'EmployeeAdditionType.StrEmployeeAdditionTypeId'<br/><br/></summary>
        Public Overridable Property StrEmployeeAdditionTypeId() As String

            Get
                Return CType(Me.GetValue(EmployeeAdditionTypeFieldIndex.StrEmployeeAdditionTypeId, True), String)
            End Get
            Set(Value As String)
                Me.SetValue(EmployeeAdditionTypeFieldIndex.StrEmployeeAdditionTypeId, Value, True)
            End Set
        End Property
        ''' <summary>Employee Addition Type Description En, mapped on field: 'EmployeeAdditionType.StrDescriptionEn'<br/><br/></summary>
        Public Overridable Property StrDescriptionEn() As String

            Get
                Return CType(Me.GetValue(EmployeeAdditionTypeFieldIndex.StrDescriptionEn, True), String)
            End Get
            Set(Value As String)
                Me.SetValue(EmployeeAdditionTypeFieldIndex.StrDescriptionEn, Value, True)
            End Set
        End Property
        ''' <summary>Employee Addition Type Description Ar, mapped on field: 'EmployeeAdditionType.StrDescriptionAr'<br/><br/></summary>
        Public Overridable Property StrDescriptionAr() As String

            Get
                Return CType(Me.GetValue(EmployeeAdditionTypeFieldIndex.StrDescriptionAr, True), String)
            End Get
            Set(Value As String)
                Me.SetValue(EmployeeAdditionTypeFieldIndex.StrDescriptionAr, Value, True)
            End Set
        End Property
        ''' <summary>Account Id(Fk), mapped on field: 'EmployeeAdditionType.StrAccountId'<br/><br/></summary>
        Public Overridable Property StrAccountId() As String

            Get
                Return CType(Me.GetValue(EmployeeAdditionTypeFieldIndex.StrAccountId, True), String)
            End Get
            Set(Value As String)
                Me.SetValue(EmployeeAdditionTypeFieldIndex.StrAccountId, Value, True)
            End Set
        End Property
        ''' <summary>Record version (used for data synchronization), mapped on field: 'EmployeeAdditionType.SintRecVer'<br/><br/></summary>
        Public Overridable Property SintRecVer() As Short

            Get
                Return CType(Me.GetValue(EmployeeAdditionTypeFieldIndex.SintRecVer, True), Short)
            End Get
            Set(Value As Short)
                Me.SetValue(EmployeeAdditionTypeFieldIndex.SintRecVer, Value, True)
            End Set
        End Property
        ''' <summary>Date when the record was entered, mapped on field: 'EmployeeAdditionType.DtmDateEntered'<br/><br/></summary>
        Public Overridable Property DtmDateEntered() As DateTime

            Get
                Return CType(Me.GetValue(EmployeeAdditionTypeFieldIndex.DtmDateEntered, True), DateTime)
            End Get
            Set(Value As DateTime)
                Me.SetValue(EmployeeAdditionTypeFieldIndex.DtmDateEntered, Value, True)
            End Set
        End Property
        ''' <summary>The name of the user which entered the record, mapped on field: 'EmployeeAdditionType.StrUserName'<br/><br/></summary>
        Public Overridable Property StrUserName() As String

            Get
                Return CType(Me.GetValue(EmployeeAdditionTypeFieldIndex.StrUserName, True), String)
            End Get
            Set(Value As String)
                Me.SetValue(EmployeeAdditionTypeFieldIndex.StrUserName, Value, True)
            End Set
        End Property
        ''' <summary>The name of the terminal which was used to enter the record, mapped on field: 'EmployeeAdditionType.StrTerminalName'<br/><br/></summary>
        Public Overridable Property StrTerminalName() As String

            Get
                Return CType(Me.GetValue(EmployeeAdditionTypeFieldIndex.StrTerminalName, True), String)
            End Get
            Set(Value As String)
                Me.SetValue(EmployeeAdditionTypeFieldIndex.StrTerminalName, Value, True)
            End Set
        End Property
        ''' <summary>Version the record, mapped on field: 'EmployeeAdditionType.StrVer'<br/><br/></summary>
        Public Overridable Property StrVer() As String

            Get
                Return CType(Me.GetValue(EmployeeAdditionTypeFieldIndex.StrVer, True), String)
            End Get
            Set(Value As String)
                Me.SetValue(EmployeeAdditionTypeFieldIndex.StrVer, Value, True)
            End Set
        End Property


#End Region

#Region "Related Entity Properties"
        ''' <summary>Retrieves all related entities of type 'EmployeeAdditionEntity' using the relation 'EmployeeAdditionType 0:N EmployeeAddition'</summary>
        Public Overridable ReadOnly Property EmployeeAddition() As EmployeeAdditionCollection
            Get
                Return GetMultiEmployeeAddition(False)
            End Get
        End Property
        ''' <summary>Retrieves all related entities of type 'EmployeeAdditionEntity' using the relation 'EmployeeAdditionType 0:N EmployeeAddition'
        ''' and in case these entities were paged, the total amount of Entities. When forceFetch is set to true, the Entities will always be re-fetched from
        ''' the persistent storage, even though they might already have been retrieved</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeAddition() As Boolean
            Get
                Return _alwaysFetchEmployeeAddition
            End Get
            Set(Value As Boolean)
                _alwaysFetchEmployeeAddition = Value
            End Set
        End Property
        ''' <summary>Retrieves all related entities of type 'EmployeeAdditionEntity' using the relation 'EmployeeAdditionType 0:N EmployeeAddition'
        ''' and in case these entities were paged, the total amount of Entities.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeAddition() As Boolean
            Get
                Return _alreadyFetchedEmployeeAddition
            End Get
            Set(Value As Boolean)
                ' Clearing the flag on a fetched collection also empties it. The next access then
                ' fetches into an empty collection instead of merging into stale rows. Setting the
                ' flag true does not fetch anything.
                If _alreadyFetchedEmployeeAddition AndAlso Not value AndAlso (Not _employeeAddition Is Nothing) Then
                    _employeeAddition.Clear()
                End If
                _alreadyFetchedEmployeeAddition = Value
            End Set
        End Property


        ''' <summary>Retrieves all related entities of type 'CurrencyEntity', using a relation of type 'm:n'. These related entities can be reached using the property CurrencyCollectionViaEmployeeAddition.</summary>
        Public Overridable ReadOnly Property CurrencyCollectionViaEmployeeAddition() As CurrencyCollection
            Get
                Return GetMultiCurrencyCollectionViaEmployeeAddition(False)
            End Get
        End Property
        ''' <summary>Retrieves all related entities of type 'CurrencyEntity', using a relation of type 'm:n'. These related entities can be reached using the property CurrencyCollectionViaEmployeeAddition.
        ''' <br/><br/>When forceFetch is set to true, the Entities will always be re-fetched from 
        ''' the persistent storage, even though they might already have been retrieved</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCurrencyCollectionViaEmployeeAddition() As Boolean
            Get
                Return _alwaysFetchCurrencyCollectionViaEmployeeAddition
            End Get
            Set(Value As Boolean)
                _alwaysFetchCurrencyCollectionViaEmployeeAddition = Value
            End Set
        End Property
        ''' <summary>Retrieves all related entities of type 'CurrencyEntity', using a relation of type 'm:n'. These related entities can be reached using the property CurrencyCollectionViaEmployeeAddition.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCurrencyCollectionViaEmployeeAddition() As Boolean
            Get
                Return _alreadyFetchedCurrencyCollectionViaEmployeeAddition
            End Get
            Set(Value As Boolean)
                If _alreadyFetchedCurrencyCollectionViaEmployeeAddition AndAlso Not value AndAlso (Not _currencyCollectionViaEmployeeAddition Is Nothing) Then
                    _currencyCollectionViaEmployeeAddition.Clear()
                End If
                _alreadyFetchedCurrencyCollectionViaEmployeeAddition = Value
            End Set
        End Property

        ''' <summary>Retrieves all related entities of type 'EmployeeEntity', using a relation of type 'm:n'. These related entities can be reached using the property EmployeeCollectionViaEmployeeAddition.</summary>
        Public Overridable ReadOnly Property EmployeeCollectionViaEmployeeAddition() As EmployeeCollection
            Get
                Return GetMultiEmployeeCollectionViaEmployeeAddition(False)
            End Get
        End Property
        ''' <summary>Retrieves all related entities of type 'EmployeeEntity', using a relation of type 'm:n'. These related entities can be reached using the property EmployeeCollectionViaEmployeeAddition.
        ''' <br/><br/>When forceFetch is set to true, the Entities will always be re-fetched from 
        ''' the persistent storage, even though they might already have been retrieved</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeCollectionViaEmployeeAddition() As Boolean
            Get
                Return _alwaysFetchEmployeeCollectionViaEmployeeAddition
            End Get
            Set(Value As Boolean)
                _alwaysFetchEmployeeCollectionViaEmployeeAddition = Value
            End Set
        End Property
        ''' <summary>Retrieves all related entities of type 'EmployeeEntity', using a relation of type 'm:n'. These related entities can be reached using the property EmployeeCollectionViaEmployeeAddition.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeCollectionViaEmployeeAddition() As Boolean
            Get
                Return _alreadyFetchedEmployeeCollectionViaEmployeeAddition
            End Get
            Set(Value As Boolean)
                If _alreadyFetchedEmployeeCollectionViaEmployeeAddition AndAlso Not value AndAlso (Not _employeeCollectionViaEmployeeAddition Is Nothing) Then
                    _employeeCollectionViaEmployeeAddition.Clear()
                End If
                _alreadyFetchedEmployeeCollectionViaEmployeeAddition = Value
            End Set
        End Property

        ''' <summary>Retrieves the related entity of type 'AccountEntity', using a relation of type 'n:1'</summary>
        <Browsable(False)> _
        Public Overridable Property Account() As AccountEntity
            Get
                Return GetSingleAccount(False)
            End Get
            Set(value As AccountEntity)
                ' During deserialization the sync is wired directly without notifying the other
                ' side, because the related graph is still being rebuilt.
                If Me.IsDeserializing Then
                    SetupSyncAccount(value)
                Else
                    ' Outside deserialization, the change is routed through the account instance
                    ' so both ends of the relation are updated. Setting Nothing when no account is
                    ' held, or setting the account already held, does nothing.
                    If value Is Nothing Then
                        If _account IsNot Nothing Then
                            _account.UnsetRelatedEntity(Me, "EmployeeAdditionType")
                        End If
                    Else
                        If _account IsNot value Then
                            value.SetRelatedEntity(Me, "EmployeeAdditionType")
                        End If
                    End If
                End If
            End Set
        End Property
        ''' <summary>Retrieves the related entity of type 'AccountEntity', using a relation of type 'n:1'
        ''' </summary>
        <Browsable(False)> _
        Public Property AlwaysFetchAccount() As Boolean
            Get
                Return _alwaysFetchAccount
            End Get
            Set(Value As Boolean)
                _alwaysFetchAccount = Value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedAccount() As Boolean
            Get
                Return _alreadyFetchedAccount
            End Get
            Set(Value As Boolean)
                ' Clearing the flag drops the held account without any relation sync or FK reset,
                ' so StrAccountId keeps its value and the next read fetches again.
                If _alreadyFetchedAccount AndAlso Not value Then
                    _account = Nothing
                End If
                _alreadyFetchedAccount = Value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AccountReturnsNewIfNotFound() As Boolean
            Get
                Return _accountReturnsNewIfNotFound
            End Get
            Set(Value As Boolean)
                _accountReturnsNewIfNotFound = Value
            End Set
        End Property


#End Region

#Region "Custom Methods"
        ''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
        ''' <param name="propertyName">Name of the property.</param>
        ''' <param name="entity">Entity to set as an related entity</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity)
            Select Case propertyName
                Case "Account"
                    ' The flag is set before the property call so the new reference counts as
                    ' loaded. A following read of Account then returns it instead of fetching from
                    ' storage.
                    _alreadyFetchedAccount = True
                    Me.Account = CType(entity, AccountEntity)
                ' A null entity still marks the collection as fetched but adds nothing.
                Case "EmployeeAddition"
                    ' The flag is set first because the EmployeeAddition property fetches from
                    ' storage whenever the flag is false. Without this, adding one entity would
                    ' first trigger a full lazy fetch of the collection. The same applies to the
                    ' two cases below.
                    _alreadyFetchedEmployeeAddition = True
                    If Not entity Is Nothing Then
                        Me.EmployeeAddition.Add(CType(entity, EmployeeAdditionEntity))
                    End If
                Case "CurrencyCollectionViaEmployeeAddition"
                    _alreadyFetchedCurrencyCollectionViaEmployeeAddition = True
                    If Not entity Is Nothing Then
                        Me.CurrencyCollectionViaEmployeeAddition.Add(CType(entity, CurrencyEntity))
                    End If
                Case "EmployeeCollectionViaEmployeeAddition"
                    _alreadyFetchedEmployeeCollectionViaEmployeeAddition = True
                    If Not entity Is Nothing Then
                        Me.EmployeeCollectionViaEmployeeAddition.Add(CType(entity, EmployeeEntity))
                    End If
            End Select
        End Sub

        ''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
        ''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
        ''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity, fieldName As String)
            ' Only the account and the 1:n collection are handled. The m:n collections are
            ' read-only views built from EmployeeAddition rows, so they are filled by fetching,
            ' not by relation sync.
            Select Case fieldName
                Case "Account"
                    SetupSyncAccount(relatedEntity)
                Case "EmployeeAddition"
                    _employeeAddition.Add(CType(relatedEntity, EmployeeAdditionEntity))
            End Select
        End Sub

        ''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
        ''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
        ''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
        ''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity, fieldName As String, signalRelatedEntityManyToOne As Boolean)
            Select Case fieldName
                Case "Account"
                    ' Here the FK fields are reset, so removing the account from this side also
                    ' clears StrAccountId. The account side is not signalled back, because it
                    ' started the removal.
                    DesetupSyncAccount(False, True)
                Case "EmployeeAddition"
                    ' The base class removes the entity from the collection.
                    ' signalRelatedEntityManyToOne decides whether the removed EmployeeAddition is
                    ' also told to drop its reference to this entity.
                    MyBase.PerformRelatedEntityRemoval(_employeeAddition, relatedEntity, signalRelatedEntityManyToOne)
            End Select
        End Sub

        ''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
        Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
            ' This always returns an empty list. The EmployeeAddition rows point at this entity,
            ' but none of them are reported here.
            Dim toReturn As New List(Of IEntity)()
            Return toReturn
        End Function

        ''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
        Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
            Dim toReturn As New List(Of IEntity)()
            ' The account is the PK side of StrAccountId, so it is reported as a dependency that
            ' has to be persisted before this entity. No entity is held.
            If Not _account Is Nothing Then
                toReturn.Add(_account)
            End If
            Return toReturn
        End Function

        ''' <summary>Type specific implementation of IEntity.GetMemberEntityCollections. Returns all 1:n related collections as well as m:n related collections with this type as the end point.</summary>
        Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
            Dim toReturn As New List(Of IEntityCollection)
            ' Only the 1:n collection is returned. The m:n collections are query results and are
            ' left out.
            toReturn.Add(_employeeAddition)


            Return toReturn
        End Function


        ''' <summary> Fetches the entity (currently in mode EntityState.Fetched or with IsNew) from the persistent storage, using the pk specified.</summary>
        ''' <param name="strEmployeeAdditionTypeId"></param>
        ''' <returns>true if succeeded, false otherwise.</returns>
        Public Function FetchUsingPK(strEmployeeAdditionTypeId As String) As Boolean
            Return Me.FetchUsingPK(strEmployeeAdditionTypeId, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>  Fetches the entity (currently in mode EntityState.Fetched or with IsNew) from the persistent storage, using the pk specified. It will apply the eager fetch strategy defined in the prefetchPathToUse for the related entities.</summary>
        ''' <param name="strEmployeeAdditionTypeId"></param>
        ''' <param name="prefetchPathToUse"></param>
        ''' <remarks>Using this method will bypass the DataSource property on the EntityCollection object to which this entity might be related to.</remarks>
        ''' <returns>true if succeeded, false otherwise.</returns>
        Public Function FetchUsingPK(strEmployeeAdditionTypeId As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Return Me.FetchUsingPK(strEmployeeAdditionTypeId, prefetchPathToUse, Nothing, Nothing)
        End Function

        ''' <summary>Fetches the entity (currently in mode EntityState.Fetched or with IsNew) from the persistent storage, using the pk specified. It will use the specified transaction object to perform the fetch. It will apply the eager fetch strategy defined in the prefetchPathToUse for the related entities.</summary>
        ''' <param name="strEmployeeAdditionTypeId"></param>
        ''' <param name="prefetchPathToUse"></param>
        ''' <param name="contextToUse">The Context instance to use for the actual fetch. </param>
        Public Function FetchUsingPK(strEmployeeAdditionTypeId As String, prefetchPathToUse As IPrefetchPath, contextToUse As Context) As Boolean
            ' This overload and the one below both call Fetch directly. Any prefetch path or
            ' context passed in applies to this single call only.
            Return Fetch(strEmployeeAdditionTypeId, prefetchPathToUse, contextToUse, Nothing)
        End Function

        ''' <summary>Fetches the entity (currently in mode EntityState.Fetched or with IsNew) from the persistent storage, using the pk specified. It will use the specified transaction object to perform the fetch. It will apply the eager fetch strategy defined in the prefetchPathToUse for the related entities. It will exclude the fields specified in the excludedIncludedFields list (if supplied).</summary>
        ''' <param name="strEmployeeAdditionTypeId"></param>
        ''' <param name="prefetchPathToUse">The eager fetch strategy to apply on the human type fields.</param>
        ''' <param name="excludedIncludedFields">When not null, it will be used to determine which fields should / shouldn't be fetched.</param>
        ''' <param name="contextToUse">The Context instance to use for the actual fetch. </param>
        Public Function FetchUsingPK(strEmployeeAdditionTypeId As String, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
            Return Fetch(strEmployeeAdditionTypeId, prefetchPathToUse, contextToUse, excludedIncludedFields)
        End Function

        ''' <summary>Refetches the Entity from the persistent storage. Refetch is used to refresh an Entity with the persistent storage in case concurrent processes could have updated the Entity.</summary>
        ''' <returns>true if successful, false otherwise.</returns>
        Public Overrides Function Refetch() As Boolean
            ' The fetch uses the key currently in the fields. If StrEmployeeAdditionTypeId was
            ' changed in memory, this loads the row for the new key, not the one originally
            ' fetched.
            Return Fetch(StrEmployeeAdditionTypeId, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Returns true if the original value for the field with fieldIndex passed in is null</summary>
        ''' <param name="fieldIndex"></param>
        ''' <returns></returns>
        Public Function TestOriginalFieldValueForNull(fieldIndex As EmployeeAdditionTypeFieldIndex) As Boolean
            ' Fields(i).IsNull looks at the value as it was loaded, while the current value may
            ' differ after a set. TestCurrentFieldValueForNull checks the current value.
            Return Me.Fields(CInt(fieldIndex)).IsNull
        End Function

        ''' <summary>Returns true if the current value for the field with fieldIndex passed in is null</summary>
        ''' <param name="fieldIndex"></param>
        ''' <returns></returns>
        Public Function TestCurrentFieldValueForNull(fieldIndex As EmployeeAdditionTypeFieldIndex) As Boolean
            Return CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
        End Function


        ''' <summary>Gets all the relations this entity has.</summary>
        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            Return (New EmployeeAdditionTypeRelations()).GetAllRelations()
        End Function


        ''' <summary>Retrieves all related entities of type 'EmployeeAdditionEntity' using the relation 'EmployeeAdditionType 0:N EmployeeAddition'</summary>
        ''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related entities of the same type and refetch the related entities again. When false, it will only fetch if no related entities of the same type are currently loaded.</param>
        ''' <returns>Collection with the related entities.</returns>
        Public Function GetMultiEmployeeAddition(forceFetch As Boolean) As EmployeeAdditionCollection
            Return GetMultiEmployeeAddition(forceFetch, _employeeAddition.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves all related entities of type 'EmployeeAdditionEntity' using the relation 'EmployeeAdditionType 0:N EmployeeAddition'</summary>
        ''' <param name="forceFetch"> if set to true, it will discard any changes currently in the currently loaded related entities of the same type and refetch the related entities again. When false, it will only fetch if no related entities of the same type are currently loaded.</param>
        ''' <param name="entityFactoryToUse">The context to use for fetch.</param>
        ''' <returns>Collection with the related entities.</returns>
        Public Function GetMultiEmployeeAddition(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As EmployeeAdditionCollection
            Return GetMultiEmployeeAddition(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves all related entities of type 'EmployeeAdditionEntity' using the relation 'EmployeeAdditionType 0:N EmployeeAddition'</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entities of the same type and refetch the related entities again. When false, it will only fetch if no related entities of the same type are currently loaded</param>
        ''' <param name="Filter">Extra filter to limit the amount of Entities returned in the collection to fetch.</param>
        ''' <returns>the amount of related entities of type 'EmployeeAdditionEntity' that were retrieved using the relation 'EmployeeAdditionType 0:N EmployeeAddition'</returns>
        Public Function GetMultiEmployeeAddition(forceFetch As Boolean, Filter As IPredicateExpression) As EmployeeAdditionCollection
            Return GetMultiEmployeeAddition(forceFetch, _employeeAddition.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>Retrieves all related entities of type 'EmployeeAdditionEntity' using the relation 'EmployeeAdditionType 0:N EmployeeAddition'</summary>
        ''' <param name="forceFetch"> if set to true, it will discard any changes currently in the currently loaded related entities of the same type and refetch the related entities again. When false, it will only fetch if no related entities of the same type are currently loaded.</param>
        ''' <param name="Filter">Extra filter to limit the amount of Entities returned in the collection to fetch.</param>
        ''' <param name="entityFactoryToUse">The context to use for fetch.</param>
        ''' <returns>Collection with the related entities</returns>
        Public Overridable Function GetMultiEmployeeAddition(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression) As EmployeeAdditionCollection
            ' No fetch runs while this entity is serializing, deserializing or in design mode; the
            ' collection is returned as it stands. Otherwise a fetch runs when the collection has
            ' not been fetched yet, when forceFetch is passed, or when AlwaysFetchEmployeeAddition
            ' is set.
            If ((Not _alreadyFetchedEmployeeAddition) Or forceFetch Or _alwaysFetchEmployeeAddition) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                ' The collection is enlisted in this entity's transaction so that its fetch sees
                ' uncommitted rows written in the same transaction.
                If Me.ParticipatesInTransaction AndAlso Not _employeeAddition.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_employeeAddition)
                End If
                ' Without forceFetch, fetched rows are merged into the current collection instead
                ' of replacing it, so unsaved entities already added are kept. With forceFetch the
                ' collection is cleared first and pending changes in it are lost.
                _employeeAddition.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    _employeeAddition.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Rows are selected by their FK to this entity, which is supplied as the third
                ' argument. Filter, when given, narrows the result further.
                _employeeAddition.GetMultiManyToOne(Nothing, Nothing, Me, Filter)
                ' The merge setting is restored straight after the fetch so that later GetMulti
                ' calls made directly on the collection clear as usual.
                _employeeAddition.SuppressClearInGetMulti = False
                ' The flag is set only after the fetch returns. If the fetch throws, the
                ' collection stays marked as unfetched and the next access tries again.
                _alreadyFetchedEmployeeAddition = True
            End If
            Return _employeeAddition
        End Function

        ''' <summary>Sets the collection parameters for the collection for 'EmployeeAddition'. These settings will be taken into account
        ''' when the property EmployeeAddition is requested or GetMultiEmployeeAddition is called.</summary>
        Public Overridable Sub SetCollectionParametersEmployeeAddition(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            _employeeAddition.SortClauses = sortClauses
            ' Both settings take effect on the next fetch through GetMultiEmployeeAddition. A
            ' collection that is already loaded is not re-sorted or trimmed.
            _employeeAddition.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


        ''' <summary>Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'm:n' (EmployeeAdditionTypeEntity->CurrencyCollectionViaEmployeeAddition)</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entities of the same type and refetch the related entities again. When false, it will only fetch if no related entities of the same type are currently loaded</param>
        ''' <returns>Collection with the related entities</returns>
        Public Function GetMultiCurrencyCollectionViaEmployeeAddition(forceFetch As Boolean) As CurrencyCollection
            Return GetMultiCurrencyCollectionViaEmployeeAddition(forceFetch, _currencyCollectionViaEmployeeAddition.EntityFactoryToUse)
        End Function

        ''' <summary>Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'm:n' (EmployeeAdditionTypeEntity->CurrencyCollectionViaEmployeeAddition)</summary>
        ''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related entities of the same type and refetch the related entities again. When false, it will only fetch if no related entities of the same type are currently loaded</param>
        ''' <param name="entityFactoryToUse">The context to use for fetch.</param>
        ''' <returns>Collection with the related entities</returns>
        Public Overridable Function GetMultiCurrencyCollectionViaEmployeeAddition(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As CurrencyCollection
            If ((Not _alreadyFetchedCurrencyCollectionViaEmployeeAddition) Or forceFetch Or _alwaysFetchCurrencyCollectionViaEmployeeAddition) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaEmployeeAddition.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_currencyCollectionViaEmployeeAddition)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The alias "EmployeeAdditionTypeEntity__" must match the start alias
                ' GetRelationsForField gives this entity for
                ' CurrencyCollectionViaEmployeeAddition. With a different alias, the predicate
                ' would not bind to the joined table.
                filter.Add(New FieldCompareValuePredicate(EmployeeAdditionTypeFields.StrEmployeeAdditionTypeId, ComparisonOperator.Equal, StrEmployeeAdditionTypeId, "EmployeeAdditionTypeEntity__"))

                _currencyCollectionViaEmployeeAddition.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    _currencyCollectionViaEmployeeAddition.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Currencies are reached by joining this type to its EmployeeAddition rows and
                ' then to Currency. Only currencies used by at least one addition of this type are
                ' returned.
                _currencyCollectionViaEmployeeAddition.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeeAddition"))
                _currencyCollectionViaEmployeeAddition.SuppressClearInGetMulti = False
                _alreadyFetchedCurrencyCollectionViaEmployeeAddition = True
            End If
            Return _currencyCollectionViaEmployeeAddition
        End Function

        ''' <summary>Sets the collection parameters for the collection for 'CurrencyCollectionViaEmployeeAddition'. These settings will be taken into account
        ''' when the property CurrencyCollectionViaEmployeeAddition is requested or GetMultiCurrencyCollectionViaEmployeeAddition is called.</summary>
        Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeeAddition(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            _currencyCollectionViaEmployeeAddition.SortClauses = sortClauses
            ' These settings apply only when the currency collection is next fetched.
            _currencyCollectionViaEmployeeAddition.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>Retrieves all related entities of type 'EmployeeEntity' using a relation of type 'm:n' (EmployeeAdditionTypeEntity->EmployeeCollectionViaEmployeeAddition)</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entities of the same type and refetch the related entities again. When false, it will only fetch if no related entities of the same type are currently loaded</param>
        ''' <returns>Collection with the related entities</returns>
        Public Function GetMultiEmployeeCollectionViaEmployeeAddition(forceFetch As Boolean) As EmployeeCollection
            Return GetMultiEmployeeCollectionViaEmployeeAddition(forceFetch, _employeeCollectionViaEmployeeAddition.EntityFactoryToUse)
        End Function

        ''' <summary>Retrieves all related entities of type 'EmployeeEntity' using a relation of type 'm:n' (EmployeeAdditionTypeEntity->EmployeeCollectionViaEmployeeAddition)</summary>
        ''' <param name="forceFetch">if set to true, it will discard any changes currently in the currently loaded related entities of the same type and refetch the related entities again. When false, it will only fetch if no related entities of the same type are currently loaded</param>
        ''' <param name="entityFactoryToUse">The context to use for fetch.</param>
        ''' <returns>Collection with the related entities</returns>
        Public Overridable Function GetMultiEmployeeCollectionViaEmployeeAddition(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As EmployeeCollection
            If ((Not _alreadyFetchedEmployeeCollectionViaEmployeeAddition) Or forceFetch Or _alwaysFetchEmployeeCollectionViaEmployeeAddition) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeeAddition.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_employeeCollectionViaEmployeeAddition)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The alias must match the start alias used for
                ' EmployeeCollectionViaEmployeeAddition in GetRelationsForField, or the filter
                ' would not apply to the joined table.
                filter.Add(New FieldCompareValuePredicate(EmployeeAdditionTypeFields.StrEmployeeAdditionTypeId, ComparisonOperator.Equal, StrEmployeeAdditionTypeId, "EmployeeAdditionTypeEntity__"))

                _employeeCollectionViaEmployeeAddition.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    _employeeCollectionViaEmployeeAddition.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Employees are reached through EmployeeAddition rows of this type. An employee
                ' with no addition of this type is not returned.
                _employeeCollectionViaEmployeeAddition.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeeAddition"))
                _employeeCollectionViaEmployeeAddition.SuppressClearInGetMulti = False
                _alreadyFetchedEmployeeCollectionViaEmployeeAddition = True
            End If
            Return _employeeCollectionViaEmployeeAddition
        End Function

        ''' <summary>Sets the collection parameters for the collection for 'EmployeeCollectionViaEmployeeAddition'. These settings will be taken into account
        ''' when the property EmployeeCollectionViaEmployeeAddition is requested or GetMultiEmployeeCollectionViaEmployeeAddition is called.</summary>
        Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeeAddition(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            _employeeCollectionViaEmployeeAddition.SortClauses = sortClauses
            ' These settings apply only when the employee collection is next fetched.
            _employeeCollectionViaEmployeeAddition.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>Retrieves the related entity of type 'AccountEntity', using a relation of type 'n:1'</summary>
        ''' <returns>A fetched entity of type 'AccountEntity' which is related to this entity.</returns>
        Public Overridable Function GetSingleAccount() As AccountEntity
            Return GetSingleAccount(False)
        End Function

        ''' <summary>Retrieves the related entity of type 'AccountEntity', using a relation of type 'n:1'</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and refetch the related entity, even if it was already loaded.</param>
        ''' <returns>A fetched entity of type 'AccountEntity' which is related to this entity.</returns>
        Public Overridable Function GetSingleAccount(forceFetch As Boolean) As AccountEntity
            If (Not _alreadyFetchedAccount Or forceFetch Or _alwaysFetchAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                Dim hasResult As Boolean
                ' The lazy load can be skipped, for example when the FK fields give nothing to
                ' look up. In that case no query is issued and only the not-found branch below
                ' decides what is returned.
                Dim shouldFetch As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrAccountId)
                Dim newEntity As New AccountEntity()
                ' The probe entity joins this entity's transaction so that its fetch reads inside
                ' the same transaction as this entity. It is taken out again below when nothing
                ' was found, so only an account that is kept stays enlisted.
                If MyBase.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(newEntity)
                End If
                hasResult = False
                If shouldFetch Then
                    hasResult = newEntity.FetchUsingPK(StrAccountId)
                End If
                If hasResult Then
                    If MyBase.ActiveContext IsNot Nothing Then
                        ' Inside a context, the instance the context already tracks for this key
                        ' takes the place of the freshly fetched one. This keeps one object per
                        ' account row within the context.
                        newEntity = DirectCast(MyBase.ActiveContext.[Get](newEntity), AccountEntity)
                    End If
                    ' This assignment goes through the Account property, so the relation sync and
                    ' FK handling run exactly as they do for a caller's assignment.
                    Account = newEntity
                Else
                    If _accountReturnsNewIfNotFound Then
                        ' This reduces to "shouldFetch OrElse _account Is Nothing". When a fetch
                        ' ran but found nothing, a fresh empty account is returned. When no fetch
                        ' ran, an account already held in memory is kept, for example one assigned
                        ' but not yet saved, and a new one is made only if none is held.
                        If (shouldFetch OrElse (Not shouldFetch AndAlso _account Is Nothing)) Then
                            Account = newEntity
                        End If
                    Else
                        ' With AccountReturnsNewIfNotFound off, a miss or a skipped fetch clears
                        ' the reference and the property returns Nothing.
                        Account = Nothing
                    End If
                End If
                ' The flag follows hasResult, not the attempt. A missing account, or a fetch that
                ' lazy loading skipped, is retried on every later access, and
                ' AccountReturnsNewIfNotFound may replace the instance each time.
                _alreadyFetchedAccount = hasResult
                If MyBase.ParticipatesInTransaction AndAlso Not hasResult Then
                     MyBase.Transaction.Remove(newEntity)
                End If
            End If
            Return _account
        End Function


#End Region

        ''' <summary>Adds the internal relations on the included relations to the context. This is used by the InlcudeRelations
        ''' Preventing Pre and Post save actions to be executed more than once per object graph</summary>
        Protected Overrides Sub AddInternalsToContext()
            ' The collections are always set, since InitClassMembers creates them, while the
            ' account is set only when one is held. This relies on InitClassMembers having run;
            ' the deserialization constructor replaces the collections with whatever was stored.
            _employeeAddition.ActiveContext = Me.ActiveContext
            _currencyCollectionViaEmployeeAddition.ActiveContext = Me.ActiveContext
            _employeeCollectionViaEmployeeAddition.ActiveContext = Me.ActiveContext
            If _account IsNot Nothing Then
                _account.ActiveContext = Me.ActiveContext
            End If
        End Sub

        ''' <summary> Private Method to persist the entity to the persistent storage.</summary>
        ''' <returns>true if successful, false otherwise.</returns>
        Protected Overrides Function InsertEntity() As Boolean
            Dim dao As EmployeeAdditionTypeDAO = CType(Me.CreateDAOInstance(), EmployeeAdditionTypeDAO)
            ' Only the fields of this entity are written. The account and the related collections
            ' are not saved here.
            Return dao.AddNew(Me.Fields, MyBase.Transaction)
        End Function

        ''' <summary> Private Method to update the entity in the persistent storage.</summary>
        ''' <returns>true if successful, false otherwise.</returns>
        Protected Overrides Function UpdateEntity() As Boolean
            Dim dao As EmployeeAdditionTypeDAO = CType(Me.CreateDAOInstance(), EmployeeAdditionTypeDAO)
            Return dao.UpdateExisting(Me.Fields, MyBase.Transaction)
        End Function

        ''' <summary> Private Method to update the entity in the persistent storage.</summary>
        ''' <returns>true if successful, false otherwise.</returns>
        Protected Overrides Function UpdateEntity(updateRestriction As IPredicate) As Boolean
            Dim dao As EmployeeAdditionTypeDAO = CType(Me.CreateDAOInstance(), EmployeeAdditionTypeDAO)
            ' The restriction is added to the update's filter, so the row is written only if it
            ' still matches. The result is false when no row was updated.
            Return dao.UpdateExisting(Me.Fields, MyBase.Transaction, updateRestriction)
        End Function

        ''' <summary>Initializes this instance as a new entity of type EmployeeAdditionTypeEntity</summary>
        ''' <param name="validatorToUse">Validator which will be used to validate this entity.</param>
        Protected Overridable Sub InitClassEmpty(validatorToUse As IValidator)
            Me.OnInitializing()
            Me.Fields = Me.CreateFields()
            Me.IsNew = True

            ' validator
            Me.Validator = validatorToUse
            Me.InitClassMembers()

            Me.OnInitialized()

        End Sub

        ''' <summary>Creates the Fields for this instance.</summary>
        ''' <returns>An IEntityFields implementation with the requested fields. </returns>
        Protected Overridable Function CreateFields() As IEntityFields
            Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeAdditionTypeEntity)
        End Function

        ''' <summary>Creates the transaction object to use for this entity</summary>
        ''' <param name="levelOfIsolation">the level of isolation for the transaction</param>
        ''' <param name="name">Name of Transaction</param>
        ''' <returns>Transaction object</returns>
        Protected Overrides Function CreateTransaction(levelOfIsolation As IsolationLevel, name As String) As ITransaction
            Return New Transaction(levelOfIsolation, name)
        End Function

        ''' <summary>Creates the IValueProvider instance to use for this entity.</summary>
        ''' <returns>A fully constructed IValueProvider instance.</returns>
        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return New TypeDefaultValue()
        End Function

        ''' <summary>Gets the Model Related data of the Entity</summary>
        Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
            Dim toReturn As New Dictionary(Of String, Object)


            ' The account entry is Nothing when no account is held. The collections are the live
            ' instances, not copies.
            toReturn.Add("Account", _account)
            toReturn.Add("EmployeeAddition", _employeeAddition)
            toReturn.Add("CurrencyCollectionViaEmployeeAddition", _currencyCollectionViaEmployeeAddition)
            toReturn.Add("EmployeeCollectionViaEmployeeAddition", _employeeCollectionViaEmployeeAddition)
            Return toReturn
        End Function

        ''' <summary>Initializes this instance as a entity of type EmployeeAdditionTypeEntity</summary>
        Protected Overridable Sub InitClassFetch(strEmployeeAdditionTypeId As System.String, validator As IValidator, prefetchPathToUse As IPrefetchPath)
            Me.OnInitializing()

            ' set validator 
            Me.Validator = validator
            ' Members are set up before the fetch here, the reverse of InitClassEmpty. A prefetch
            ' path can fill the related collections during Fetch, so the collections must already
            ' exist.
            Me.InitClassMembers()

            Me.Fields = Me.CreateFields()
            ' Fetch object using primary key. 
            Dim hasResults As Boolean = Fetch(strEmployeeAdditionTypeId, prefetchPathToUse, Nothing, Nothing)
            ' When no row matches, the instance stays new and already carries the requested key. A
            ' later save will therefore insert a row with that key instead of updating one.
            Me.IsNew = Not hasResults
            Me.OnInitialized()

        End Sub

        ''' <summary>Initializes the members, after a clone or in the constructor.</summary>
        Private Sub InitClassMembers()
            _employeeAddition = New EmployeeAdditionCollection(New EmployeeAdditionEntityFactory())
            ' Only the 1:n collection is told it belongs to this entity. This link lets entities
            ' added to it be tied back to this type. The m:n collections are not linked and only
            ' hold query results.
            _employeeAddition.SetContainingEntityInfo(Me, "EmployeeAdditionType")
            _alwaysFetchEmployeeAddition = False
            _alreadyFetchedEmployeeAddition = False
            _currencyCollectionViaEmployeeAddition = New CurrencyCollection(New CurrencyEntityFactory())
            _alwaysFetchCurrencyCollectionViaEmployeeAddition = False
            _alreadyFetchedCurrencyCollectionViaEmployeeAddition = False
            _employeeCollectionViaEmployeeAddition = New EmployeeCollection(New EmployeeEntityFactory())
            _alwaysFetchEmployeeCollectionViaEmployeeAddition = False
            _alreadyFetchedEmployeeCollectionViaEmployeeAddition = False
            _account = Nothing
            ' By default a missing account yields a new empty AccountEntity instead of Nothing;
            ' see GetSingleAccount.
            _accountReturnsNewIfNotFound = True
            _alwaysFetchAccount = False
            _alreadyFetchedAccount = False

            ' Dependency injection runs after every member has its default, so injected values are
            ' not overwritten by the assignments above.
            Me.PerformDependencyInjection()
            OnInitClassMembersComplete()
        End Sub

        ''' <summary>Removes the sync logic for member _account</summary>
        ''' <param name="signalRelatedEntity">if set to true it will call SetRelatedEntity on the property "Account" in the case there was already an account instance referenced by this entity. If false it will not do this.</param>
        ''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity to their default value.</param>
        Private Sub DesetupSyncAccount(signalRelatedEntity As Boolean, resetFKFields As Boolean)
            ' FK slot StrAccountId is the only field tied to the account. resetFKFields decides
            ' whether it is reset along with dropping the reference.
            MyBase.PerformDesetupSyncRelatedEntity(_account, New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, signalRelatedEntity, "EmployeeAdditionType", resetFKFields, New Integer() { CInt(EmployeeAdditionTypeFieldIndex.StrAccountId) })
            _account = Nothing
        End Sub

        ''' <summary>setups the sync logic for member _account</summary>
        ''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
        Private Sub SetupSyncAccount(relatedEntity As IEntity)
            If _account IsNot relatedEntity Then
                ' The old account is detached first, with its FK fields reset and the account
                ' signalled. This way a previous account never keeps this entity in its
                ' collections once a different one is set. Assigning the same instance again skips
                ' all of this.
                DesetupSyncAccount(True, True)
                _account = DirectCast(relatedEntity, AccountEntity)
                ' The current fetched flag is passed along. A caller that sets the flag before
                ' assigning, as SetRelatedEntityProperty does, gets the account treated as loaded.
                MyBase.PerformSetupSyncRelatedEntity(_account, New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, _alreadyFetchedAccount, New String() {})
            End If
        End Sub

        ''' <summary>Handles property changed events of related entities of type 'AccountEntity'. These events are only handled if the relation which is used is marked as a lead relation.</summary>
        ''' <param name="sender">The sender of the event</param>
        ''' <param name="e">The event parameters.</param>
        Private Sub OnAccountPropertyChanged(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
            ' No property of the account is copied into this entity, so every change notification
            ' is ignored.
            Select Case e.PropertyName
                Case Else
                    ' No property specific updates needed. Other fields of this property are directly mapped onto fields in this entity.
            End Select
        End Sub

        ''' <summary>Fetches the entity from the persistent storage. Should be called directly after the entity is created and empty. </summary>
        ''' <param name="strEmployeeAdditionTypeId"></param>
        ''' <param name="prefetchPathToUse">The eager fetch declaration to use for fetching related entities.</param>
        ''' <param name="contextToUse">Context to use for fetch</param>
        ''' <param name="excludedIncludedFields"> </param>
        ''' <returns>true if the fetch succeeded, false otherwise</returns>
        Private Function Fetch(strEmployeeAdditionTypeId As String, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
            Try
                Me.OnFetch()
                Dim dao As IDao = Me.CreateDAOInstance()
                ' Slot 2 of the fields receives the key, so it has to stay the
                ' StrEmployeeAdditionTypeId slot; it is the third field registered in
                ' SetupCustomPropertyHashtables. The DAO reads the key from the fields rather than
                ' from a parameter, so if this index pointed at another field the fetch would
                ' match on the wrong column.
                Me.Fields(2).ForcedCurrentValueWrite(strEmployeeAdditionTypeId)
                dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
                ' The result is true only when the DAO left the fields in the Fetched state. A key
                ' with no matching row returns false rather than throwing.
                Return (Me.Fields.State = EntityState.Fetched)
            Finally
                Me.OnFetchComplete()
            End Try
        End Function

        ''' <summary>Creates the DAO instance for this type</summary>
        ''' <returns></returns>
        Protected Overrides Function CreateDAOInstance() As IDao
            Return DAOFactory.CreateEmployeeAdditionTypeDAO()
        End Function

        ''' <summary>Creates a new instance of the factory related to this entity</summary>
        Protected Overrides Function CreateEntityFactory() As IEntityFactory
            Return New EmployeeAdditionTypeEntityFactory()
        End Function

#Region "Members for related Entities"
        ''' <summary>Returns a new EmployeeAdditionTypeRelations object, to use as the definition of this relation. Needed for Linq-2-LLBLGen Pro</summary>
        Public Shared ReadOnly Property Relations() As EmployeeAdditionTypeRelations
            Get
                ' A new relations object is returned on each call. Alias changes made to a
                ' relation taken from it, as in the prefetch paths, do not leak into other
                ' callers.
                Return New EmployeeAdditionTypeRelations()
            End Get
        End Property


#End Region

        ''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
        Public NotInheritable Class MemberNames
            ''' <summary>
            ''' These strings must match the names used in GetRelationsForField,
            ''' SetRelatedEntityProperty and GetRelatedData, because all of them select by string.
            ''' </summary>
            Public Shared ReadOnly Account As String = "Account"
            Public Shared ReadOnly EmployeeAddition As String = "EmployeeAddition"
            Public Shared ReadOnly CurrencyCollectionViaEmployeeAddition As String = "CurrencyCollectionViaEmployeeAddition"
            Public Shared ReadOnly EmployeeCollectionViaEmployeeAddition As String = "EmployeeCollectionViaEmployeeAddition"

            Private Sub New()
            End Sub
        End Class

    End Class
End Namespace
