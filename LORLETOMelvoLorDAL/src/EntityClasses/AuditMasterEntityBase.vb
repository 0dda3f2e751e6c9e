Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    ''' <summary>
    ''' Base class for the AuditMasterEntity class.
    ''' </summary>
    <System.Serializable()> _
    Public MustInherit Class AuditMasterEntityBase
        Inherits CommonEntityBase

#Region "Class Member Declarations"
        Private WithEvents _auditDetail As AuditDetailCollection
        Private _alwaysFetchAuditDetail, _alreadyFetchedAuditDetail As Boolean
        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region


        ''' <summary> Static CTor.</summary>
        Shared Sub New()
            ' The shared constructor runs once per AppDomain, before any instance or shared member
            ' is used, so both dictionaries are never Nothing.
            SetupCustomPropertyHashtables()
        End Sub
        

        ''' <summary> CTor</summary>
        Public Sub New()

            ' This creates a new, unsaved entity with no custom validator. Saving it performs an
            ' insert.
            InitClassEmpty(Nothing)
        End Sub


        ''' <summary> CTor</summary>
        ''' <param name="trxId"></param>
        Public Sub New(ByVal trxId As Integer)

            ' This constructor queries the database immediately. If the row is missing, the
            ' instance stays new and empty instead of throwing.
            InitClassFetch(trxId, Nothing, Nothing)
        End Sub


        ''' <summary> CTor</summary>
        ''' <param name="trxId"></param>
        ''' <param name="prefetchPathToUse">Prefetch path to use</param>
        Public Sub New(ByVal trxId As Integer, ByVal prefetchPathToUse As IPrefetchPath)

            InitClassFetch(trxId, Nothing, prefetchPathToUse)
        End Sub


        ''' <summary> CTor</summary>
        ''' <param name="trxId"></param>
        ''' <param name="validator">The custom validator object for this AuditMasterEntity</param>
        Public Sub New(ByVal trxId As Integer, ByVal validator As IValidator)

            InitClassFetch(trxId, validator, Nothing)
        End Sub


        ''' <summary> Protected CTOR for deserialization</summary>
        ''' <param name="info"></param>
        ''' <param name="context"></param>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)

            ' These fields are marked 'NonSerialized', so we have to do this ourself
            _auditDetail = CType(info.GetValue("_auditDetail", GetType(AuditDetailCollection)), AuditDetailCollection)
            _alwaysFetchAuditDetail = info.GetBoolean("_alwaysFetchAuditDetail")
            _alreadyFetchedAuditDetail = info.GetBoolean("_alreadyFetchedAuditDetail")

            ' This runs after the members are restored, so the fixup sees the deserialized detail
            ' collection.
            FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
        End Sub


        ''' <summary>Performs the desync setup when a FK field is changed. PK fields are removed from the Relation Mapping. Furthermore, the entity is removed from the focused internal cache in the related data cache of the datasource used.</summary>
        ''' <param name="fieldIndex">The fieldindex of the FK field which value has changed.</param>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            Dim fieldsToProcess As AuditMasterFieldIndex = CType(fieldIndex, AuditMasterFieldIndex)
            MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
        End Sub


        ''' <summary> Obtains the inheritance info provider singleton instance and returns that </summary>
        ''' <returns>The inheritance info provider singleton</returns>
        Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider

            Return InheritanceInfoProviderSingleton.GetInstance()
        End Function


        ''' <summary>
        ''' Sets the fetched state of the related collection after the entity has been read from XML.
        ''' </summary>
        Protected Overrides Sub PostReadXmlFixups()
            ' After reading XML, the collection counts as fetched only if it holds at least one
            ' line. With zero lines the flag stays False, and the next access to AuditDetail
            ' queries the database.
            _alreadyFetchedAuditDetail = (Me._auditDetail.Count > 0)
        End Sub


        ''' <summary>
        ''' Returns the IRelation objects which are related to the fieldname specified by fieldName. Used by field interception logic. 
        ''' </summary>
        ''' <param name="fieldName"></param>
        ''' <returns></returns>
        Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection

            Return AuditMasterEntityBase.GetRelationsForField(fieldName)
        End Function


        ''' <summary> Returns the IRelation objects which are related to the fieldname specified by fieldName. Used by field interception logic. </summary>
        ''' <param name="fieldName"></param>
        ''' <returns></returns>
        Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection

            Dim toReturn As RelationCollection = New RelationCollection()
            ' Only "AuditDetail" has a relation. Any other name, including a misspelled one,
            ' returns an empty collection rather than failing.
            Select Case fieldName
                Case "AuditDetail"
                    toReturn.Add(Relations.AuditDetailEntityUsingTrxId)
                Case Else
            End Select
            Return toReturn
        End Function


        ''' <summary>
        ''' Requests the entity to fill the passed info object clear with data from the instance which is needed by the .NET serializer
        ''' </summary>
        ''' <param name="info">The SerializationInfo instance to fill with data</param>
        ''' <param name="context">The target stream.</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' These elements are marked as NonSerialized, so we have to persist these relations ourselves
            ' If we have an entity to write out, that may have been unpersisted (new, in other words), so we must
            ' make sure the pointer to it is correct. If the Entity was deleted, the pointer will be maintained so to
            ' prevent a really needed delete to succeed.

            Dim auditMasterToWrite As IEntity = Nothing
            Dim auditMasterToWrite2 As IEntityCollection = Nothing

            ' When the entity is marked for deletion, Nothing is written in place of the detail
            ' collection. Deserializing such an entity then leaves _auditDetail as Nothing.
            If Not MarkedForDeletion Then
                auditMasterToWrite2 = Me._auditDetail

            End If
            ' Always write out the related entities that may have been fetched
            ' These collections will be empty when they have not yet been fetched or their fetched state
            ' was cleared by a call to RemoveFromDatabase or RemoveFromDatabaseAndDispose. If RemoveFrom.. was called
            ' than the flag to indicate to the framework that it has to persist the related entity again will be set. This is 
            ' why we can write out these collections on serialization.
            info.AddValue("_auditDetail", auditMasterToWrite2)

            info.AddValue("_alwaysFetchAuditDetail", _alwaysFetchAuditDetail)
            info.AddValue("_alreadyFetchedAuditDetail", _alreadyFetchedAuditDetail)

            MyBase.GetObjectData(info, context)
        End Sub


        ''' <summary>
        ''' Sets the related entity property to the entity specified. Used by prefetch path logic.
        ''' </summary>
        ''' <param name="propertyName"></param>
        ''' <param name="entity"></param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)

            Select Case propertyName
                Case "AuditDetail"
                    ' The flag is set before adding through the AuditDetail property. That
                    ' property calls GetMultiAuditDetail(False), so with the flag still False each
                    ' prefetched row would start a lazy load. The flag is also set when entity is
                    ' Nothing, so a prefetch that found no detail rows is not repeated lazily.
                    _alreadyFetchedAuditDetail = True
                    If Not entity Is Nothing Then
                        Me.AuditDetail.Add(CType(entity, AuditDetailEntity))
                    End If
                Case Else
            End Select
        End Sub


        ''' <summary> Sets the related entity property to the entity specified. DOES NOT insert itself in that entity's collection </summary>
        ''' <param name="fieldName"></param>
        ''' <param name="relatedEntity"></param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)

            Select Case fieldName
                Case "AuditDetail"
                    ' This adds straight to the field rather than through the AuditDetail
                    ' property, so no lazy load is triggered while the framework links entities.
                    _auditDetail.Add(CType(relatedEntity, AuditDetailEntity))
                Case Else
            End Select
        End Sub


        ''' <summary> Unsets the related entity property referenced by Fieldname, if it's set. If there isn't a property set, the method returns without any action. </summary>
        ''' <param name="relatedEntity"></param>
        ''' <param name="fieldName"></param>
        ''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone related entities.</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)

            Select Case fieldName
                Case "AuditDetail"
                    ' The base routine removes the entity from the collection.
                    ' signalRelatedEntityManyToOne decides whether the detail entity is told about
                    ' it as well.
                    MyBase.PerformRelatedEntityRemoval(_auditDetail, relatedEntity, signalRelatedEntityManyToOne)
                Case Else
            End Select
        End Sub


        ''' <summary> Gets a collection of all related entities through any of their relations to this entity</summary>
        ''' <returns>List with all related entities</returns>
        Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)

            ' This entity has no many-to-one or one-to-one relations, so there is nothing to save
            ' before it. Its detail lines come through GetMemberEntityCollections instead.
            Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
            Return toReturn
        End Function


        ''' <summary> Gets a collection of all related entities which would not be saved properly if they are part of a set of graphs that form a closed circle</summary>
        ''' <returns>List with all dependent related entities</returns>
        Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)

            ' It is empty for the same reason: no related entity here has to be saved ahead of
            ' this one in a circular graph.
            Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
            Return toReturn
        End Function


        ''' <summary>Gets a collection of all EntityCollections that have a direct m:1 relation to this entity</summary>
        ''' <returns>List with related member entity collections</returns>
        Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)

            Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
            ' The detail collection is listed so the framework can reach the detail lines, for
            ' example when saving recursively.
            toReturn.Add(_auditDetail)
            Return toReturn
        End Function
        

        ''' <summary> Retrieves from the persistent storage the Entity fields, using the fields which make up the PK using the 
        ''' fieldvalues of the passed in entity.</summary>
        ''' <returns>true if successful, false otherwise. If the fetch succeeded but the entity wasn't found in the persistent 
        ''' storage, the method will return false.</returns>
        ''' <param name="trxId"></param>
        Public Overloads Function FetchUsingPK(ByVal trxId As Integer) As Boolean

            Return FetchUsingPK(trxId, Nothing, Nothing, Nothing)
        End Function


        ''' <summary> Retrieves from the persistent storage the Entity fields, using the fields which make up the PK using the 
        ''' fieldvalues of the passed in entity. No relations are followed for this fetch and only the sub-entities of the type
        ''' specified will be retrieved.</summary>
        ''' <returns>true if successful, false otherwise. If the fetch succeeded but the entity wasn't found in the persistent 
        ''' storage, the ActualFields will be set to the new value but the method will still return true, so to detect if the 
        ''' entity was actually found in the persistent storage, check the value returned by the property EntityFound</returns>
        ''' <param name="trxId"></param><param name="prefetchPathToUse">Optional prefetch path to use during fetch.</param>
        Public Overloads Function FetchUsingPK(ByVal trxId As Integer, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

            Return FetchUsingPK(trxId, prefetchPathToUse, Nothing, Nothing)
        End Function


        ''' <summary> Retrieves from the persistent storage the Entity fields, using the fields which make up the PK using the 
        ''' fieldvalues of the passed in entity. No relations are followed for this fetch and only the sub-entities of the type
        ''' specified will be retrieved.</summary>
        ''' <returns>true if successful, false otherwise. If the fetch succeeded but the entity wasn't found in the persistent 
        ''' storage, the ActualFields will be set to the new value but the method will still return true, so to detect if the 
        ''' entity was actually found in the persistent storage, check the value returned by the property EntityFound</returns>
        ''' <param name="trxId"></param><param name="prefetchPathToUse">Optional prefetch path to use during fetch.</param>
        ''' <param name="contextToUse">Context instance which can be used inside the entity as a unit of work / context. Entities will behave differently
        ''' when this parameter is left to Nothing.</param>
        Public Overloads Function FetchUsingPK(ByVal trxId As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean

            Return Fetch(trxId, prefetchPathToUse, contextToUse, Nothing)
        End Function


        ''' <summary> Retrieves from the persistent storage the Entity fields, using the fields which make up the PK using the 
        ''' fieldvalues of the passed in entity. No relations are followed for this fetch and only the sub-entities of the type
        ''' specified will be retrieved.</summary>
        ''' <returns>true if successful, false otherwise. If the fetch succeeded but the entity wasn't found in the persistent 
        ''' storage, the ActualFields will be set to the new value but the method will still return true, so to detect if the 
        ''' entity was actually found in the persistent storage, check the value returned by the property EntityFound</returns>
        ''' <param name="trxId"></param><param name="prefetchPathToUse">Optional prefetch path to use during fetch.</param>
        ''' <param name="contextToUse">Context instance which can be used inside the entity as a unit of work / context. Entities will behave differently
        ''' when this parameter is left to Nothing.</param>
        ''' <param name="excludedIncludedFields">Optional list of IncludeFieldsList or ExcludeIncludeFieldsList instances which control which fields 
        ''' to fetch.</param>
        Public Overloads Function FetchUsingPK(ByVal trxId As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean

            Return Fetch(trxId, prefetchPathToUse, contextToUse, excludedIncludedFields)
        End Function


        ''' <summary>
        ''' Retrieves in this entity instance the corresponding fields based on the current value of the PK in the datasource.
        ''' The PK should be set before the call to this method. 
        ''' </summary>
        ''' <remarks>When the entity already is loaded and its fields have been modified by the user in-memory, calling this method
        ''' will throw away the modifications for the fields loaded by this call. With traditional O/R mappers, this method 
        ''' is coined "Refresh".
        ''' <br/><b>Caveat:</b> If the entity has been deleted from the datasource and the entity was NEW BEFORE a save/fetch action, the 
        ''' entity will be marked as DELETED. If the entity was NEW and a fetch / refresh was issued with a PK which didn't exist in the
        ''' datasource, the entity will remain NEW, even after the fetch!</remarks>
        ''' <returns>true if fetch was succesful, false otherwise</returns>
        Public Overrides Function Refetch() As Boolean

            ' Only the current TrxId is reused. No prefetch path or context is passed, so the
            ' detail lines are not reloaded by this call.
            Return Fetch(Me.TrxId, Nothing, Nothing, Nothing)
        End Function


        ''' <summary> Test whether the original value of the specified field is null. </summary>
        ''' <returns>true if the field's original value is null, false otherwise</returns>
        Public Overloads Function TestOriginalFieldValueForNull(ByVal fieldIndex As AuditMasterFieldIndex) As Boolean

            ' This checks the value as last read from the database, not any value set in memory
            ' since then.
            Return MyBase.Fields(CInt(fieldIndex)).IsNull
        End Function


        ''' <summary> Test whether the specified field contains null or DBNull.Value. </summary>
        ''' <returns>true if field is null or DBNull.Value, false otherwise</returns>
        ''' <remarks>In case the original value of this field is desired, instead of the current value, use TestOriginalFieldValueForNull</remarks>
        Public Overloads Function TestCurrentFieldValueForNull(ByVal fieldIndex As AuditMasterFieldIndex) As Boolean

            Return MyBase.CheckIfCurrentFieldValueIsNull(fieldIndex)
        End Function


        ''' <summary> Returns all the relations the entity has, which occur more than once in the entity's child's child's relations.</summary>
        ''' <remarks> this method is mainly used by the entity save routine in pk violation detection.</remarks>
        ''' <returns>List of IEntityRelation implementations known inside the current entity.</returns>
        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)

            Return New AuditMasterRelations().GetAllRelations()
        End Function


        ''' <summary>Retrieves in a safe way the related entity, lazy loaded, with the foreign key field specified with the Id / PK value specified
        ''' It will check if a related entity of type / subtype AuditDetailEntity is already present in the Entity's memory, if such an entity is not found in the datasource, this method will
        ''' return false. The related entity will be set in a safe way into this entity, which will result in it being kept in memory after saves.</summary>
        ''' <param name="forceFetch">When set to true it will always go to the database even if it was previously fetched.</param>
        ''' <returns>a collection of type LORLETO.MelvoLor.DAL.CollectionClasses.AuditDetailCollection containing the related AuditDetailEntity objects, or an empty collection. When nothing causes an exception.</returns>
        Public Function GetMultiAuditDetail(ByVal forceFetch As Boolean) As AuditDetailCollection

            ' Passing the collection's own factory keeps the factory unchanged for this call.
            Return GetMultiAuditDetail(forceFetch, _auditDetail.EntityFactoryToUse, Nothing)
        End Function


        ''' <summary>Retrieves in a safe way the related entity, lazy loaded, with the foreign key field specified with the Id / PK value specified
        ''' It will check if a related entity of type / subtype AuditDetailEntity is already present in the Entity's memory, if such an entity is not found in the datasource, this method will
        ''' return false. The related entity will be set in a safe way into this entity, which will result in it being kept in memory after saves.</summary>
        ''' <param name="forceFetch">When set to true it will always go to the database even if it was previously fetched.</param>
        ''' <param name="entityFactoryToUse">Entity factory to use, for construction of the related entities.</param>
        ''' <returns>a collection of type LORLETO.MelvoLor.DAL.CollectionClasses.AuditDetailCollection containing the related AuditDetailEntity objects, or an empty collection. When nothing causes an exception.</returns>
        Public Function GetMultiAuditDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AuditDetailCollection

            Return GetMultiAuditDetail(forceFetch, entityFactoryToUse, Nothing)
        End Function


        ''' <summary>Retrieves in a safe way the related entity, lazy loaded, with the foreign key field specified with the Id / PK value specified
        ''' It will check if a related entity of type / subtype AuditDetailEntity is already present in the Entity's memory, if such an entity is not found in the datasource, this method will
        ''' return false. The related entity will be set in a safe way into this entity, which will result in it being kept in memory after saves.</summary>
        ''' <param name="forceFetch">When set to true it will always go to the database even if it was previously fetched.</param>
        ''' <param name="Filter">Extra filter to limit the amount of objects returned.</param>
        ''' <returns>a collection of type LORLETO.MelvoLor.DAL.CollectionClasses.AuditDetailCollection containing the related AuditDetailEntity objects, or an empty collection. When nothing causes an exception.</returns>
        Public Function GetMultiAuditDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As AuditDetailCollection

            Return GetMultiAuditDetail(forceFetch, _auditDetail.EntityFactoryToUse, Filter)
        End Function


        ''' <summary>Retrieves in a safe way the related entity, lazy loaded, with the foreign key field specified with the Id / PK value specified
        ''' It will check if a related entity of type / subtype AuditDetailEntity is already present in the Entity's memory, if such an entity is not found in the datasource, this method will
        ''' return false. The related entity will be set in a safe way into this entity, which will result in it being kept in memory after saves.</summary>
        ''' <param name="forceFetch">When set to true it will always go to the database even if it was previously fetched.</param>
        ''' <param name="entityFactoryToUse">Entity factory to use, for construction of the related entities.</param>
        ''' <param name="Filter">Extra filter to limit the amount of objects returned.</param>
        ''' <returns>a collection of type LORLETO.MelvoLor.DAL.CollectionClasses.AuditDetailCollection containing the related AuditDetailEntity objects, or an empty collection. When nothing causes an exception.</returns>
        Public Overridable Function GetMultiAuditDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As AuditDetailCollection

            ' The Or terms are grouped, so this reads as: (not yet fetched, Or forced, Or
            ' always-fetch) AndAlso not serializing AndAlso not deserializing AndAlso not in
            ' design mode. The serialization and design-mode checks therefore gate every
            ' case. No fetch runs while serializing, deserializing or in design mode.
            If (Not _alreadyFetchedAuditDetail Or forceFetch Or _alwaysFetchAuditDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                ' Collection should be fetched because it hasn't been loaded yet, it's forced or it's always fetched because of the property setting.
                ' fetch the collection, store it into the member collection.
                If Me.ParticipatesInTransaction AndAlso Not _auditDetail.ParticipatesInTransaction Then
                    ' Collection does not participate yet to the transaction, add it to the Transaction
                    MyBase.Transaction.Add(_auditDetail)
                End If
                ' An unforced fetch keeps whatever is already in the collection and adds to it. A
                ' forced fetch lets the collection clear itself first, so stale or removed lines
                ' disappear.
                _auditDetail.SuppressClearInGetMulti = Not forceFetch
                ' Passing Nothing keeps the factory the collection already has. A factory passed
                ' in stays on the collection for later fetches.
                If entityFactoryToUse Is Nothing Then
                Else
                    _auditDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' This loads the detail lines that reference this entity through the TrxId
                ' relation, narrowed further by Filter when one is given.
                _auditDetail.GetMultiManyToOne(Me, Filter)
                ' The flag is reset straight after the fetch so later direct GetMulti calls on the
                ' collection clear it as usual.
                _auditDetail.SuppressClearInGetMulti = False
                ' The collection counts as fetched even when no rows came back. An empty result is
                ' not re-queried on the next access unless the call is forced or
                ' AlwaysFetchAuditDetail is set.
                _alreadyFetchedAuditDetail = True
            End If
            Return _auditDetail
        End Function


        ''' <summary> Sets the collection parameters for the collection for 'AuditDetail'. These settings will be taken into account
        ''' when the property AuditDetail is requested or GetMultiAuditDetail is called.</summary>
        Public Overridable Sub SetCollectionParametersAuditDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)

            ' when the collection is fetched, it will be sorted by the sortClauses specified, so the 
            ' resultset will be sorted accordingly.
            ' when the # of elements to return is set to a value lower than 0, no maximum # of elements to return is set.
            _auditDetail.SortClauses = sortClauses
            _auditDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub


        ''' <summary>Adds the dependent entities of this entity to the context passed. </summary>
        Protected Overrides Sub AddInternalsToContext()

            ' The detail collection shares this entity's context, so the same context is used when
            ' its lines are fetched or saved.
            _auditDetail.ActiveContext = Me.ActiveContext
        End Sub


        ''' <summary> Saves the entity to the database using a DAO class. </summary>
        ''' <returns>true if succeeded, false otherwise.</returns>
        Protected Overrides Function InsertEntity() As Boolean
            Dim dao As AuditMasterDAO = CType(CreateDAOInstance(), AuditMasterDAO)
            Return dao.AddNew(Fields, Transaction)
        End Function


        ''' <summary> Updates the entity to the database using a DAO class. </summary>
        ''' <returns>true if succeeded, false otherwise.</returns>
        Protected Overrides Function UpdateEntity() As Boolean
            Dim dao As AuditMasterDAO = CType(CreateDAOInstance(), AuditMasterDAO)
            Return dao.UpdateExisting(Fields, Transaction)
        End Function


        ''' <summary> Updates the entity to the database using a DAO class. </summary>
        ''' <returns>true if succeeded, false otherwise.</returns>
        Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
            Dim dao As AuditMasterDAO = CType(CreateDAOInstance(), AuditMasterDAO)
            ' updateRestriction is an extra predicate the row must also match for the update to
            ' apply.
            Return dao.UpdateExisting(Fields, Transaction, updateRestriction)
        End Function


        ''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
        ''' <param name="validatorToUse">The validator object to pass to the entity. If set to nothing default validation is used.</param>
        Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)

            OnInitializing()
            Fields = CreateFields()
            ' IsNew must be True so that a save goes to InsertEntity rather than UpdateEntity.
            IsNew = True
            Validator = validatorToUse


            ' Initialize Class specifics
            InitClassMembers()

            ' Perform external logic
            OnInitialized()
        End Sub


        ''' <summary>Creates and initializes the field collection of this entity instance and returns it</summary>
        ''' <returns>Ready to use IEntityFields object.</returns>
        Protected Overridable Function CreateFields() As IEntityFields

            Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AuditMasterEntity)
        End Function


        ''' <summary>Creates a new transaction object</summary>
        ''' <param name="levelOfIsolation">The level of isolation.</param>
        ''' <param name="name">The name.</param>
        ''' <returns>Ready to use ITransaction Object</returns>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction

            Return New Transaction(levelOfIsolation, name)
        End Function


        ''' <summary>
        ''' Creates a new ITypeDefaultValue object for use by the ApplyDefaults method.
        ''' </summary>
        ''' <returns>a new TypeDefaultValue instance.</returns>
        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue

            Return New TypeDefaultValue()
        End Function


        ''' <summary>
        ''' Returns all directly related entity instances in a dictionary with their name in the graph of relations as the key of the
        ''' entry in the dictionary. Used in entity persistence.
        ''' </summary>
        ''' <returns>a dictionary of relatedentites, with their name in the graph of relations as the key of the
        ''' entry in the dictionary. Used in entity persistence</returns>
        Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)

            Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
            ' This key must match the "AuditDetail" names used in the Select Case branches and in
            ' MemberNames.
            toReturn.Add("AuditDetail", _auditDetail)
            Return toReturn
        End Function


        ''' <summary> CTor, initializes class for fetch </summary>
        ''' <param name="trxId"></param>
        ''' <param name="validator">The validator object to pass to the entity, which will validate each action done on a field.</param>
        ''' <param name="prefetchPathToUse">the prefetchpath to pass to the data access portion of this class prefetchPath</param>
        Protected Overridable Sub InitClassFetch(ByVal trxId As Integer, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)

            OnInitializing()
            Me.Validator = validator


            ' Initialize Class specifics
            InitClassMembers()

            ' The field collection must exist before Fetch, because Fetch writes the key into
            ' Fields(0).
            Fields = CreateFields()
            ' Fetch it!
            Dim result As Boolean = Fetch(trxId, prefetchPathToUse, Nothing, Nothing)
            ' IsNew is True only when no row was loaded. A constructor given a TrxId that is not
            ' in the database then yields an entity that saves with an insert.
            IsNew = (result = False)
            OnInitialized()
        End Sub


        ''' <summary>Initializes all collection data members, used for releated entity collections.</summary>
        Private Sub InitClassMembers()

            ' Each instance gets its own detail collection, tied to this entity under the name
            ' "AuditMaster".
            _auditDetail = New AuditDetailCollection(New AuditDetailEntityFactory())

            _auditDetail.SetContainingEntityInfo(Me, "AuditMaster")
            _alwaysFetchAuditDetail = False
            _alreadyFetchedAuditDetail = False


            ' Perform any injection which was waiting for the instance to be constructed.
            PerformDependencyInjection()

            OnInitClassMembersComplete()
        End Sub


        ''' <summary>Sets up the hashtables which are used for the custom property support on this entity, so each field can specify one or
        ''' more custom properties which can be read at runtime by the developer. </summary>
        Private Shared Sub SetupCustomPropertyHashtables()

            _customProperties = New Dictionary(Of String, String)
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))

            Dim fieldHashtable As Dictionary(Of String, String) = Nothing

            ' TrxId property
            fieldHashtable = New Dictionary(Of String, String)
            ' The keys must match the property names. Every per-field dictionary is empty, so
            ' lookups find a key but no custom properties.
            _fieldsCustomProperties.Add("TrxId", fieldHashtable)

            ' ScreenNameE property
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("ScreenNameE", fieldHashtable)

            ' ScreenNameA property
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("ScreenNameA", fieldHashtable)

            ' ScreenId property
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("ScreenId", fieldHashtable)

            ' TrxType property
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("TrxType", fieldHashtable)

            ' TrxDate property
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("TrxDate", fieldHashtable)

            ' UserId property
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("UserId", fieldHashtable)

            ' MachineId property
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("MachineId", fieldHashtable)

            ' SourceTrxId property
            fieldHashtable = New Dictionary(Of String, String)
            _fieldsCustomProperties.Add("SourceTrxId", fieldHashtable)


        End Sub


        ''' <summary>
        ''' Fetches the entity from the persistent storage, using the PK specified.
        ''' </summary>
        ''' <param name="trxId"></param>
        ''' <param name="prefetchPathToUse">The prefetch path to use.</param>
        ''' <param name="contextToUse">The context to use for fetch.</param>
        ''' <param name="excludedIncludedFields">The fields to exclude from the fetch, or to include exclusively to the fetch.</param>
        ''' <returns>True if succeeded, false otherwise.</returns>
        Private Function Fetch(ByVal trxId As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
            Dim _success As Boolean

            Try
                OnFetch()

                Dim _dao As IDao = CreateDAOInstance()
                ' Index 0 is taken to be the TrxId primary key field. The field order must keep
                ' TrxId first, or the fetch filters on the wrong column. The value is written
                ' directly into the current value so the DAO can build its key filter from it.
                Me.Fields(0).ForcedCurrentValueWrite(trxId)
                _dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

                ' This returns False unless the DAO left the fields in the Fetched state, as
                ' happens when no row has this TrxId. That makes the return value usable as a
                ' "found" test here.
                _success = (Me.Fields.State = EntityState.Fetched)
            Finally
                ' This sits in Finally so OnFetchComplete runs even when the DAO throws. The
                ' exception still reaches the caller, and _success is never returned in that case.
                OnFetchComplete()
            End Try

            Return _success
        End Function


#Region "Custom Methods"
#Region "Included code"

#End Region

#End Region

        ''' <summary>Creates a new instance of the DAO class for this entity and returns it as a IDao instance</summary>
        ''' <returns>A new instance of the DAO class for this entity</returns>
        Protected Overrides Function CreateDAOInstance() As IDao

            Return DAOFactory.CreateAuditMasterDAO()
        End Function


        ''' <summary>Creates a new instance of the factory related to this entity</summary>
        ''' <returns>A new instance of the factory related to this entity</returns>
        Protected Overrides Function CreateEntityFactory() As IEntityFactory

            Return New AuditMasterEntityFactory()
        End Function


#Region "Class Property Declarations"
        ''' <summary>Returns a new AuditMasterRelations object, which holds the relations of this entity.</summary>
        ''' <returns>AuditMasterRelations object.</returns>
        Public Shared ReadOnly Property Relations() As AuditMasterRelations

            Get
                ' A new relations object is built on every call, so keep a reference to it when
                ' reading it repeatedly.
                Return New AuditMasterRelations()
            End Get
        End Property


        ''' <summary> Returns the hashtable with the name-value pairs of the custom properties names (keys) and their values (values). </summary>
        Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
            Get
                Return _customProperties
            End Get
        End Property


        ''' <summary>Returns a prefetch path element that can be used for eager loading of related entities which are connected to this entity
        ''' through a relation with the name 'AuditDetail'.</summary>
        ''' <returns>IPrefetchPathElement ready to use in a prefetch path.</returns>
        Public Shared ReadOnly Property PrefetchPathAuditDetail() As IPrefetchPathElement
            Get
                ' Index (0) takes the single relation that GetRelationsForField adds for
                ' "AuditDetail". Any other name would give an empty collection and fail here.
                Return New PrefetchPathElement(New AuditDetailCollection(), CType(GetRelationsForField("AuditDetail")(0), IEntityRelation), CInt(EntityType.AuditMasterEntity), CInt(EntityType.AuditDetailEntity), 0, Nothing, Nothing, Nothing, "AuditDetail", RelationType.OneToMany)
            End Get
        End Property


#End Region

#Region "Custom Properties"
        ''' <summary>
        ''' Returns the name of this entity as it is known in the LLBLGen Pro project.
        ''' </summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property LLBLGenProEntityName() As String
            Get
                Return "AuditMasterEntity"
            End Get
        End Property

        ''' <summary>
        ''' Returns the custom properties hashtable per entity, with the custom property name as the key, with its value specified in the LLBLGen Pro Designer / Project.
        ''' </summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
            Get
                Return AuditMasterEntityBase.CustomProperties
            End Get
        End Property

        ''' <summary> Returns the hashtable with the field custom property hashtables (which are hashtables) </summary>
        Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return _fieldsCustomProperties
            End Get
        End Property


        ''' <summary>
        ''' Returns the custom properties hashtable per field, which itself is a hashtable with the custom property name as the key, with its value specified in the LLBLGen Pro Designer / Project.
        ''' </summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return AuditMasterEntityBase.FieldsCustomProperties
            End Get
        End Property

#End Region

#Region "Included Field Custom Properties"

#End Region


#Region "Class Property Declarations"
        Public Overridable Property TrxId() As Integer
            Get
                ' A null column cannot be read reliably through this Integer getter. Check
                ' TestCurrentFieldValueForNull first when null matters. The same applies to
                ' TrxType and TrxDate.
                Return CInt(GetValue(AuditMasterFieldIndex.TrxId, True))
            End Get
            Set(ByVal value As Integer)
                ' Changing TrxId changes the key that Refetch and the detail lookup use.
                SetValue(AuditMasterFieldIndex.TrxId, value, True)
            End Set
        End Property

        Public Overridable Property ScreenNameE() As String
            Get
                Return CStr(GetValue(AuditMasterFieldIndex.ScreenNameE, True))
            End Get
            Set(ByVal value As String)
                SetValue(AuditMasterFieldIndex.ScreenNameE, value, True)
            End Set
        End Property

        Public Overridable Property ScreenNameA() As String
            Get
                Return CStr(GetValue(AuditMasterFieldIndex.ScreenNameA, True))
            End Get
            Set(ByVal value As String)
                SetValue(AuditMasterFieldIndex.ScreenNameA, value, True)
            End Set
        End Property

        Public Overridable Property ScreenId() As String
            Get
                Return CStr(GetValue(AuditMasterFieldIndex.ScreenId, True))
            End Get
            Set(ByVal value As String)
                SetValue(AuditMasterFieldIndex.ScreenId, value, True)
            End Set
        End Property

        Public Overridable Property TrxType() As Integer
            Get
                Return CInt(GetValue(AuditMasterFieldIndex.TrxType, True))
            End Get
            Set(ByVal value As Integer)
                SetValue(AuditMasterFieldIndex.TrxType, value, True)
            End Set
        End Property

        Public Overridable Property TrxDate() As System.DateTime
            Get
                Return CDate(GetValue(AuditMasterFieldIndex.TrxDate, True))
            End Get
            Set(ByVal value As System.DateTime)
                SetValue(AuditMasterFieldIndex.TrxDate, value, True)
            End Set
        End Property

        Public Overridable Property UserId() As String
            Get
                Return CStr(GetValue(AuditMasterFieldIndex.UserId, True))
            End Get
            Set(ByVal value As String)
                SetValue(AuditMasterFieldIndex.UserId, value, True)
            End Set
        End Property

        Public Overridable Property MachineId() As String
            Get
                Return CStr(GetValue(AuditMasterFieldIndex.MachineId, True))
            End Get
            Set(ByVal value As String)
                SetValue(AuditMasterFieldIndex.MachineId, value, True)
            End Set
        End Property

        Public Overridable Property SourceTrxId() As String
            Get
                Return CStr(GetValue(AuditMasterFieldIndex.SourceTrxId, True))
            End Get
            Set(ByVal value As String)
                SetValue(AuditMasterFieldIndex.SourceTrxId, value, True)
            End Set
        End Property

        ''' <summary>Represents the relation to the collection of AuditDetailEntity objects which are related to this entity through the relation, 
        ''' with name 'AuditDetail'. 
        ''' </summary>
        Public Overridable ReadOnly Property AuditDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.AuditDetailCollection
            Get
                ' The first read of this property can issue a database query. Later reads return
                ' the same collection instance without querying, unless always-fetch is on.
                Return GetMultiAuditDetail(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchAuditDetail() As Boolean
            Get
                Return _alwaysFetchAuditDetail
            End Get
            Set(ByVal value As Boolean)
                ' When True, every read of AuditDetail goes back to the database, except while
                ' serializing, deserializing or in design mode.
                _alwaysFetchAuditDetail = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedAuditDetail() As Boolean
            Get
                Return _alreadyFetchedAuditDetail
            End Get
            Set(ByVal value As Boolean)
                ' Switching from True to False empties the in-memory detail lines, so the next
                ' access loads them again. Setting True does not fetch anything; it only stops
                ' lazy loading.
                If _alreadyFetchedAuditDetail AndAlso Not value AndAlso _auditDetail IsNot Nothing Then
                    _auditDetail.Clear()
                End If
                _alreadyFetchedAuditDetail = value
            End Set
        End Property
#End Region


#Region "Custom Entity code"

#End Region

#Region "LLBLGen Pro specific declarations and code"
        ''' <summary>
        ''' Returns the InheritanceHierarchyType value of this Entity. This value can be used to determine the 
        ''' inheritance hierarchy specifics this entity type can have. 
        ''' </summary>
        ''' <remarks>It can also be used to determine if the entity is the top entity in the inheritance hierarchy, or
        ''' a subtype of a hierarchy.</remarks>
        <Browsable(False), XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
            Get
                Return InheritanceHierarchyType.None
            End Get
        End Property


        <Browsable(False), XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                Return False
            End Get
        End Property


        ''' <summary>
        ''' Returns the numeric value of the entity's entity type, stored in a field of this entity.
        ''' </summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                Return CInt(EntityType.AuditMasterEntity)
            End Get
        End Property

#End Region


        ''' <summary>
        ''' These constants match the string names used in the Select Case branches and in
        ''' GetRelatedData, so callers do not have to hard-code "AuditDetail".
        ''' </summary>
        Public NotInheritable Class MemberNames
            ''' <summary>Member name AuditDetail</summary>
            Public Shared ReadOnly AuditDetail As String = "AuditDetail"
            Private Sub New()
            End Sub
        End Class
    End Class
End Namespace
