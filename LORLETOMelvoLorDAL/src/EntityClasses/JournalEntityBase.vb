Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace EntityClasses
    ''' <summary>
    ''' Base class for the JournalEntity class.
    ''' </summary>
    <System.Serializable()> _
    Public MustInherit Class JournalEntityBase
        Inherits CommonEntityBase


#Region "Class Member Declarations"
        Private WithEvents _journalDetail As LORLETO.MelvoLor.DAL.CollectionClasses.JournalDetailCollection
        Private _alwaysFetchJournalDetail, _alreadyFetchedJournalDetail As Boolean
        Private WithEvents _accountCollectionViaJournalDetail As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
        Private _alwaysFetchAccountCollectionViaJournalDetail, _alreadyFetchedAccountCollectionViaJournalDetail As Boolean
        Private WithEvents _currency As CurrencyEntity
        Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean


        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

        ''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
        Shared Sub New()
            ' Runs once per type, before the first instance is built or a shared member is used,
            ' so FieldsCustomProperties and CustomProperties are never Nothing when read.
            SetupCustomPropertyHashtables()
        End Sub

        ''' <summary> Empty constructor. It will construct an object with all field values read from the persistent storage.</summary>
        Public Sub New()

            ' No database access happens here; the journal starts as new with no validator.
            InitClassEmpty(Nothing)
        End Sub


        ''' <summary> CTor</summary>
        ''' <param name="strJournalId">PK value for Journal which data should be fetched into this Journal object</param>
        Public Sub New(ByVal strJournalId As String)
            InitClassFetch(strJournalId, Nothing, Nothing)
        End Sub

        ''' <summary> CTor</summary>
        ''' <param name="strJournalId">PK value for Journal which data should be fetched into this Journal object</param>
        ''' <param name="prefetchPathToUse">The (graph) of elements to prefetch, using nested PrefetchPathElements.</param>
        Public Sub New(ByVal strJournalId As String, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            InitClassFetch(strJournalId, Nothing, prefetchPathToUse)
        End Sub


        ''' <summary> CTor</summary>
        ''' <param name="strJournalId">PK value for Journal which data should be fetched into this Journal object</param>
        ''' <param name="validator">The custom validator object for this JournalEntity</param>
        Public Sub New(ByVal strJournalId As String, validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            InitClassFetch(strJournalId, validator, Nothing)
        End Sub

        ''' <summary>Private CTor for deserialization</summary>
        ''' <param name="info"></param>
        ''' <param name="context"></param>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            ' Every key read here must match the name written in GetObjectData exactly. A name
            ' that is not present makes info.GetValue throw a SerializationException.
            _journalDetail = CType(info.GetValue("_journalDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.JournalDetailCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.JournalDetailCollection)
            _alwaysFetchJournalDetail = info.GetBoolean("_alwaysFetchJournalDetail")
            _alreadyFetchedJournalDetail = info.GetBoolean("_alreadyFetchedJournalDetail")
            _accountCollectionViaJournalDetail = CType(info.GetValue("_accountCollectionViaJournalDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection)
            _alwaysFetchAccountCollectionViaJournalDetail = info.GetBoolean("_alwaysFetchAccountCollectionViaJournalDetail")
            _alreadyFetchedAccountCollectionViaJournalDetail = info.GetBoolean("_alreadyFetchedAccountCollectionViaJournalDetail")
            _currency = CType(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
            ' _currency can be Nothing here, for example when the journal was marked for deletion
            ' at serialization time. Only a present currency gets the AfterSave handler back.
            If Not _currency Is Nothing Then
                AddHandler _currency.AfterSave, AddressOf OnEntityAfterSave
            End If
            _currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
            _alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
            _alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")
            ' Runs only after all members above are restored, so the base fix-up works on the
            ' complete state.
            MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
        End Sub

        ''' <summary>Performs the desync setup when an FK field has been changed. The entity referenced based on the FK field will be dereferenced and sync info will be removed.</summary>
        ''' <param name="fieldIndex">The fieldindex.</param>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            ' Changing StrCurrencyId detaches the held currency. True signals the currency so it
            ' drops this journal, and False keeps the FK value just written. Clearing the flag
            ' makes the next Currency read load the currency for the new key.
            Select Case CType(fieldIndex, JournalFieldIndex)
                Case JournalFieldIndex.StrCurrencyId
                    DesetupSyncCurrency(True, False)
                    _alreadyFetchedCurrency = False
                Case Else
                    MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
            End Select
        End Sub

        ''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in. </summary>
        ''' <returns>ready to use inheritance info provider instance.</returns>
        Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
            Return InheritanceInfoProviderSingleton.GetInstance()
        End Function

        ''' <summary>Will perform post-ReadXml actions</summary>
        Protected Overrides Sub PostReadXmlFixups()
            ' After ReadXml the fetched flags are derived from content. A detail collection read
            ' back with 0 entries counts as not fetched, so the first access reloads it from the
            ' database. With 3 detail lines the flag is True and no reload happens.
            _alreadyFetchedJournalDetail = (_journalDetail.Count > 0)
            _alreadyFetchedAccountCollectionViaJournalDetail = (_accountCollectionViaJournalDetail.Count > 0)
            ' Currency counts as fetched only when the XML carried one.
            _alreadyFetchedCurrency = Not (_currency Is Nothing)
        End Sub


#Region "Class Property Declarations"
        ''' <summary> Returns the full name for this entity, which is important for the DAO to find back persistence info for this entity.</summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property LLBLGenProEntityName() As String
            Get
                Return "JournalEntity"
            End Get
        End Property

        ''' <summary>
        ''' The custom properties for this entity type.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        <System.ComponentModel.Browsable(False)> _
        Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
            Get
                Return CustomProperties
            End Get
        End Property

        ''' <summary> The custom properties for the fields of this entity type. The returned Hashtable contains per fieldname a hashtable of name-value pairs. </summary>
        Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return _fieldsCustomProperties
            End Get
        End Property

        ''' <summary>
        ''' The custom properties for the type of this entity instance.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        <System.ComponentModel.Browsable(False)> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return FieldsCustomProperties
            End Get
        End Property

        ''' <summary> The CntId property of the Entity Journal<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "Journal"."cntid"<br/>Table field type characteristics (type, precision, scale, length): Int, 10, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, true, false<br/></remarks>
        Public Overridable ReadOnly Property CntId() As Integer
            Get
                Return CType(GetValue(JournalFieldIndex.CntId, True), Integer)
            End Get
        End Property

        ''' <summary> The StrJournalId property of the Entity Journal<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "Journal"."strjournalid"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 20<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, true, false<br/></remarks>
        Public Overridable Property StrJournalId() As String
            Get
                Return CType(GetValue(JournalFieldIndex.StrJournalId, True), String)
            End Get
            Set
                SetValue(JournalFieldIndex.StrJournalId, Value, True)
            End Set
        End Property

        ''' <summary> The DtmDate property of the Entity Journal<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "Journal"."dtmdate"<br/>Table field type characteristics (type, precision, scale, length): DateTime, 0, 3, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
        Public Overridable Property DtmDate() As DateTime
            Get
                Return CType(GetValue(JournalFieldIndex.DtmDate, True), DateTime)
            End Get
            Set
                SetValue(JournalFieldIndex.DtmDate, Value, True)
            End Set
        End Property

        ''' <summary> The StrCurrencyId property of the Entity Journal<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "Journal"."strcurrencyid"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 10<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
        Public Overridable Property StrCurrencyId() As String
            Get
                Return CType(GetValue(JournalFieldIndex.StrCurrencyId, True), String)
            End Get
            Set
                SetValue(JournalFieldIndex.StrCurrencyId, Value, True)
            End Set
        End Property

        ''' <summary> The DecExchangeRate property of the Entity Journal<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "Journal"."decexchangerate"<br/>Table field type characteristics (type, precision, scale, length): Decimal, 18, 2, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
        Public Overridable Property DecExchangeRate() As Double
            Get
                Return CType(GetValue(JournalFieldIndex.DecExchangeRate, True), Double)
            End Get
            Set
                SetValue(JournalFieldIndex.DecExchangeRate, Value, True)
            End Set
        End Property

        ''' <summary> The StrReference property of the Entity Journal<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "Journal"."strreference"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 500<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
        Public Overridable Property StrReference() As String
            Get
                Return CType(GetValue(JournalFieldIndex.StrReference, True), String)
            End Get
            Set
                SetValue(JournalFieldIndex.StrReference, Value, True)
            End Set
        End Property

        ''' <summary> The IntMaxLineNoDetail property of the Entity Journal<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "Journal"."intmaxlinenodetail"<br/>Table field type characteristics (type, precision, scale, length): Int, 10, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
        Public Overridable Property IntMaxLineNoDetail() As Integer
            Get
                Return CType(GetValue(JournalFieldIndex.IntMaxLineNoDetail, True), Integer)
            End Get
            Set
                SetValue(JournalFieldIndex.IntMaxLineNoDetail, Value, True)
            End Set
        End Property

        ''' <summary> The BlnPosted property of the Entity Journal<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "Journal"."blnposted"<br/>Table field type characteristics (type, precision, scale, length): Bit, 1, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
        Public Overridable Property BlnPosted() As Boolean
            Get
                Return CType(GetValue(JournalFieldIndex.BlnPosted, True), Boolean)
            End Get
            Set
                SetValue(JournalFieldIndex.BlnPosted, Value, True)
            End Set
        End Property

        ''' <summary> The DtmPostedDate property of the Entity Journal<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "Journal"."dtmposteddate"<br/>Table field type characteristics (type, precision, scale, length): DateTime, 0, 3, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, false, false<br/></remarks>
        Public Overridable Property DtmPostedDate() As Nullable(Of DateTime)
            Get
                ' False is passed here, unlike the other getters. DtmPostedDate is the only
                ' nullable column, and a Nothing value becomes an empty Nullable instead of being
                ' cast.
                Dim _value As Object = GetValue(JournalFieldIndex.DtmPostedDate, False)
                If _value Is Nothing Then
                    Return Nothing
                Else
                    Return CType(_value, Nullable(Of DateTime))
                End If
            End Get
            Set
                SetValue(JournalFieldIndex.DtmPostedDate, Value, True)
            End Set
        End Property

        ''' <summary> The StrGeneralLedgerId property of the Entity Journal<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "Journal"."strgeneralledgerid"<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 10<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
        Public Overridable Property StrGeneralLedgerId() As String
            Get
                Return CType(GetValue(JournalFieldIndex.StrGeneralLedgerId, True), String)
            End Get
            Set
                SetValue(JournalFieldIndex.StrGeneralLedgerId, Value, True)
            End Set
        End Property

        ''' <summary> The BlnVoid property of the Entity Journal<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "Journal"."blnvoid"<br/>Table field type characteristics (type, precision, scale, length): Bit, 1, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
        Public Overridable Property BlnVoid() As Boolean
            Get
                Return CType(GetValue(JournalFieldIndex.BlnVoid, True), Boolean)
            End Get
            Set
                SetValue(JournalFieldIndex.BlnVoid, Value, True)
            End Set
        End Property

        ''' <summary> The SintRecVer property of the Entity Journal<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "Journal"."sintrecver"<br/>Table field type characteristics (type, precision, scale, length): SmallInt, 5, 0, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
        Public Overridable Property SintRecVer() As Short
            Get
                Return CType(GetValue(JournalFieldIndex.SintRecVer, True), Short)
            End Get
            Set
                SetValue(JournalFieldIndex.SintRecVer, Value, True)
            End Set
        End Property

        ''' <summary> The DtmDateEntered property of the Entity Journal<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "Journal"."dtmdateentered"<br/>Table field type characteristics (type, precision, scale, length): DateTime, 0, 3, 0<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
        Public Overridable Property DtmDateEntered() As DateTime
            Get
                Return CType(GetValue(JournalFieldIndex.DtmDateEntered, True), DateTime)
            End Get
            Set
                SetValue(JournalFieldIndex.DtmDateEntered, Value, True)
            End Set
        End Property

        ''' <summary> The StrUserName property of the Entity Journal<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "Journal"."strusername"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 20<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
        Public Overridable Property StrUserName() As String
            Get
                Return CType(GetValue(JournalFieldIndex.StrUserName, True), String)
            End Get
            Set
                SetValue(JournalFieldIndex.StrUserName, Value, True)
            End Set
        End Property

        ''' <summary> The StrTerminalName property of the Entity Journal<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "Journal"."strterminalname"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 250<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
        Public Overridable Property StrTerminalName() As String
            Get
                Return CType(GetValue(JournalFieldIndex.StrTerminalName, True), String)
            End Get
            Set
                SetValue(JournalFieldIndex.StrTerminalName, Value, True)
            End Set
        End Property

        ''' <summary> The StrVer property of the Entity Journal<br/><br/></summary>
        ''' <remarks>Mapped on  table field: "Journal"."strver"<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 50<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false<br/></remarks>
        Public Overridable Property StrVer() As String
            Get
                Return CType(GetValue(JournalFieldIndex.StrVer, True), String)
            End Get
            Set
                SetValue(JournalFieldIndex.StrVer, Value, True)
            End Set
        End Property

        ''' <summary> Gets (or creates) the collection of related entities of type 'JournalDetailEntity' using the relations that are defined between this entity and related entities. If related entities have to be removed from the returned collection or a clean collection has to be fetched/lazy loaded, use GetMultiJournalDetail().</summary>
        ''' <returns>A reference to the collection of related entities of type 'JournalDetailEntity'</returns>
        Public Overridable ReadOnly Property JournalDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.JournalDetailCollection
            Get
                Return GetMultiJournalDetail(False)
            End Get
        End Property

        ''' <summary> Sets/Gets a value indicating whether to always fetch the collection of related entities of type 'JournalDetailEntity' using the relations that are defined between this entity and related entities. If related entities have to be removed from the returned collection or a clean collection has to be fetched/lazy loaded, use GetMultiJournalDetail().</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchJournalDetail() As Boolean
            Get
                Return _alwaysFetchJournalDetail
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchJournalDetail = value
            End Set
        End Property

        ''' <summary> Sets/Gets a value indicating whether the collection of related entities of type 'JournalDetailEntity' is already fetched (is in memory).</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedJournalDetail() As Boolean
            Get
                Return _alreadyFetchedJournalDetail
            End Get
            Set(ByVal value As Boolean)
                ' Turning the flag off after a fetch empties the collection, so the next read
                ' reloads it. Turning it on fetches nothing.
                If _alreadyFetchedJournalDetail AndAlso Not value AndAlso (_journalDetail IsNot Nothing) Then
                    _journalDetail.Clear()
                End If
                _alreadyFetchedJournalDetail = value
            End Set
        End Property

        ''' <summary> Gets (or creates) the collection of related entities of type 'AccountEntity' using the relations that are defined between this entity and related entities. If related entities have to be removed from the returned collection or a clean collection has to be fetched/lazy loaded, use GetMultiAccountCollectionViaJournalDetail().</summary>
        ''' <returns>A reference to the collection of related entities of type 'AccountEntity'</returns>
        Public Overridable ReadOnly Property AccountCollectionViaJournalDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
            Get
                Return GetMultiAccountCollectionViaJournalDetail(False)
            End Get
        End Property

        ''' <summary> Sets/Gets a value indicating whether to always fetch the collection of related entities of type 'AccountEntity' using the relations that are defined between this entity and related entities. If related entities have to be removed from the returned collection or a clean collection has to be fetched/lazy loaded, use GetMultiAccountCollectionViaJournalDetail().</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchAccountCollectionViaJournalDetail() As Boolean
            Get
                Return _alwaysFetchAccountCollectionViaJournalDetail
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchAccountCollectionViaJournalDetail = value
            End Set
        End Property

        ''' <summary> Sets/Gets a value indicating whether the collection of related entities of type 'AccountEntity' is already fetched (is in memory).</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedAccountCollectionViaJournalDetail() As Boolean
            Get
                Return _alreadyFetchedAccountCollectionViaJournalDetail
            End Get
            Set(ByVal value As Boolean)
                ' Turning the flag off after a fetch empties the collection, so the next read
                ' reloads it. Turning it on fetches nothing.
                If _alreadyFetchedAccountCollectionViaJournalDetail AndAlso Not value AndAlso (_accountCollectionViaJournalDetail IsNot Nothing) Then
                    _accountCollectionViaJournalDetail.Clear()
                End If
                _alreadyFetchedAccountCollectionViaJournalDetail = value
            End Set
        End Property
        ''' <summary> Gets (or creates) the related entity of type 'CurrencyEntity' using a relation of type 'many-to-one'. If the EntityReference has to be reset and a fresh entity has to be fetched/lazy loaded, call SetSingleCurrency().</summary>
        ''' <returns>a reference to the related entity of type 'CurrencyEntity', or null if it is not present.</returns>
        <Browsable(False)> _
        Public Overridable Property Currency() As CurrencyEntity
            Get
                Return GetSingleCurrency(False)
            End Get
            Set(ByVal value As CurrencyEntity)
                ' During deserialization only this side is wired; the currency is not asked to add
                ' this journal.
                If Me.IsDeserializing Then
                    SetupSyncCurrency(value)
                Else
                    ' Neither branch writes _currency. This class sets it in SetupSyncCurrency and
                    ' clears it in DesetupSyncCurrency, which SetRelatedEntity and
                    ' UnsetRelatedEntity call for the field name "Currency".
                    If value Is Nothing Then
                        If _currency IsNot Nothing Then
                            _currency.UnsetRelatedEntity(Me, "Journal")
                        End If
                    Else
                        ' Assigning the currency already held does nothing.
                        If _currency IsNot value Then
                            value.SetRelatedEntity(Me, "Journal")
                        End If
                    End If
                End If
            End Set
        End Property

        ''' <summary> Sets/Gets a value indicating whether the property Currency should always be fetched, also when it was already fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCurrency() As Boolean
            Get
                Return _alwaysFetchCurrency
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchCurrency = value
            End Set
        End Property

        ''' <summary> Sets/Gets a value indicating whether the property Currency is already fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCurrency() As Boolean
            Get
                Return _alreadyFetchedCurrency
            End Get
            Set(ByVal value As Boolean)
                ' Turning the flag off drops the held currency directly, so the next read of
                ' Currency looks it up again.
                If _alreadyFetchedCurrency AndAlso Not value Then
                    _currency = Nothing
                End If
                _alreadyFetchedCurrency = value
            End Set
        End Property

        ''' <summary> Sets/Gets a value indicating if the property Currency should return null (false) or a new entity of type CurrencyEntity (true) in the getter, if the entity reference exposed by this property wasn't set and was not available in the database. 
        ''' If this is set to true, doing an IsNull check will be succesful after the getter Currency has been executed even if the related entity was not fetched (IsNull will return true then).</summary>
        <Browsable(False)> _
        Public Property CurrencyReturnsNewIfNotFound() As Boolean
            Get
                Return _currencyReturnsNewIfNotFound
            End Get
            Set(ByVal value As Boolean)
                _currencyReturnsNewIfNotFound = value
            End Set
        End Property


        ''' <summary> Returns true if this instance of the entity type is pointed to by an instance of a parent type in a parent/child relationship</summary>
        ''' <remarks>It returns true if there is a subtype relationship defined in the hierarchy where the current type is the subtype. This property is used to detect whether this instance should participate in an inheritance hierarchy. 
        ''' It always does if this property returns true.</remarks>
        <Browsable(False), XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
            Get
                Return InheritanceHierarchyType.None
            End Get
        End Property

        ''' <summary> Returns true if the current type is a subtype in an inheritance hierarchy. False if the entity is not a subtype</summary>
        <Browsable(False), XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary> Returns the object value of the entity type identifying value, which is set on the typed object element</summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                Return CType(EntityType.JournalEntity, Integer)
            End Get
        End Property
#End Region


#Region "Relations"
        ''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on. </summary>
        Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
            Return JournalEntityBase.GetRelationsForField(fieldName)
        End Function

        ''' <summary>Gets the relations to other entities for the field specified. </summary>
        Public Shared Function GetRelationsForField(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
            Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()

            ' An unknown field name matches no case and returns an empty collection, never
            ' Nothing.
            Select Case fieldName
                Case "Currency"
                    toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
                Case "JournalDetail"
                    toReturn.Add(Relations.JournalDetailEntityUsingStrJournalId)
                Case "AccountCollectionViaJournalDetail"
                    ' The journal side is aliased "JournalEntity__" and the detail side
                    ' "JournalDetail_". The next relation starts from the same "JournalDetail_"
                    ' alias, so both joins chain through one detail row set, and the account side
                    ' gets no alias. GetMultiAccountCollectionViaJournalDetail filters on
                    ' "JournalEntity__".
                    toReturn.Add(Relations.JournalDetailEntityUsingStrJournalId, "JournalEntity__", "JournalDetail_", SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
                    toReturn.Add(JournalDetailEntityBase.Relations.AccountEntityUsingStrAccountId, "JournalDetail_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
            End Select

            Return toReturn
        End Function

        ''' <summary>Stores the related entities and fetch flags of this entity for serialization.</summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            Dim entityToAdd As SD.LLBLGen.Pro.ORMSupportClasses.IEntity
            Dim collectionToAdd As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection = Nothing
            entityToAdd = Nothing
            collectionToAdd = Nothing
            ' A journal marked for deletion writes Nothing in place of its related collections and
            ' currency, so the related graph does not travel with it. The fetch flags are still
            ' written either way.
            If Not Me.MarkedForDeletion Then
                collectionToAdd = _journalDetail
            End If
            info.AddValue("_journalDetail", collectionToAdd)
            info.AddValue("_alwaysFetchJournalDetail", _alwaysFetchJournalDetail)
            info.AddValue("_alreadyFetchedJournalDetail", _alreadyFetchedJournalDetail)
            collectionToAdd = Nothing
            If Not Me.MarkedForDeletion Then
                collectionToAdd = _accountCollectionViaJournalDetail
            End If
            info.AddValue("_accountCollectionViaJournalDetail", collectionToAdd)
            info.AddValue("_alwaysFetchAccountCollectionViaJournalDetail", _alwaysFetchAccountCollectionViaJournalDetail)
            info.AddValue("_alreadyFetchedAccountCollectionViaJournalDetail", _alreadyFetchedAccountCollectionViaJournalDetail)
            entityToAdd = Nothing
            If Not Me.MarkedForDeletion Then
                entityToAdd = _currency
            End If
            info.AddValue("_currency", entityToAdd)
            info.AddValue("_currencyReturnsNewIfNotFound", _currencyReturnsNewIfNotFound)
            info.AddValue("_alwaysFetchCurrency", _alwaysFetchCurrency)
            info.AddValue("_alreadyFetchedCurrency", _alreadyFetchedCurrency)
            MyBase.GetObjectData(info, context)
        End Sub


        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
            Select Case propertyName
                Case "Currency"
                    ' The flag is set before the assignment so SetupSyncCurrency records the
                    ' currency as fetched. A prefetch that found no currency (entity Nothing)
                    ' still counts as loaded and is not looked up again lazily.
                    _alreadyFetchedCurrency = True
                    Me.Currency = CType(entity, CurrencyEntity)
                Case "JournalDetail"
                    ' A Nothing entity only marks the collection as fetched, so an empty prefetch
                    ' result stays empty without a later lazy load.
                    _alreadyFetchedJournalDetail = True
                    If entity IsNot Nothing Then
                        Me.JournalDetail.Add(CType(entity, JournalDetailEntity))
                    End If
                Case "AccountCollectionViaJournalDetail"
                    ' A Nothing entity only marks the collection as fetched, so an empty prefetch
                    ' result stays empty without a later lazy load.
                    _alreadyFetchedAccountCollectionViaJournalDetail = True
                    If entity IsNot Nothing Then
                        Me.AccountCollectionViaJournalDetail.Add(CType(entity, AccountEntity))
                    End If
            End Select
        End Sub

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String)
            Select Case fieldName
                Case "Currency"
                    SetupSyncCurrency(relatedEntity)
                Case "JournalDetail"
                    _journalDetail.Add(CType(relatedEntity, JournalDetailEntity))
                ' "AccountCollectionViaJournalDetail" is not handled here. That collection is
                ' filled by GetMultiAccountCollectionViaJournalDetail or by
                ' SetRelatedEntityProperty.
                Case Else
                    'no action
            End Select
        End Sub

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
            Select Case fieldName
                Case "Currency"
                    ' The removal came from the currency side, so that side is not signalled back
                    ' (False), and StrCurrencyId is reset (True).
                    DesetupSyncCurrency(False, True)
                Case "JournalDetail"
                    MyBase.PerformRelatedEntityRemoval(_journalDetail, relatedEntity, signalRelatedEntityManyToOne)
                Case Else
                    'no action
            End Select
        End Sub


        ''' <summary>
        ''' Returns an empty list: no related entity held here is reported as depending on the
        ''' journal.
        ''' </summary>
        Public Overrides Function GetDependingRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
            Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()

            Return toReturn
        End Function


        ''' <summary>
        ''' Currency is listed because the journal holds its key in StrCurrencyId. Detail lines and
        ''' accounts are not listed.
        ''' </summary>
        Public Overrides Function GetDependentRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
            Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
            If Not _currency Is Nothing Then
                toReturn.Add(_currency)
            End If

            Return toReturn
        End Function


        ''' <summary>
        ''' Only the detail collection is reported; the account collection is left out.
        ''' </summary>
        Public Overrides Function GetMemberEntityCollections() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
            Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)()
            toReturn.Add(_journalDetail)

            Return toReturn
        End Function

#End Region


#Region "Custom Entity collection Get Methods"

        ''' <summary> Retrieves in a single call the related entity which is pointed to by the field with the name specified, directly or indirectly</summary>
        ''' <param name="strJournalId">PK value for Journal which data should be fetched into this Journal object</param>
        ''' <returns>true if at least one entity is returned, false otherwise.</returns>
        Public Function FetchUsingPK(strJournalId As String) As Boolean
            ' Every FetchUsingPK overload ends in Fetch, so the entity must not be dirty when
            ' called.
            Return FetchUsingPK(strJournalId, Nothing, Nothing, Nothing)
        End Function

        ''' <summary> Retrieves in a single call the related entity which is pointed to by the field with the name specified, directly or indirectly</summary>
        ''' <param name="strJournalId">PK value for Journal which data should be fetched into this Journal object</param>
        ''' <param name="prefetchPathToUse">The (graph) of elements to prefetch, using nested PrefetchPathElements.</param>
        ''' <returns>true if at least one entity is returned, false otherwise.</returns>
        Public Function FetchUsingPK(strJournalId As String, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
            Return FetchUsingPK(strJournalId, prefetchPathToUse, Nothing, Nothing)
        End Function

        ''' <summary> Retrieves in a single call the related entity which is pointed to by the field with the name specified, directly or indirectly</summary>
        ''' <param name="strJournalId">PK value for Journal which data should be fetched into this Journal object</param>
        ''' <param name="prefetchPathToUse">The (graph) of elements to prefetch, using nested PrefetchPathElements.</param>
        ''' <param name="contextToUse">The Context instance to use. Can be Nothing. The Context instance will be thread-safely locked during the fetch, therefore it's not recommended to
        ''' use the same context in different threads.</param>
        ''' <returns>true if at least one entity is returned, false otherwise.</returns>
        Public Function FetchUsingPK(strJournalId As String, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context) As Boolean
            Return Fetch(strJournalId, prefetchPathToUse, contextToUse, Nothing)
        End Function

        ''' <summary> Retrieves in a single call the related entity which is pointed to by the field with the name specified, directly or indirectly</summary>
        ''' <param name="strJournalId">PK value for Journal which data should be fetched into this Journal object</param>
        ''' <param name="prefetchPathToUse">The (graph) of elements to prefetch, using nested PrefetchPathElements.</param>
        ''' <param name="contextToUse">The Context instance to use. Can be Nothing. The Context instance will be thread-safely locked during the fetch, therefore it's not recommended to
        ''' use the same context in different threads.</param>
        ''' <returns>true if at least one entity is returned, false otherwise.</returns>
        Public Function FetchUsingPK(ByVal strJournalId As String, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, ByVal excludedIncludedFields As SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
            Return Fetch(strJournalId, prefetchPathToUse, contextToUse, excludedIncludedFields)
        End Function

        ''' <summary>Overridden by inheriting classes to forward the call to the proper FetchUsingPK() method. </summary>
        ''' <returns>true if at least one entity is returned, false otherwise.</returns>
        Public Overrides Function Refetch() As Boolean
            ' Uses the StrJournalId currently held, without prefetch path, context or field list.
            Return Fetch(StrJournalId, Nothing, Nothing, Nothing)
        End Function


#End Region


#Region "Custom Entity Transaction Methods"


        ''' <summary> Tests the current value of a field for NULL. Will return false if the field isn't mapped onto a DB field.</summary>
        ''' <returns>true if the current value is Null, false otherwise</returns>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As JournalFieldIndex) As Boolean
            Return Fields(CInt(fieldIndex)).IsNull
        End Function


        ''' <summary> Tests the current value of a field for NULL. Will return false if the field isn't mapped onto a DB field.</summary>
        ''' <returns>true if the current value is Null, false otherwise</returns>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As JournalFieldIndex) As Boolean
            Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
        End Function

        ''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
        ''' <returns>A list of all the EntityRelation objects the type of this instance has. Hierarchy relations are excluded.</returns>
        Public Overrides Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            Return New LORLETO.MelvoLor.DAL.RelationClasses.JournalRelations().GetAllRelations()
        End Function

        ''' <summary> Retrieves all related entities of type 'JournalDetailEntity' using a relation of type '1:n'.</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded JournalDetail collection, and will refetch the collection from the persistent storage.</param>
        ''' <returns>Collection with the related entities.</returns>
        Public Function GetMultiJournalDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.JournalDetailCollection
            ' Passes the factory the collection already uses, so the factory is left unchanged.
            Return GetMultiJournalDetail(forceFetch, _journalDetail.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary> Retrieves in a single call, the objects which are related to the passed in object by means of the passed in RelationContainer, which is in essence a filter
        ''' on a relation. It also allows passing in PrefetchPath object to prefetch networks of objects related to the objects which will be retrieved in the collection specified.<br/><br/>
        ''' Example 1: Get all Order entities with a filter on Order.Employees that have to be related to the Order entities over OrderEmployee entities.<br/><code>
        ''' Orders.GetMulti(New RelationCollection(OrderEntity.Relations.UsingOrderEmployee("Employees"));
        ''' </code><br/>
        ''' Example 2: Get all Orders of Customer 'test', and also prefetch the Employees related to these Order objects over OrderEmployee entities as specified in<br/><code>
        ''' Orders.GetMulti(New RelationCollection(OrderEntity.Relations.CustomerEntityUsingCustomerID)] Like "testset%"),
        ''' new PrefetchPath(EntityType.OrderEntity, New PrefetchPathElement(OrderEntity.PrefetchPathEmployees)));
        ''' </code>
        ''' The PrefetchPathEmployees on OrderEntity has to be defined in the DataAccessAdapter in the connected generated code section like this:<br/>
        ''' <code>
        ''' ' CODE SECTION FOR DataAccessAdapter.GeneratedCodeConnectedExtensions.vb
        ''' Namespace YourNamespace
        '''    Partial Public Class EntityType
        '''		Public CustomStaticPrefetchPathElements as New Dictionary(of string, IPrefetchPathElement2)()
        '''		static sub new()
        '''			PrefetchPathElement.CustomStaticPrefetchPathElements.Add( "Employees", OrderEntity.PrefetchPathEmployees)
        '''		End Sub
        '''	End Class
        ''' End Namespace
        ''' ' END OF CODE SECTION
        ''' </code>For more information on how Prefetch Paths work and how they can be used to prefetch related entities, see the documentation at: http://www.llblgen.com/documentation/3.1 Final/Using the SDK/Elements/LLBLGen Pro Runtime Framework/D_prefetchPaths.htm
        ''' </summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded JournalDetail collection, and will refetch the collection from the persistent storage.</param>
        ''' <param name="entityFactoryToUse">Entity factory to use. Will be used to produce a new entity instance, if necessary. If it's set to nothing, the default entity factory for the entity instance is used, which results in the same entity class being produced as the current instance.</param>
        ''' <returns>Collection with the related entities.</returns>
        Public Function GetMultiJournalDetail(ByVal forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.JournalDetailCollection
            Return GetMultiJournalDetail(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary> Retrieves in a single call, the objects which are related to the passed in object by means of the passed in RelationContainer, which is in essence a filter
        ''' on a relation. It also allows passing in PrefetchPath object to prefetch networks of objects related to the objects which will be retrieved in the collection specified.<br/><br/>
        ''' Example 1: Get all Order entities with a filter on Order.Employees that have to be related to the Order entities over OrderEmployee entities.<br/><code>
        ''' Orders.GetMulti(New RelationCollection(OrderEntity.Relations.UsingOrderEmployee("Employees"));
        ''' </code><br/>
        ''' Example 2: Get all Orders of Customer 'test', and also prefetch the Employees related to these Order objects over OrderEmployee entities as specified in<br/><code>
        ''' Orders.GetMulti(New RelationCollection(OrderEntity.Relations.CustomerEntityUsingCustomerID)] Like "testset%"),
        ''' new PrefetchPath(EntityType.OrderEntity, New PrefetchPathElement(OrderEntity.PrefetchPathEmployees)));
        ''' </code>
        ''' The PrefetchPathEmployees on OrderEntity has to be defined in the DataAccessAdapter in the connected generated code section like this:<br/>
        ''' <code>
        ''' ' CODE SECTION FOR DataAccessAdapter.GeneratedCodeConnectedExtensions.vb
        ''' Namespace YourNamespace
        '''    Partial Public Class EntityType
        '''		Public CustomStaticPrefetchPathElements as New Dictionary(of string, IPrefetchPathElement2)()
        '''		static sub new()
        '''			PrefetchPathElement.CustomStaticPrefetchPathElements.Add( "Employees", OrderEntity.PrefetchPathEmployees)
        '''		End Sub
        '''	End Class
        ''' End Namespace
        ''' ' END OF CODE SECTION
        ''' </code>For more information on how Prefetch Paths work and how they can be used to prefetch related entities, see the documentation at: http://www.llblgen.com/documentation/3.1 Final/Using the SDK/Elements/LLBLGen Pro Runtime Framework/D_prefetchPaths.htm
        ''' </summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded JournalDetail collection, and will refetch the collection from the persistent storage.</param>
        ''' <param name="Filter">Optional filter criteria (or pass nothing for no filter criteria). Filter will supersede relation based filtering.</param>
        ''' <returns>Collection with the related entities.</returns>
        Public Function GetMultiJournalDetail(ByVal forceFetch As Boolean, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.JournalDetailCollection
            Return GetMultiJournalDetail(forceFetch, _journalDetail.EntityFactoryToUse, Filter)
        End Function

        ''' <summary> Retrieves in a single call, the objects which are related to the passed in object by means of the passed in RelationContainer, which is in essence a filter
        ''' on a relation. It also allows passing in PrefetchPath object to prefetch networks of objects related to the objects which will be retrieved in the collection specified.<br/><br/>
        ''' Example 1: Get all Order entities with a filter on Order.Employees that have to be related to the Order entities over OrderEmployee entities.<br/><code>
        ''' Orders.GetMulti(New RelationCollection(OrderEntity.Relations.UsingOrderEmployee("Employees"));
        ''' </code><br/>
        ''' Example 2: Get all Orders of Customer 'test', and also prefetch the Employees related to these Order objects over OrderEmployee entities as specified in<br/><code>
        ''' Orders.GetMulti(New RelationCollection(OrderEntity.Relations.CustomerEntityUsingCustomerID)] Like "testset%"),
        ''' new PrefetchPath(EntityType.OrderEntity, New PrefetchPathElement(OrderEntity.PrefetchPathEmployees)));
        ''' </code>
        ''' The PrefetchPathEmployees on OrderEntity has to be defined in the DataAccessAdapter in the connected generated code section like this:<br/>
        ''' <code>
        ''' ' CODE SECTION FOR DataAccessAdapter.GeneratedCodeConnectedExtensions.vb
        ''' Namespace YourNamespace
        '''    Partial Public Class EntityType
        '''		Public CustomStaticPrefetchPathElements as New Dictionary(of string, IPrefetchPathElement2)()
        '''		static sub new()
        '''			PrefetchPathElement.CustomStaticPrefetchPathElements.Add( "Employees", OrderEntity.PrefetchPathEmployees)
        '''		End Sub
        '''	End Class
        ''' End Namespace
        ''' ' END OF CODE SECTION
        ''' </code>For more information on how Prefetch Paths work and how they can be used to prefetch related entities, see the documentation at: http://www.llblgen.com/documentation/3.1 Final/Using the SDK/Elements/LLBLGen Pro Runtime Framework/D_prefetchPaths.htm
        ''' </summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded JournalDetail collection, and will refetch the collection from the persistent storage.</param>
        ''' <param name="entityFactoryToUse">Entity factory to use. Will be used to produce a new entity instance, if necessary. If it's set to nothing, the default entity factory for the entity instance is used, which results in the same entity class being produced as the current instance.</param>
        ''' <param name="Filter">Optional filter criteria (or pass nothing for no filter criteria). Filter will supersede relation based filtering.</param>
        ''' <returns>Collection with the related entities.</returns>
        Public Overridable Function GetMultiJournalDetail(ByVal forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.JournalDetailCollection
            ' Not applies to _alreadyFetchedJournalDetail alone. No fetch happens while
            ' serializing, deserializing or in design mode, so the collection is returned as it
            ' is.
            If (Not _alreadyFetchedJournalDetail Or forceFetch Or _alwaysFetchJournalDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                ' Enlisting the collection makes the lazy load read within the journal's open
                ' transaction. Rows that transaction has written but not yet committed are
                ' therefore seen.
                If Me.ParticipatesInTransaction AndAlso Not _journalDetail.ParticipatesInTransaction Then
                    Transaction.Add(_journalDetail)
                End If
                ' With forceFetch False, entities already in the collection are kept and fetched
                ' rows are added, so unsaved additions survive a lazy load. With forceFetch True,
                ' the collection is cleared first and unsaved changes are lost.
                _journalDetail.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _journalDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Passing the journal restricts the fetch to detail rows whose StrJournalId equals
                ' this journal's key.
                _journalDetail.GetMultiManyToOne(Nothing, Me, Filter)
                ' Reset so the suppression does not carry over into later GetMulti calls on the
                ' same collection.
                _journalDetail.SuppressClearInGetMulti = False
                _alreadyFetchedJournalDetail = True
            End If
            Return _journalDetail
        End Function


        ''' <summary>Sets the collection parameters for the collection for 'JournalDetail'. These settings will be taken into account
        ''' when the property JournalDetail is requested or GetMultiJournalDetail is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specifies the order in which the items in the ResultSet are returned.</param>
        Public Overridable Sub SetCollectionParametersJournalDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
            ' The settings stay on the collection and take effect on the next fetch. That fetch
            ' runs only when the collection is not yet loaded, forceFetch is True or
            ' AlwaysFetchJournalDetail is set.
            _journalDetail.SortClauses = sortClauses
            _journalDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


        ''' <summary> Retrieves in a single call, the objects which are related to the passed in object by means of the passed in RelationContainer, which is in essence a filter
        ''' on a relation. It also allows passing in PrefetchPath object to prefetch networks of objects related to the objects which will be retrieved in the collection specified.<br/><br/>
        ''' Example 1: Get all Order entities with a filter on Order.Employees that have to be related to the Order entities over OrderEmployee entities.<br/><code>
        ''' Orders.GetMulti(New RelationCollection(OrderEntity.Relations.UsingOrderEmployee("Employees"));
        ''' </code><br/>
        ''' Example 2: Get all Orders of Customer 'test', and also prefetch the Employees related to these Order objects over OrderEmployee entities as specified in<br/><code>
        ''' Orders.GetMulti(New RelationCollection(OrderEntity.Relations.CustomerEntityUsingCustomerID)] Like "testset%"),
        ''' new PrefetchPath(EntityType.OrderEntity, New PrefetchPathElement(OrderEntity.PrefetchPathEmployees)));
        ''' </code>
        ''' The PrefetchPathEmployees on OrderEntity has to be defined in the DataAccessAdapter in the connected generated code section like this:<br/>
        ''' <code>
        ''' ' CODE SECTION FOR DataAccessAdapter.GeneratedCodeConnectedExtensions.vb
        ''' Namespace YourNamespace
        '''    Partial Public Class EntityType
        '''		Public CustomStaticPrefetchPathElements as New Dictionary(of string, IPrefetchPathElement2)()
        '''		static sub new()
        '''			PrefetchPathElement.CustomStaticPrefetchPathElements.Add( "Employees", OrderEntity.PrefetchPathEmployees)
        '''		End Sub
        '''	End Class
        ''' End Namespace
        ''' ' END OF CODE SECTION
        ''' </code>For more information on how Prefetch Paths work and how they can be used to prefetch related entities, see the documentation at: http://www.llblgen.com/documentation/3.1 Final/Using the SDK/Elements/LLBLGen Pro Runtime Framework/D_prefetchPaths.htm
        ''' </summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded Account collection, and will refetch the collection from the persistent storage.</param>
        ''' <returns>Collection with the related entities.</returns>
        Public Function GetMultiAccountCollectionViaJournalDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
            ' Passes the factory the collection already uses, so the factory is left unchanged.
            Return GetMultiAccountCollectionViaJournalDetail(forceFetch, _accountCollectionViaJournalDetail.EntityFactoryToUse)
        End Function
        ''' <summary> Retrieves in a single call, the objects which are related to the passed in object by means of the passed in RelationContainer, which is in essence a filter
        ''' on a relation. It also allows passing in PrefetchPath object to prefetch networks of objects related to the objects which will be retrieved in the collection specified.<br/><br/>
        ''' Example 1: Get all Order entities with a filter on Order.Employees that have to be related to the Order entities over OrderEmployee entities.<br/><code>
        ''' Orders.GetMulti(New RelationCollection(OrderEntity.Relations.UsingOrderEmployee("Employees"));
        ''' </code><br/>
        ''' Example 2: Get all Orders of Customer 'test', and also prefetch the Employees related to these Order objects over OrderEmployee entities as specified in<br/><code>
        ''' Orders.GetMulti(New RelationCollection(OrderEntity.Relations.CustomerEntityUsingCustomerID)] Like "testset%"),
        ''' new PrefetchPath(EntityType.OrderEntity, New PrefetchPathElement(OrderEntity.PrefetchPathEmployees)));
        ''' </code>
        ''' The PrefetchPathEmployees on OrderEntity has to be defined in the DataAccessAdapter in the connected generated code section like this:<br/>
        ''' <code>
        ''' ' CODE SECTION FOR DataAccessAdapter.GeneratedCodeConnectedExtensions.vb
        ''' Namespace YourNamespace
        '''    Partial Public Class EntityType
        '''		Public CustomStaticPrefetchPathElements as New Dictionary(of string, IPrefetchPathElement2)()
        '''		static sub new()
        '''			PrefetchPathElement.CustomStaticPrefetchPathElements.Add( "Employees", OrderEntity.PrefetchPathEmployees)
        '''		End Sub
        '''	End Class
        ''' End Namespace
        ''' ' END OF CODE SECTION
        ''' </code>For more information on how Prefetch Paths work and how they can be used to prefetch related entities, see the documentation at: http://www.llblgen.com/documentation/3.1 Final/Using the SDK/Elements/LLBLGen Pro Runtime Framework/D_prefetchPaths.htm
        ''' </summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded Account collection, and will refetch the collection from the persistent storage.</param>
        ''' <param name="entityFactoryToUse">Entity factory to use. Will be used to produce a new entity instance, if necessary. If it's set to nothing, the default entity factory for the entity instance is used, which results in the same entity class being produced as the current instance.</param>
        ''' <returns>Collection with the related entities.</returns>
        Public Overridable Function GetMultiAccountCollectionViaJournalDetail(ByVal forceFetch As Boolean, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
            If (Not _alreadyFetchedAccountCollectionViaJournalDetail Or forceFetch Or _alwaysFetchAccountCollectionViaJournalDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _accountCollectionViaJournalDetail.ParticipatesInTransaction Then
                    Transaction.Add(_accountCollectionViaJournalDetail)
                End If
                ' The predicate refers to the journal by the alias "JournalEntity__", the same
                ' alias GetRelationsForField gives the journal side of the join. The two must
                ' change together, or the query names an alias that is absent from the join.
                Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()

                filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate( _
                   JournalFields.StrJournalId, ComparisonOperator.Equal, Me.StrJournalId, "JournalEntity__"))

                _accountCollectionViaJournalDetail.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _accountCollectionViaJournalDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' Accounts are reached by joining Journal to JournalDetail to Account. Only
                ' accounts that appear on at least one detail line of this journal are returned,
                ' and a journal with no lines yields an empty collection.
                _accountCollectionViaJournalDetail.GetMulti(filter, GetRelationsForField("AccountCollectionViaJournalDetail"))
                _accountCollectionViaJournalDetail.SuppressClearInGetMulti = False
                _alreadyFetchedAccountCollectionViaJournalDetail = True
            End If
            Return _accountCollectionViaJournalDetail
        End Function


        ''' <summary>Sets the collection parameters for the collection for 'AccountCollectionViaJournalDetail'. These settings will be taken into account
        ''' when the property AccountCollectionViaJournalDetail is requested or GetMultiAccountCollectionViaJournalDetail is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specifies the order in which the items in the ResultSet are returned.</param>
        Public Overridable Sub SetCollectionParametersAccountCollectionViaJournalDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
            ' The settings stay on the collection and take effect on the next fetch. That fetch
            ' runs only when the collection is not yet loaded, forceFetch is True or
            ' AlwaysFetchAccountCollectionViaJournalDetail is set.
            _accountCollectionViaJournalDetail.SortClauses = sortClauses
            _accountCollectionViaJournalDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


        ''' <summary> Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'many-to-one'. If the EntityReference field on this entity
        ''' is already set, the entity is fetched using that property. If it's not set, the related entity is retrieved using a predicate containing the foreign keys
        ''' in this entity with the primary keys in the Currency entity.
        ''' <br/>If the related entity has to be fetched using a fetch action of a derived entity, use GetSingleCurrency(forceFetch, entityFactoryToUse) and pass the specific
        ''' entity factory for the entity to retrieve. For example, if a property 'Customer' of type 'PersonEntity' is to be fetched, but the mapping in the 
        ''' database is on table 'Person', with related tables 'Employee' and 'Customer' through an Inheritance relation, a specialized predicate is necessary to fetch
        ''' the actual entity. Therefore a FetchXX method was generated on the specific FetchPersistence classes for Employee and Customer which should be used 
        ''' to retrieve the related entity. To pass these methods as delegates, a new costum entity factory has to be passed to this GetSingle method which 
        ''' case knows how to produce the proper specific entity. If the instance already contains a related entity, that entity instance is returned regardless
        ''' of the Entity Factory used.
        ''' </summary>
        ''' <returns>Fetched entity of type CurrencyEntity or a new entity of that type if the instance is new or no related entity was found and CurrencyReturnsNewIfNotFound is true.</returns>
        Public Overridable Function GetSingleCurrency() As CurrencyEntity
            Return GetSingleCurrency(False)
        End Function

        ''' <summary> Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'many-to-one'. If the EntityReference field on this entity
        ''' is already set, the entity is fetched using that property. If it's not set, the related entity is retrieved using a predicate containing the foreign keys
        ''' in this entity with the primary keys in the Currency entity.
        ''' <br/>If the related entity has to be fetched using a fetch action of a derived entity, use GetSingleCurrency(forceFetch, entityFactoryToUse) and pass the specific
        ''' entity factory for the entity to retrieve. For example, if a property 'Customer' of type 'PersonEntity' is to be fetched, but the mapping in the 
        ''' database is on table 'Person', with related tables 'Employee' and 'Customer' through an Inheritance relation, a specialized predicate is necessary to fetch
        ''' the actual entity. Therefore a FetchXX method was generated on the specific FetchPersistence classes for Employee and Customer which should be used 
        ''' to retrieve the related entity. To pass these methods as delegates, a new costum entity factory has to be passed to this GetSingle method which 
        ''' case knows how to produce the proper specific entity. If the instance already contains a related entity, that entity instance is returned regardless
        ''' of the Entity Factory used.
        ''' </summary>
        ''' <param name="forceFetch">if true, the entity is refetched from the persistent storage, even if it is already available</param>
        ''' <returns>the currently available related entity if found, or a fetched entity of type CurrencyEntity or a new entity of that type if the instance is new or no related entity was found and CurrencyReturnsNewIfNotFound is true.</returns>
        Public Overridable Function GetSingleCurrency(forceFetch As Boolean) As CurrencyEntity
            ' Not applies to _alreadyFetchedCurrency alone. The lookup is suppressed while
            ' serializing, deserializing or in design mode, so reading Currency then returns only
            ' what is already held and never touches the database.
            If (Not _alreadyFetchedCurrency Or forceFetch Or _alwaysFetchCurrency) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                Dim newLazyLoadedEntity As Boolean
                Dim lazyLoadedEntity As CurrencyEntity = Nothing
                ' When this is False, FetchUsingPK below is skipped and newLazyLoadedEntity stays
                ' False, so no database round trip happens.
                Dim isCurrentEntireRelationEntitySpecific As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId)

                ' A new instance is created before the lookup. It becomes the related entity only
                ' if the row is found or CurrencyReturnsNewIfNotFound is set.
                lazyLoadedEntity = New CurrencyEntity()
                ' Enlisting lets the lookup run inside the journal's transaction. The instance is
                ' taken out again further down when nothing was loaded into it.
                If Me.ParticipatesInTransaction Then
                    Transaction.Add(lazyLoadedEntity)
                End If
                newLazyLoadedEntity = False
                If isCurrentEntireRelationEntitySpecific Then
                    newLazyLoadedEntity = lazyLoadedEntity.FetchUsingPK(Me.StrCurrencyId)
                End If

                If newLazyLoadedEntity Then
                    If Not Me.ActiveContext Is Nothing Then
                        ' With an active context, the journal receives the instance that the
                        ' context already holds for this currency. Two journals in one context
                        ' with the same StrCurrencyId then share one CurrencyEntity.
                        lazyLoadedEntity = CType(Me.ActiveContext.Get(lazyLoadedEntity), CurrencyEntity)
                    End If
                    ' This goes through the Currency setter rather than writing _currency, so both
                    ' sides of the relation are updated. The setter itself never writes _currency.
                    Currency = lazyLoadedEntity
                ElseIf Me.CurrencyReturnsNewIfNotFound Then
                    ' If the relation check was False, no query ran. In that case the blank entity
                    ' is assigned only when no currency is held, so a currency already held in
                    ' memory is kept. If the query ran and found nothing, the blank entity
                    ' replaces whatever was held.
                    If isCurrentEntireRelationEntitySpecific OrElse _
                        (Not isCurrentEntireRelationEntitySpecific AndAlso _currency Is Nothing) Then
                        Currency = lazyLoadedEntity
                    End If
                Else
                    ' With CurrencyReturnsNewIfNotFound off, a failed lookup drops any currency
                    ' held, and Currency then returns Nothing.
                    Currency = Nothing
                End If
                ' The flag follows the lookup result, not whether Currency was assigned. When no
                ' row is found, the flag stays False even if a blank CurrencyEntity was handed
                ' out, so the next read of Currency queries the database again.
                _alreadyFetchedCurrency = newLazyLoadedEntity
                ' A found entity stays enlisted in the transaction. Only an instance that was not
                ' loaded is removed.
                If Me.ParticipatesInTransaction AndAlso Not newLazyLoadedEntity Then
                    Transaction.Remove(lazyLoadedEntity)
                End If
            End If
            Return _currency
        End Function


        ''' <summary>Adds the internals to the active context. </summary>
        Protected Overrides Sub AddInternalsToContext()
            _journalDetail.ActiveContext = Me.ActiveContext
            _accountCollectionViaJournalDetail.ActiveContext = Me.ActiveContext
            ' Currency may be Nothing; both collections always exist after initialization.
            If Not _currency Is Nothing Then
                _currency.ActiveContext = Me.ActiveContext
            End If
        End Sub


#End Region


        ''' <summary>Inserts the entity into the persistent storage.</summary>
        Protected Overrides Function InsertEntity() As Boolean

            ' The cast assumes CreateDAOInstance returns a JournalDAO. An override returning
            ' another type makes it throw InvalidCastException.
            Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.JournalDAO = CType(CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.JournalDAO)

            Return dao.AddNew(Fields, Transaction)
        End Function

        ''' <summary>Updates the entity into the persistent storage.</summary>
        Protected Overrides Function UpdateEntity() As Boolean

            Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.JournalDAO = CType(CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.JournalDAO)

            Return dao.UpdateExisting(Fields, Transaction)

        End Function

        ''' <summary>Updates the entity in the persistent storage</summary>
        Protected Overrides Function UpdateEntity(ByVal updateRestriction As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Boolean
            Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.JournalDAO = CType(CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.JournalDAO)
            Return dao.UpdateExisting(Fields, Transaction, updateRestriction)
        End Function

        ''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
        ''' <param name="validatorToUse">Validator object to use.</param>
        Protected Overridable Sub InitClassEmpty(validatorToUse As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            ' No database access: the entity starts as new with fresh fields and empty
            ' collections.
            OnInitializing()
            Fields = CreateFields()
            IsNew = True
            Validator = validatorToUse
            InitClassMembers()

            OnInitialized()
        End Sub

        ''' <summary> Creates the Fields for this class. </summary>
        ''' <returns>IEntityFields object</returns>
        Protected Overridable Function CreateFields() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields
            Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.JournalEntity)
        End Function

        ''' <summary> Creates a new Transaction object.</summary>
        ''' <param name="levelOfIsolation">The level of isolation.</param>
        ''' <param name="name">The name.</param>
        ''' <returns>A new Transaction instance.</returns>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
            Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
        End Function

        ''' <summary> Initializes the memberVariable which can be used to store type defaults needed by the change history code.</summary>
        ''' <returns>A newly initialized ITypeDefaultValue instance</returns>
        Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
            Return New TypeDefaultValue()
        End Function

        ''' <summary> Gets all related data objects.</summary>
        ''' <returns></returns>
        Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
            Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
            ' Currency may be Nothing; both collections always exist after initialization.
            toReturn.Add("Currency", _currency)
            toReturn.Add("JournalDetail", _journalDetail)
            toReturn.Add("AccountCollectionViaJournalDetail", _accountCollectionViaJournalDetail)
            Return toReturn
        End Function


        ''' <summary>Initializes the class members</summary>
        ''' <param name="strJournalId">PK value for Journal which data should be fetched into this Journal object</param>
        ''' <param name="validator">The Validator object for this JournalEntity</param>
        ''' <param name="prefetchPathToUse">The (graph) of elements to prefetch, using nested PrefetchPathElements.</param>
        Protected Overridable Sub InitClassFetch(ByVal strJournalId As String, validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            OnInitializing()
            Me.Validator = validator
            ' Members are created before the fetch so that a prefetch path has collections to
            ' fill.
            InitClassMembers()
            Fields = CreateFields()
            Dim converged As Boolean = Fetch(strJournalId, prefetchPathToUse, Nothing, Nothing)
            ' A key with no row leaves a new entity that already carries that key. For example,
            ' New JournalEntity("J1") with no matching row gives IsNew True and StrJournalId "J1".
            IsNew = (converged = False)

            OnInitialized()
        End Sub
        ''' <summary> Initializes the member collections</summary>
        Private Sub InitClassMembers()
            ' Only the detail collection is tied to this journal, under the name "Journal"; the
            ' account collection gets no containing entity.
            _journalDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.JournalDetailCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.JournalDetailEntityFactory())
            _journalDetail.SetContainingEntityInfo(Me, "Journal")

            _alwaysFetchJournalDetail = False
            _alreadyFetchedJournalDetail = False
            _accountCollectionViaJournalDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountEntityFactory())
            _alwaysFetchAccountCollectionViaJournalDetail = False
            _alreadyFetchedAccountCollectionViaJournalDetail = False
            _currency = Nothing
            ' Defaults to True, so Currency returns a blank CurrencyEntity instead of Nothing when
            ' no currency is found.
            _currencyReturnsNewIfNotFound = True
            _alwaysFetchCurrency = False
            _alreadyFetchedCurrency = False

            ' Runs after the member defaults above, so anything it sets is not overwritten by
            ' them.
            PerformDependencyInjection()

            OnInitClassMembersComplete()
        End Sub

#Region "Custom Property Hashtable Setup"
        ''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            ' Creates one empty dictionary per mapped field, keyed by property name; the entity
            ' itself gets an empty dictionary too. The names must stay in step with the
            ' properties.
            _customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

            Dim fieldHashtable As Dictionary(Of String, String) = Nothing
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("CntId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrJournalId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DtmDate", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DecExchangeRate", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrReference", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("IntMaxLineNoDetail", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DtmPostedDate", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrGeneralLedgerId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("BlnVoid", fieldHashtable)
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

#Region "Entity Relation Specific Code"
        ''' <summary>Removes the sync logic for member _currency</summary>
        Private Sub DesetupSyncCurrency(signalRelatedEntity As Boolean, resetFKFields As Boolean)
            ' The array lists the FK fields reset when resetFKFields is True; here that is only
            ' StrCurrencyId.
            MyBase.PerformDesetupSyncRelatedEntity(_currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "Journal", resetFKFields, New Integer() {CInt(JournalFieldIndex.StrCurrencyId)})
            ' Cleared only after the base call, so that call still sees the old instance.
            _currency = Nothing
        End Sub

        ''' <summary>setups the sync logic for member _currency</summary>
        Private Sub SetupSyncCurrency(relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
            ' Assigning the instance already held is a no-op, so the FK field is not reset and
            ' rewritten.
            If _currency IsNot relatedEntity Then
                ' The old currency is detached first, signalled and with StrCurrencyId reset,
                ' before the new one is stored and wired.
                DesetupSyncCurrency(True, True)
                _currency = CType(relatedEntity, CurrencyEntity)
                ' _alreadyFetchedCurrency is passed as it stands. SetRelatedEntityProperty sets it
                ' True beforehand, so a prefetched currency is recorded as loaded.
                MyBase.PerformSetupSyncRelatedEntity(_currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, _alreadyFetchedCurrency, New String() {})
            End If
        End Sub

        ''' <summary>Handles property changed events of related entities and controls what has to happen, e.g. fk fields updated</summary>
        ''' <param name="sender">sender of the event</param>
        ''' <param name="e">property changed event arguments</param>
        Private Sub OnCurrencyPropertyChanged(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
            Select Case e.PropertyName
                Case Else
                    'no action required for not mapped fields (not relevant for change tracking).
            End Select
        End Sub


#End Region



        ''' <summary>Fetches the entity from the persistent storage. Fetch will verify whether this object is Dirty. If so, it will throw an ORMObjectIsDirtyException.</summary>
        ''' <param name="strJournalId">PK value for Journal which data should be fetched into this Journal object</param>
        ''' <param name="prefetchPathToUse">The (graph) of elements to prefetch, using nested PrefetchPathElements.</param>
        ''' <param name="contextToUse">Context instance. Will be used as the context to fetch related entity instances in and is forwarded to other DAO calls. If no context is specified, a local context is temporarily created.</param>
        ''' <returns>true if the entity was found and fetched, false otherwise.</returns>
        Private Function Fetch(strJournalId As String, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, ByVal excludedIncludedFields As SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
            Try
                OnFetch()
                Dim dao As IDao = CreateDAOInstance()
                ' The key is written with ForcedCurrentValueWrite so the entity is not marked
                ' dirty, since this fetch rejects dirty entities with ORMObjectIsDirtyException.
                Fields(CInt(JournalFieldIndex.StrJournalId)).ForcedCurrentValueWrite(strJournalId)

                dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
                ' A missing row leaves the state other than Fetched, so this returns False rather
                ' than throwing.
                Return (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
            Finally
                ' OnFetchComplete runs even when the DAO call throws.
                OnFetchComplete()
            End Try
        End Function


        ''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object for this Entity class.</summary>
        Protected Overrides Function CreateDAOInstance() As IDao
            Return DAOFactory.CreateJournalDAO()
        End Function

        ''' <summary>Creates a new typed entity factory.</summary>
        Protected Overrides Function CreateEntityFactory() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory
            Return New JournalEntityFactory()
        End Function

#Region "Class Property Declarations"
        ''' <summary>Gets an instance of the RelationCollection to access the available relations this entity has with other entities.</summary>
        Public Shared ReadOnly Property Relations As LORLETO.MelvoLor.DAL.RelationClasses.JournalRelations
            Get
                ' A new JournalRelations is created on every access.
                Return New LORLETO.MelvoLor.DAL.RelationClasses.JournalRelations()
            End Get
        End Property

        ''' <summary> The custom properties for this entity type.</summary>
        Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
            Get
                Return _customProperties
            End Get
        End Property

#Region "Related Entity PrefetchPaths"

        ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'JournalDetail' for this entity. Add the object returned by this property to an existing PrefetchPath instance.</summary>
        Public Shared ReadOnly Property PrefetchPathJournalDetail As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' Index 0 relies on GetRelationsForField("JournalDetail") returning exactly one
                ' relation. If that case name changes, the collection is empty and this throws.
                Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement( _
                        New LORLETO.MelvoLor.DAL.CollectionClasses.JournalDetailCollection(), _
                        CType(GetRelationsForField("JournalDetail")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), _
                        CType(EntityType.JournalEntity, Integer), _
                        CType(EntityType.JournalDetailEntity, Integer), _
                        0, Nothing, Nothing, Nothing, "JournalDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property
        ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Account' for this entity. Add the object returned by this property to an existing PrefetchPath instance.</summary>
        Public Shared ReadOnly Property PrefetchPathAccountCollectionViaJournalDetail As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' The detail relation takes the alias "JournalDetail_", matching the relations
                ' from GetRelationsForField("AccountCollectionViaJournalDetail") that are passed
                ' below, so the prefetch joins through one detail alias.
                Dim relation As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation = Relations.JournalDetailEntityUsingStrJournalId
                relation.SetAliases(String.Empty, "JournalDetail_")
                Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement( _
                        New LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection(), _
                        relation, _
                        CType(EntityType.JournalEntity, Integer), _
                        CType(EntityType.AccountEntity, Integer), _
                        0, Nothing, Nothing, GetRelationsForField("AccountCollectionViaJournalDetail"), "AccountCollectionViaJournalDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property
        ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Currency' for this entity. Add the object returned by this property to an existing PrefetchPath instance.</summary>
        Public Shared ReadOnly Property PrefetchPathCurrency As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
            Get
                ' Index 0 relies on GetRelationsForField("Currency") returning exactly one
                ' relation. If that case name changes, the collection is empty and this throws.
                Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement( _
                        New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), _
                        CType(GetRelationsForField("Currency")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), _
                        CType(EntityType.JournalEntity, Integer), _
                        CType(EntityType.CurrencyEntity, Integer), _
                        0, Nothing, Nothing, Nothing, "Currency", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
            End Get
        End Property

#End Region
#End Region

#Region "MemberNames"
        ''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
        Public NotInheritable Class MemberNames
            ''' <summary>
            ''' These strings must match the names used in GetRelationsForField,
            ''' SetRelatedEntityProperty and the prefetch paths.
            ''' </summary>
            Public Shared ReadOnly Currency As String = "Currency"
            Public Shared ReadOnly JournalDetail As String = "JournalDetail"
            Public Shared ReadOnly AccountCollectionViaJournalDetail As String = "AccountCollectionViaJournalDetail"

            Private Sub New()
            End Sub
        End Class
#End Region

    End Class
End Namespace
