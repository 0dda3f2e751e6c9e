Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
    ''' <summary>
    ''' Base class for the RequestForProposalEntity class.
    '''</summary>
    <Serializable()> _
    Public MustInherit Class RequestForProposalEntityBase
        Inherits CommonEntityBase

#Region "Class Member Declarations"
        Private WithEvents _requestForProposalDetail As LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection
        Private _alwaysFetchRequestForProposalDetail, _alreadyFetchedRequestForProposalDetail As Boolean
        Private WithEvents _inventoryItemCollectionViaRequestForProposalDetail As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection
        Private _alwaysFetchInventoryItemCollectionViaRequestForProposalDetail, _alreadyFetchedInventoryItemCollectionViaRequestForProposalDetail As Boolean
        Private WithEvents _vendor As VendorEntity
        Private _alwaysFetchVendor, _alreadyFetchedVendor, _vendorReturnsNewIfNotFound As Boolean
        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

        ''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class is CRUD-ed. </summary>
        Shared Sub New()
            ' The tables are built once per application domain, before any instance is created,
            ' and every instance shares them.
            SetupCustomPropertyHashtables()
        End Sub


        ''' <summary>
        ''' CTor
        ''' </summary>
        Public Sub New()
            InitClassEmpty(Nothing)
        End Sub


        ''' <summary> CTor</summary>
        ''' <param name="strRfpid">PK value for RequestForProposal which data should be fetched into this RequestForProposal object</param>
        Public Sub New(ByVal strRfpid As String)
            InitClassFetch(strRfpid, Nothing, Nothing)
        End Sub


        ''' <summary> CTor</summary>
        ''' <param name="strRfpid">PK value for RequestForProposal which data should be fetched into this RequestForProposal object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        Public Sub New(ByVal strRfpid As String, ByVal prefetchPathToUse As IPrefetchPath)
            InitClassFetch(strRfpid, Nothing, prefetchPathToUse)
        End Sub


        ''' <summary> CTor</summary>
        ''' <param name="strRfpid">PK value for RequestForProposal which data should be fetched into this RequestForProposal object</param>
        ''' <param name="validator">The custom validator object for this RequestForProposalEntity</param>
        Public Sub New(ByVal strRfpid As String, ByVal validator As IValidator)
            InitClassFetch(strRfpid, validator, Nothing)
        End Sub


        ''' <summary>CTor for deserialization</summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)

            ' Each key read here must match the name written in GetObjectData exactly. Renaming
            ' one on either side makes existing serialized data fail to load.
            _requestForProposalDetail = CType(info.GetValue("_requestForProposalDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection)
            _alwaysFetchRequestForProposalDetail = info.GetBoolean("_alwaysFetchRequestForProposalDetail")
            _alreadyFetchedRequestForProposalDetail = info.GetBoolean("_alreadyFetchedRequestForProposalDetail")

            _inventoryItemCollectionViaRequestForProposalDetail = CType(info.GetValue("_inventoryItemCollectionViaRequestForProposalDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection)
            _alwaysFetchInventoryItemCollectionViaRequestForProposalDetail = info.GetBoolean("_alwaysFetchInventoryItemCollectionViaRequestForProposalDetail")
            _alreadyFetchedInventoryItemCollectionViaRequestForProposalDetail = info.GetBoolean("_alreadyFetchedInventoryItemCollectionViaRequestForProposalDetail")
            _vendor = CType(info.GetValue("_vendor", GetType(VendorEntity)), VendorEntity)
            If (Not _vendor Is Nothing) Then
                ' The AfterSave handler is attached again after the vendor is restored, so saves
                ' of that vendor still reach OnEntityAfterSave after a serialization round trip.
                AddHandler _vendor.AfterSave, AddressOf OnEntityAfterSave
            End If
            _vendorReturnsNewIfNotFound = info.GetBoolean("_vendorReturnsNewIfNotFound")
            _alwaysFetchVendor = info.GetBoolean("_alwaysFetchVendor")
            _alreadyFetchedVendor = info.GetBoolean("_alreadyFetchedVendor")


            ' The fixup runs only after every member above is restored, and it uses the same field
            ' and persistence info singletons as the rest of the data layer.
            MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

        End Sub


        ''' <summary>Responsible for resetting FK fields, related to the passed fieldIndex to their original value (the value in the fields Value property).
        ''' Should only be called when for the given FieldIndex, the related Entity Property is not set (so it won't overwrite a synchronized value)</summary>
        ''' <param name="fieldIndex">Index of the field which FK fields have to be reset.</param>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            Dim fieldIndexEnum As RequestForProposalFieldIndex = CType(fieldIndex, RequestForProposalFieldIndex)
            Select Case fieldIndexEnum
                Case RequestForProposalFieldIndex.StrVendorId
                    ' When StrVendorId changes while no vendor is being assigned, the vendor is
                    ' detached without resetting the foreign key, so the newly set value stays.
                    ' Clearing the flag makes the next Vendor read load the vendor for the new
                    ' key.
                    DesetupSyncVendor(True, False)
                    _alreadyFetchedVendor = False
                Case Else
                    MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
                    Exit Select
            End Select
        End Sub


        ''' <summary>Gets the inheritance info provider singleton instance which has inheritance info for all hierarchies in this assembly</summary>
        ''' <returns>Inheritance info provider singleton instance</returns>
        Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
            Return InheritanceInfoProviderSingleton.GetInstance()
        End Function


        ''' <summary>Checks all relations of this entity and sees if the relationships, due to entity fetches, can now be set as 'already fetched', so not lazy loadable.</summary>
        Protected Overrides Sub PostReadXmlFixups()

            ' After an XML read, a collection that received rows is marked fetched so it is not
            ' lazily reloaded over them. An empty collection stays unfetched and is queried on
            ' first access.
            _alreadyFetchedRequestForProposalDetail = (_requestForProposalDetail.Count > 0)

            _alreadyFetchedInventoryItemCollectionViaRequestForProposalDetail = (_inventoryItemCollectionViaRequestForProposalDetail.Count > 0)

            ' A vendor read from XML counts as fetched, and a missing one leaves Vendor to load
            ' lazily.
            _alreadyFetchedVendor = (Not _vendor Is Nothing)

        End Sub


        ''' <summary>Returns the relations this entity has for the field fieldname. Used by DAO classes.</summary>
        ''' <param name="fieldName">Fieldname for which the relations are required.</param>
        ''' <returns>RelationCollection with the relations</returns>
        Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
            Return GetRelationsForField(fieldName)
        End Function

        ''' <summary>Returns the relations this entity has for the field fieldname. Used by DAO classes.</summary>
        ''' <param name="fieldName">Fieldname for which the relations are required.</param>
        ''' <returns>RelationCollection with the relations</returns>
        Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
            ' An unknown field name returns an empty collection rather than throwing.
            Dim toReturn As RelationCollection = New RelationCollection()

            Select Case fieldName
                Case "Vendor"
                    toReturn.Add(Relations.VendorEntityUsingStrVendorId)
                Case "RequestForProposalDetail"
                    toReturn.Add(Relations.RequestForProposalDetailEntityUsingStrRfpid)
                Case "InventoryItemCollectionViaRequestForProposalDetail"
                    ' The aliases chain the two hops: this entity is "RequestForProposalEntity__",
                    ' the detail table is "RequestForProposalDetail_", and the inventory item
                    ' side, the one being fetched, has no alias. The filter built in
                    ' GetMultiInventoryItemCollectionViaRequestForProposalDetail and the prefetch
                    ' path element both depend on these exact strings.
                    toReturn.Add(Relations.RequestForProposalDetailEntityUsingStrRfpid, "RequestForProposalEntity__", "RequestForProposalDetail_", JoinHint.None)
                    toReturn.Add(RequestForProposalDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "RequestForProposalDetail_", String.Empty, JoinHint.None)
            End Select

            Return toReturn
        End Function


        ''' <summary>Serializes the class members</summary>
        ''' <param name="info">The serialization info instance to serialize to</param>
        ''' <param name="context">The serialization context to use</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Create for the 'One' sided entities a dummy relatedEntity to store to.
            ' This to make sure that only the PK is serialized, not the entire object, causing possible problems. 
            Dim dummy As IEntity = Nothing
            Dim collectionDummy As IEntityCollection = Nothing

            dummy = Nothing
            collectionDummy = Nothing
            ' An entity marked for deletion serializes Nothing for its detail lines, inventory
            ' items and vendor. Only the fetch flags travel with it.
            If Not MarkedForDeletion Then
                collectionDummy = _requestForProposalDetail
            End If
            info.AddValue("_requestForProposalDetail", collectionDummy)
            info.AddValue("_alwaysFetchRequestForProposalDetail", _alwaysFetchRequestForProposalDetail)
            info.AddValue("_alreadyFetchedRequestForProposalDetail", _alreadyFetchedRequestForProposalDetail)

            collectionDummy = Nothing
            If Not MarkedForDeletion Then
                collectionDummy = _inventoryItemCollectionViaRequestForProposalDetail
            End If
            info.AddValue("_inventoryItemCollectionViaRequestForProposalDetail", collectionDummy)
            info.AddValue("_alwaysFetchInventoryItemCollectionViaRequestForProposalDetail", _alwaysFetchInventoryItemCollectionViaRequestForProposalDetail)
            info.AddValue("_alreadyFetchedInventoryItemCollectionViaRequestForProposalDetail", _alreadyFetchedInventoryItemCollectionViaRequestForProposalDetail)
            dummy = Nothing
            If Not MarkedForDeletion Then
                dummy = _vendor
            End If
            info.AddValue("_vendor", dummy)
            info.AddValue("_vendorReturnsNewIfNotFound", _vendorReturnsNewIfNotFound)
            info.AddValue("_alwaysFetchVendor", _alwaysFetchVendor)
            info.AddValue("_alreadyFetchedVendor", _alreadyFetchedVendor)


            ' Base data is written after this class's members, in the same position the
            ' deserialization constructor reads it.
            MyBase.GetObjectData(info, context)

        End Sub


        ''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
        ''' <param name="propertyName">Name of the property.</param>
        ''' <param name="entity">Entity to set as an related entity</param>
        ''' <remarks>Used by prefetch path logic.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
            Select Case propertyName
                Case "Vendor"
                    ' The flag is set before the assignment because SetupSyncVendor passes
                    ' _alreadyFetchedVendor on when it links the vendor. Assigning first would
                    ' link a prefetched vendor as not yet fetched.
                    _alreadyFetchedVendor = True
                    Me.Vendor = CType(entity, VendorEntity)
                Case "RequestForProposalDetail"
                    ' The flag is set before the property is read on the next lines.
                    ' RequestForProposalDetail calls GetMultiRequestForProposalDetail(False), and
                    ' with the flag still False that read would start a lazy query in the middle
                    ' of the prefetch.
                    _alreadyFetchedRequestForProposalDetail = True
                    ' A Nothing entity still marks the collection as fetched, so an empty prefetch
                    ' result is not reloaded lazily later.
                    If Not entity Is Nothing Then
                        Me.RequestForProposalDetail.Add(CType(entity, RequestForProposalDetailEntity))
                    End If
                Case "InventoryItemCollectionViaRequestForProposalDetail"
                    _alreadyFetchedInventoryItemCollectionViaRequestForProposalDetail = True
                    If Not entity Is Nothing Then
                        Me.InventoryItemCollectionViaRequestForProposalDetail.Add(CType(entity, InventoryItemEntity))
                    End If
            End Select
        End Sub


        ''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
        ''' <param name="fieldName">Name of the FK field.</param>
        ''' <param name="relatedEntity">Entity to set as an related entity</param>
        ''' <remarks>Used by prefetch path logic.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
            ' The detail line is added straight to the member collection, so no lazy fetch is
            ' triggered.
            Select Case fieldName
                Case "Vendor"
                    SetupSyncVendor(relatedEntity)
                Case "RequestForProposalDetail"
                    _requestForProposalDetail.Add(CType(relatedEntity, RequestForProposalDetailEntity))
            End Select
        End Sub


        ''' <summary>Unsets the related entity property which relates to the fieldname specified. Assumes that the collection is already initialized.</summary>
        ''' <param name="relatedEntity">Entity to unset</param>
        ''' <param name="fieldName">Name of the FK field</param>
        ''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manyToOne side, if applicable.</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
            Select Case fieldName
                Case "Vendor"
                    ' The vendor is detached without signalling the vendor side back, and the
                    ' foreign key field is reset.
                    DesetupSyncVendor(False, True)
                Case "RequestForProposalDetail"
                    ' signalRelatedEntityManyToOne is passed through to decide whether the removed
                    ' detail line is told about the removal.
                    MyBase.PerformRelatedEntityRemoval(_requestForProposalDetail, relatedEntity, signalRelatedEntityManyToOne)
            End Select
        End Sub


        ''' <summary>Gets a list of all entities, referenced by FK(s) in this entity.</summary>
        ''' <returns>List with referenced entities.</returns>
        Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
            ' This list is always empty for this entity.
            Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
            Return toReturn
        End Function

        ''' <summary>Gets a list of all entities, referencing this entity through its PK.</summary>
        ''' <returns>List with referencing entities.</returns>
        Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
            Dim toReturn As List(Of IEntity) = New List(Of IEntity)()

            ' The vendor, whose key this entity holds in StrVendorId, is the only entity returned,
            ' and only when one is set.
            If Not _vendor Is Nothing Then
                toReturn.Add(_vendor)
            End If

            Return toReturn
        End Function

        ''' <summary>Gets a list of all EntityCollections with Entities, which are related to this entity through a relation of which this entity is the 'parent' / 'one' side.</summary>
        ''' <returns>List of EntityCollections</returns>
        Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
            Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
            ' Only the detail collection is returned. The inventory item collection reached
            ' through the detail lines is not part of this list.
            toReturn.Add(_requestForProposalDetail)
            Return toReturn
        End Function


        ''' <summary> Retrieves the entity using a persistent storage lookup. </summary>
        ''' <param name="strRfpid">PK value for RequestForProposal which data should be fetched into this RequestForProposal object</param>
        ''' <returns>true if succesful, false otherwise</returns>
        Public Function FetchUsingPK(ByVal strRfpid As String) As Boolean
            Return FetchUsingPK(strRfpid, Nothing, Nothing, Nothing)
        End Function

        ''' <summary> Retrieves the entity using a persistent storage lookup. </summary>
        ''' <param name="strRfpid">PK value for RequestForProposal which data should be fetched into this RequestForProposal object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <returns>true if succesful, false otherwise</returns>
        Public Function FetchUsingPK(ByVal strRfpid As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Return FetchUsingPK(strRfpid, prefetchPathToUse, Nothing, Nothing)
        End Function

        ''' <summary> Retrieves the entity using a persistent storage lookup. </summary>
        ''' <param name="strRfpid">PK value for RequestForProposal which data should be fetched into this RequestForProposal object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <param name="contextToUse">The context instance to use. Can be null. The Context object is used during the fetch and after completion of this method, it will still be available for the caller to use.</param>
        ''' <returns>true if succesful, false otherwise</returns>
        Public Function FetchUsingPK(ByVal strRfpid As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
            Return Fetch(strRfpid, prefetchPathToUse, contextToUse, Nothing)
        End Function

        ''' <summary> Retrieves the entity using a persistent storage lookup. </summary>
        ''' <param name="strRfpid">PK value for RequestForProposal which data should be fetched into this RequestForProposal object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <param name="contextToUse">The context instance to use. Can be null. The Context object is used during the fetch and after completion of this method, it will still be available for the caller to use.</param>
        ''' <param name="excludedIncludedFields">The static list of included fields (if not empty, only fields in this live will be fetched, and all not in list won't be. If empty, names not in this list will be retrieved.</param>
        ''' <returns>true if succesful, false otherwise</returns>
        Public Function FetchUsingPK(ByVal strRfpid As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
            Return Fetch(strRfpid, prefetchPathToUse, contextToUse, excludedIncludedFields)
        End Function


        ''' <summary> Refetches this entity from the persistent storage</summary>
        ''' <returns>true if succesful</returns>
        Public Overrides Function Refetch() As Boolean
            ' Refetch uses the current StrRfpid. If the key was changed in memory, the row for the
            ' new key is loaded, not the one first fetched.
            Return Fetch(Me.StrRfpid, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Determines whether the fieldIndex'th field has its original value equal to null.</summary>
        ''' <param name="fieldIndex">Index of the field to test if that field's original value is NULL</param>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As RequestForProposalFieldIndex) As Boolean
            Return MyBase.Fields(CInt(fieldIndex)).IsNull
        End Function

        ''' <summary>Determines whether the fieldIndex'th field has its current value equal to null.</summary>
        ''' <param name="fieldIndex">Index of the field to test if that field's current value is NULL</param>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As RequestForProposalFieldIndex) As Boolean
            Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
        End Function

        ''' <summary>Gets all relations of this entity.</summary>
        ''' <returns>List with all relations of this entity</returns>
        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            Return New RequestForProposalRelations().GetAllRelations()
        End Function


        ''' <summary>Retrieves all related entities of type 'RequestForProposalDetailEntity'</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity</param>
        ''' <returns>Filled collection with the entities found in persistent storage.</returns>
        Public Function GetMultiRequestForProposalDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection
            ' The collection's current factory is reused, so a factory set by an earlier call
            ' stays in effect.
            Return GetMultiRequestForProposalDetail(forceFetch, _requestForProposalDetail.EntityFactoryToUse, Nothing)
        End Function


        ''' <summary>Retrieves all related entities of type 'RequestForProposalDetailEntity'</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity</param>
        ''' <param name="entityFactoryToUse">The factory to use, to produce objects of type RequestForProposalDetailEntity.</param>
        ''' <returns>Filled collection with the entities found in persistent storage.</returns>
        Public Function GetMultiRequestForProposalDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection
            Return GetMultiRequestForProposalDetail(forceFetch, entityFactoryToUse, Nothing)
        End Function


        ''' <summary>Retrieves all related entities of type 'RequestForProposalDetailEntity' using a relation of type '1:n'</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity</param>
        ''' <returns>Filled collection with the entities found in persistent storage.</returns>
        Public Function GetMultiRequestForProposalDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection
            Return GetMultiRequestForProposalDetail(forceFetch, _requestForProposalDetail.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>Retrieves all related entities of type 'RequestForProposalDetailEntity' using a relation of type '1:n'</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity</param>
        ''' <param name="entityFactoryToUse">The factory to use, to produce objects of type RequestForProposalDetailEntity.</param>
        ''' <param name="Filter">Extra filter to limit the RequestForProposalDetail entities to fetch</param>
        ''' <returns>Filled collection with the entities found in persistent storage.</returns>
        Public Overridable Function GetMultiRequestForProposalDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection
            ' A load runs when the collection is not yet fetched, when forceFetch is passed, or
            ' when always-fetch is on. It never runs while serializing, deserializing or in design
            ' mode, so those steps do not start database reads.
            If ((Not _alreadyFetchedRequestForProposalDetail) Or forceFetch Or _alwaysFetchRequestForProposalDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                ' The collection is enlisted in this entity's transaction so the read sees that
                ' transaction's uncommitted rows.
                If MyBase.ParticipatesInTransaction AndAlso (Not _requestForProposalDetail.ParticipatesInTransaction) Then
                    MyBase.Transaction.Add(_requestForProposalDetail)
                End If
                ' Without forceFetch the loaded rows are merged into what the collection already
                ' holds. With forceFetch the collection is cleared first, which drops unsaved
                ' changes to its entries. The setting is put back to False afterwards so later
                ' plain GetMulti calls on the collection clear as usual.
                _requestForProposalDetail.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    ' A factory passed in replaces the collection's factory for all later fetches,
                    ' not just this one.
                    _requestForProposalDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' This entity is passed as the request-for-proposal side, so only detail lines
                ' carrying its key are read. Filter narrows that set further and may be Nothing.
                _requestForProposalDetail.GetMultiManyToOne(Nothing, Me, Filter)
                _requestForProposalDetail.SuppressClearInGetMulti = False
                ' The flag is set even when no rows come back, so an empty result is not queried
                ' again on every property read unless always-fetch is on.
                _alreadyFetchedRequestForProposalDetail = True
            End If
            Return _requestForProposalDetail
        End Function


        ''' <summary> Sets the collection parameters for the collection for 'RequestForProposalDetail'. These settings will be taken into account
        ''' when the property RequestForProposalDetail is requested or GetMultiRequestForProposalDetail is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
        Public Overridable Sub SetCollectionParametersRequestForProposalDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' These settings stay on the collection and apply to every later fetch of it,
            ' including lazy reads through the property.
            _requestForProposalDetail.SortClauses = sortClauses
            _requestForProposalDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>Retrieves all related entities of type 'InventoryItemEntity' using a relation of type 'M:N'</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity</param>
        ''' <returns>Filled collection with the entities found in persistent storage.</returns>
        Public Function GetMultiInventoryItemCollectionViaRequestForProposalDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection
            Return GetMultiInventoryItemCollectionViaRequestForProposalDetail(forceFetch, _inventoryItemCollectionViaRequestForProposalDetail.EntityFactoryToUse)
        End Function

        ''' <summary>Retrieves all related entities of type 'InventoryItemEntity' using a relation of type 'M:N'</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity</param>
        ''' <param name="entityFactoryToUse">The factory to use, to produce objects of type InventoryItemEntity.</param>
        ''' <returns>Filled collection with the entities found in persistent storage.</returns>
        Public Overridable Function GetMultiInventoryItemCollectionViaRequestForProposalDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection
            If ((Not _alreadyFetchedInventoryItemCollectionViaRequestForProposalDetail) Or forceFetch Or _alwaysFetchInventoryItemCollectionViaRequestForProposalDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                If MyBase.ParticipatesInTransaction AndAlso (Not _inventoryItemCollectionViaRequestForProposalDetail.ParticipatesInTransaction) Then
                    MyBase.Transaction.Add(_inventoryItemCollectionViaRequestForProposalDetail)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The alias "RequestForProposalEntity__" must match the alias that
                ' GetRelationsForField gives this entity for
                ' "InventoryItemCollectionViaRequestForProposalDetail". With a different alias,
                ' the filter would not match the joined table.
                filter.Add(New FieldCompareValuePredicate(RequestForProposalFields.StrRfpid, ComparisonOperator.Equal, Me.StrRfpid, "RequestForProposalEntity__"))
                _inventoryItemCollectionViaRequestForProposalDetail.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _inventoryItemCollectionViaRequestForProposalDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The relation set joins this entity to its detail lines and the lines to
                ' inventory items, so only items referenced by at least one detail line of this
                ' request are returned.
                _inventoryItemCollectionViaRequestForProposalDetail.GetMulti(filter, GetRelationsForField("InventoryItemCollectionViaRequestForProposalDetail"))
                _inventoryItemCollectionViaRequestForProposalDetail.SuppressClearInGetMulti = False
                _alreadyFetchedInventoryItemCollectionViaRequestForProposalDetail = True
            End If
            Return _inventoryItemCollectionViaRequestForProposalDetail
        End Function


        ''' <summary> Sets the collection parameters for the collection for 'InventoryItemCollectionViaRequestForProposalDetail'. These settings will be taken into account
        ''' when the property InventoryItemCollectionViaRequestForProposalDetail is requested or GetMultiInventoryItemCollectionViaRequestForProposalDetail is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
        Public Overridable Sub SetCollectionParametersInventoryItemCollectionViaRequestForProposalDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' These settings stay on the item collection and apply to every later fetch of it.
            _inventoryItemCollectionViaRequestForProposalDetail.SortClauses = sortClauses
            _inventoryItemCollectionViaRequestForProposalDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary> Retrieves the related entity of type 'VendorEntity', using a relation of type 'N:1'</summary>
        ''' <returns>A fetched entity of type 'VendorEntity' which is related to this entity.</returns>
        Public Overridable Function GetSingleVendor() As VendorEntity
            Return GetSingleVendor(False)
        End Function


        ''' <summary> Retrieves the related entity of type 'VendorEntity', using a relation of type 'N:1'</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity</param>
        ''' <returns>A fetched entity of type 'VendorEntity' which is related to this entity.</returns>
        Public Overridable Function GetSingleVendor(ByVal forceFetch As Boolean) As VendorEntity
            If ((Not _alreadyFetchedVendor) Or forceFetch Or _alwaysFetchVendor) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                ' When lazy loading is not to occur for this relation, no query is sent,
                ' fetchResult stays False, and the branches below decide what Vendor holds.
                Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.VendorEntityUsingStrVendorId)
                ' The new vendor is enlisted in the transaction before its fetch so the read
                ' happens inside it. If the fetch fails, it is removed again at the end of this
                ' block.
                Dim newEntity As VendorEntity = New VendorEntity()
                If MyBase.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(newEntity)
                End If
                Dim fetchResult As Boolean = False
                If performLazyLoading Then
                    ' The lookup uses the current StrVendorId, so a changed foreign key loads the
                    ' vendor for the new value.
                    fetchResult = newEntity.FetchUsingPK(Me.StrVendorId)
                End If
                If fetchResult Then
                    If Not (MyBase.ActiveContext Is Nothing) Then
                        ' With an active context, the instance the context returns for this vendor
                        ' replaces the newly fetched object, so entities in that context share one
                        ' vendor object.
                        newEntity = CType(MyBase.ActiveContext.[Get](newEntity), VendorEntity)
                    End If
                    Me.Vendor = newEntity
                ElseIf _vendorReturnsNewIfNotFound Then
                    ' When the vendor is not found, an empty new VendorEntity is assigned, since
                    ' VendorReturnsNewIfNotFound defaults to True. If lazy loading was skipped, a
                    ' vendor already set is kept and a new one is only put in when none is set.
                    If performLazyLoading OrElse (Not performLazyLoading AndAlso _vendor Is Nothing) Then
                        Me.Vendor = newEntity
                    End If
                Else
                    Me.Vendor = Nothing
                End If
                ' A miss leaves the flag False, so each later read queries again. For example,
                ' with a StrVendorId that has no row and default settings, every Vendor read sends
                ' one query and assigns a fresh empty VendorEntity.
                _alreadyFetchedVendor = fetchResult
                ' An unfound vendor is taken back out of the transaction so it is not processed
                ' with the rest of it.
                If MyBase.ParticipatesInTransaction AndAlso (Not fetchResult) Then
                    MyBase.Transaction.Remove(newEntity)
                End If
            End If
            Return _vendor
        End Function



        ''' <summary>Adds the internals of this Entity to the Entity Transaction, if the Entity participates in a transaction and it supports to add itself to that transaction.</summary>
        Protected Overrides Sub AddInternalsToContext()
            _requestForProposalDetail.ActiveContext = MyBase.ActiveContext
            _inventoryItemCollectionViaRequestForProposalDetail.ActiveContext = MyBase.ActiveContext
            ' The collections always exist after initialization, but the vendor exists only once
            ' set or fetched.
            If Not _vendor Is Nothing Then
                _vendor.ActiveContext = MyBase.ActiveContext
            End If
        End Sub


        ''' <summary>Saves the current Entity into the persistent storage.</summary>
        ''' <returns>True if succeeded, false otherwise</returns>
        Protected Overrides Function InsertEntity() As Boolean
            Dim dao As DaoClasses.RequestForProposalDAO = CType(CreateDAOInstance(), DaoClasses.RequestForProposalDAO)
            ' The insert runs in the entity's current transaction, which may be Nothing.
            Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
        End Function


        ''' <summary>Updates the current Entity in the persistent storage.</summary>
        ''' <returns>True if succeeded, false otherwise</returns>
        Protected Overrides Function UpdateEntity() As Boolean
            Dim dao As DaoClasses.RequestForProposalDAO = CType(CreateDAOInstance(), DaoClasses.RequestForProposalDAO)
            Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
        End Function


        ''' <summary>Updates the current Entity in the persistent storage, using the passed in restriction.</summary>
        ''' <returns>True if succeeded, false otherwise</returns>
        Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
            Dim dao As DaoClasses.RequestForProposalDAO = CType(CreateDAOInstance(), DaoClasses.RequestForProposalDAO)
            ' The update runs only where updateRestriction also matches, in addition to the key.
            Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
        End Function

        ''' <summary>Initializes the current instance.</summary>
        ''' <param name="validatorToUse">The validator to use.</param>
        Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
            OnInitializing()
            MyBase.Fields = CreateFields()
            MyBase.IsNew = True
            MyBase.Validator = validatorToUse
            InitClassMembers()

            OnInitialized()
        End Sub


        ''' <summary>Initializes the Fields collection of this object, mapped on the Fields. This can be used by subclasses to add fields with custom properties or attributes</summary>
        ''' <returns>A ready to use IEntityFields implementation.</returns>
        Protected Overridable Function CreateFields() As IEntityFields
            Return EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.RequestForProposalEntity)
        End Function

        ''' <summary>Creates a new transaction object</summary>
        ''' <param name="levelOfIsolation">The level of isolation.</param>
        ''' <param name="name">The name.</param>
        ''' <returns></returns>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
            Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
        End Function

        ''' <summary>Creates a new instance of the TypeDefaultValue type</summary>
        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return New TypeDefaultValue()
        End Function

        ''' <summary>Gets all related data objects, fetched by the last fetch. </summary>
        Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
            ' The current references are returned as they are, without fetching, so Vendor may be
            ' Nothing and the collections may be empty.
            Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
            toReturn.Add("Vendor", _vendor)
            toReturn.Add("RequestForProposalDetail", _requestForProposalDetail)
            toReturn.Add("InventoryItemCollectionViaRequestForProposalDetail", _inventoryItemCollectionViaRequestForProposalDetail)

            Return toReturn
        End Function

        ''' <summary>Initializes the class with the passed in data. If a value for the primary key field is present, it will fetch the data, otherwise, the object will
        ''' be initialized as a new object.</summary>
        Protected Overridable Sub InitClassFetch(ByVal strRfpid As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
            OnInitializing()
            MyBase.Validator = validator
            ' Members are created before the fetch because a prefetch path fills them through
            ' SetRelatedEntityProperty during Fetch. Creating them after Fetch would overwrite the
            ' prefetched detail lines, items and vendor with empty members.
            InitClassMembers()
            MyBase.Fields = CreateFields()

            Dim wasSuccesful As Boolean = Fetch(strRfpid, prefetchPathToUse, Nothing, Nothing)
            ' A key that finds no row leaves the entity marked new, so a later save goes through
            ' InsertEntity with that key already in place rather than UpdateEntity.
            MyBase.IsNew = Not wasSuccesful

            OnInitialized()
        End Sub


        ''' <summary>Initializes the member collections and related entities objects of this entity.</summary>
        Private Sub InitClassMembers()
            _requestForProposalDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection(New RequestForProposalDetailEntityFactory())
            ' The detail collection is tied to this entity under the member name
            ' "RequestForProposal". The item collection below gets no such tie.
            _requestForProposalDetail.SetContainingEntityInfo(Me, "RequestForProposal")
            _alwaysFetchRequestForProposalDetail = False
            _alreadyFetchedRequestForProposalDetail = False
            _inventoryItemCollectionViaRequestForProposalDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection(New InventoryItemEntityFactory())
            _alwaysFetchInventoryItemCollectionViaRequestForProposalDetail = False
            _alreadyFetchedInventoryItemCollectionViaRequestForProposalDetail = False
            _vendor = Nothing
            ' By default a vendor that cannot be found yields an empty new VendorEntity, not
            ' Nothing.
            _vendorReturnsNewIfNotFound = True
            _alwaysFetchVendor = False
            _alreadyFetchedVendor = False


            ' Injection runs after the defaults above are set, so injected values are not
            ' overwritten by them.
            PerformDependencyInjection()
            OnInitClassMembersComplete()
        End Sub


        ''' <summary> Static initializer code used by Shared CTor for setting up custom property hashtables. </summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            ' _customProperties is left empty. Only per-field tables are added below.
            _customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
            Dim fieldHashtable As Dictionary(Of String, String) = Nothing

            ' Each field gets its own empty table, keyed by the field's property name. A field
            ' with no entry here has no table in FieldsCustomProperties.
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("CntId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrRfpid", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DtmDate", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrVendorId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("IntMaxLineNoDetail", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("BlnApproved", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DtmApprovalDate", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrApprovedBy", fieldHashtable)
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

        Private Sub DesetupSyncVendor(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            ' Detaching always ends with _vendor at Nothing, whatever the two flags say.
            PerformDesetupSyncRelatedEntity(_vendor, New PropertyChangedEventHandler(AddressOf OnVendorPropertyChanged), "Vendor", Relations.VendorEntityUsingStrVendorId, True, signalRelatedEntity, "RequestForProposal", resetFKFields, New Integer() {CInt(RequestForProposalFieldIndex.StrVendorId)})
            _vendor = Nothing
        End Sub

        Private Sub SetupSyncVendor(ByVal relatedEntity As IEntity)
            ' Assigning the instance that is already linked does nothing. Otherwise, the old
            ' vendor is detached with a signal and a foreign key reset before the new one is
            ' linked, so two vendors are never attached at once.
            If Not _vendor Is relatedEntity Then
                DesetupSyncVendor(True, True)
                _vendor = CType(relatedEntity, VendorEntity)
                PerformSetupSyncRelatedEntity(_vendor, New PropertyChangedEventHandler(AddressOf OnVendorPropertyChanged), "Vendor", Relations.VendorEntityUsingStrVendorId, True, _alreadyFetchedVendor, New String() {})
            End If
        End Sub


        ''' <summary> Handles property changed events of related entities and their fields.</summary>
        ''' <param name="sender">The sender of the event</param>
        ''' <param name="e">PropertyChangedEventArgs instance which contains the event data.</param>
        Private Sub OnVendorPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
            Select Case e.PropertyName
                Case Else
                    Exit Select
            End Select
        End Sub


        ''' <summary> Fetches the entity from the persistent storage.</summary>
        ''' <returns>True if Fetch succeeded and the entity was found in persistent storage, false otherwise</returns>
        Private Function Fetch(ByVal strRfpid As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
            Try
                OnFetch()
                Dim dao As IDao = CreateDAOInstance()
                ' The key is written straight into the field at index 1, not through the StrRfpid
                ' setter, before FetchExisting runs. The DAO then fills this same entity, so any
                ' other field values set on it are replaced by the stored row.
                MyBase.Fields(1).ForcedCurrentValueWrite(strRfpid)
                dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
                ' Success is judged from the fields' state after the DAO call, not from a return
                ' value. A key with no matching row leaves the state short of Fetched, so the
                ' method returns False and does not throw.
                Return (MyBase.Fields.State = EntityState.Fetched)
            Finally
                ' OnFetchComplete sits in Finally so it pairs with OnFetch even when the DAO
                ' throws.
                OnFetchComplete()
            End Try
        End Function


        ''' <summary>Creates new instance of DAO class which will be used for performing Fetch/Save and Delete actions.</summary>
        ''' <returns>DAO instance</returns>
        Protected Overrides Function CreateDAOInstance() As IDao
            Return DAOFactory.CreateRequestForProposalDAO()
        End Function

        ''' <summary>Creates new instance of the factory class for the current entity</summary>
        ''' <returns>EntityFactory instance</returns>
        Protected Overrides Function CreateEntityFactory() As IEntityFactory
            Return New RequestForProposalEntityFactory()
        End Function

        ''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
        Public Shared ReadOnly Property Relations() As RequestForProposalRelations
            Get
                ' Each access builds a new relations object, so callers may alter what they get
                ' back, as PrefetchPathInventoryItemCollectionViaRequestForProposalDetail does
                ' with aliases.
                Return New RequestForProposalRelations()
            End Get
        End Property

        ''' <summary>Container for static set customproperty hashtables, which are usually set in the deserialization constructor of this class during deserialization.</summary>
        Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
            Get
                Return RequestForProposalEntityBase._customProperties
            End Get
        End Property

        ''' <summary> Gets the prefetch path to the related entity of type 'RequestForProposalDetailEntity'</summary>
        Public Shared ReadOnly Property PrefetchPathRequestForProposalDetail() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection(), DirectCast(GetRelationsForField("RequestForProposalDetail")(0), IEntityRelation), CInt(EntityType.RequestForProposalEntity), CInt(EntityType.RequestForProposalDetailEntity), 0, Nothing, Nothing, Nothing, "RequestForProposalDetail", RelationType.OneToMany)
            End Get
        End Property

        ''' <summary>Gets the prefetch path to the related entity of type 'InventoryItemEntity'</summary>
        Public Shared ReadOnly Property PrefetchPathInventoryItemCollectionViaRequestForProposalDetail() As IPrefetchPathElement
            Get
                Dim toReturn As IEntityRelation = RequestForProposalEntityBase.Relations.RequestForProposalDetailEntityUsingStrRfpid
                ' Relations returns a new instance on every read, so setting aliases on this
                ' relation object does not change the relation seen by any other caller.
                toReturn.SetAliases(String.Empty, "RequestForProposalDetail_")

                ' For this many-to-many path, the element is given the first hop with its aliases.
                ' The full two-hop relation set is passed separately as the join path to the
                ' items.
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection(), toReturn, CInt(EntityType.RequestForProposalEntity), CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing, GetRelationsForField("InventoryItemCollectionViaRequestForProposalDetail"), "InventoryItemCollectionViaRequestForProposalDetail", RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary> Gets the prefetch path to the related entity of type 'VendorEntity'</summary>
        Public Shared ReadOnly Property PrefetchPathVendor() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(), DirectCast(GetRelationsForField("Vendor")(0), IEntityRelation), CInt(EntityType.RequestForProposalEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, Nothing, "Vendor", RelationType.ManyToOne)
            End Get
        End Property

        ''' <summary>Returns the full name for this entity, which is important for the DAO to find back persistence info for this entity.</summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property LLBLGenProEntityName() As String
            Get
                Return "RequestForProposalEntity"
            End Get
        End Property

        ''' <summary>Gets a hashtable with customproperties. The key of the dictionary is the fieldname the customproperty is for, the value is the value of the property. The type of the property value
        ''' is not determined by LLBLGen, and should most of the time be STRING.
        ''' <br/><br/>To store custom properties for fields, add tags in the field custom property tag as follows:
        ''' <code>[CustomPropertyName]CustomPropertyValue[/CustomPropertyName]</code>.  When more than one custom property is added for a field, the hashtable will contain
        ''' all custom properties.
        ''' </summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
            Get
                Return CustomProperties
            End Get
        End Property

        ''' <summary>Container for static set field customproperty hashtables, which are usually set in the deserialization constructor of this class during deserialization.</summary>
        Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return RequestForProposalEntityBase._fieldsCustomProperties
            End Get
        End Property

        ''' <summary>Gets a hashtable of field|custom properties hashes, which contain per fieldname (key in first hashtable) a hashtable of customproperty per name (key) and value
        ''' (value in 2nd hashtable). The type of the property value is not determined by LLBLGen, and should most of the time be STRING.
        ''' <br/><br/>To store custom properties for fields, add tags in the field custom property tag as follows:
        ''' <code>[CustomPropertyName]CustomPropertyValue[/CustomPropertyName]</code>.  When more than one custom property is added for a field, the hashtable will contain
        ''' all custom properties.
        ''' </summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return FieldsCustomProperties
            End Get
        End Property

        ''' <summary>The CntId property of the Entity RequestForProposal<br/><br/></summary>
        Public Overridable ReadOnly Property CntId() As Integer
            Get
                ' CntId has no setter, so it can only be filled by a fetch.
                Return CType(GetValue(RequestForProposalFieldIndex.CntId, True), Integer)
            End Get
        End Property
        ''' <summary>The StrRfpid property of the Entity RequestForProposal<br/><br/></summary>
        Public Overridable Property StrRfpid() As String
            Get
                Return CType(GetValue(RequestForProposalFieldIndex.StrRfpid, True), String)
            End Get
            Set(ByVal value As String)
                SetValue(RequestForProposalFieldIndex.StrRfpid, value, True)
            End Set
        End Property
        ''' <summary>The DtmDate property of the Entity RequestForProposal<br/><br/></summary>
        Public Overridable Property DtmDate() As Date
            Get
                Return CType(GetValue(RequestForProposalFieldIndex.DtmDate, True), Date)
            End Get
            Set(ByVal value As Date)
                SetValue(RequestForProposalFieldIndex.DtmDate, value, True)
            End Set
        End Property
        ''' <summary>The StrVendorId property of the Entity RequestForProposal<br/><br/></summary>
        Public Overridable Property StrVendorId() As String
            Get
                Return CType(GetValue(RequestForProposalFieldIndex.StrVendorId, True), String)
            End Get
            Set(ByVal value As String)
                SetValue(RequestForProposalFieldIndex.StrVendorId, value, True)
            End Set
        End Property
        ''' <summary>The StrRemarks property of the Entity RequestForProposal<br/><br/></summary>
        Public Overridable Property StrRemarks() As String
            Get
                Return CType(GetValue(RequestForProposalFieldIndex.StrRemarks, True), String)
            End Get
            Set(ByVal value As String)
                SetValue(RequestForProposalFieldIndex.StrRemarks, value, True)
            End Set
        End Property
        ''' <summary>The IntMaxLineNoDetail property of the Entity RequestForProposal<br/><br/></summary>
        Public Overridable Property IntMaxLineNoDetail() As Integer
            Get
                Return CType(GetValue(RequestForProposalFieldIndex.IntMaxLineNoDetail, True), Integer)
            End Get
            Set(ByVal value As Integer)
                SetValue(RequestForProposalFieldIndex.IntMaxLineNoDetail, value, True)
            End Set
        End Property
        ''' <summary>The BlnApproved property of the Entity RequestForProposal<br/><br/></summary>
        Public Overridable Property BlnApproved() As Boolean
            Get
                Return CType(GetValue(RequestForProposalFieldIndex.BlnApproved, True), Boolean)
            End Get
            Set(ByVal value As Boolean)
                SetValue(RequestForProposalFieldIndex.BlnApproved, value, True)
            End Set
        End Property
        ''' <summary>The DtmApprovalDate property of the Entity RequestForProposal<br/><br/></summary>
        Public Overridable Property DtmApprovalDate() As Nullable(Of Date)
            Get
                ' Unlike the other getters, this one reads with False as the second argument, and
                ' a Nothing result comes back as an empty Nullable(Of Date).
                Dim value As Object = GetValue(RequestForProposalFieldIndex.DtmApprovalDate, False)
                If (value Is Nothing) Then
                    Return Nothing
                Else
                    Return CType(value, Nullable(Of Date))
                End If
            End Get
            Set(ByVal value As Nullable(Of Date))
                SetValue(RequestForProposalFieldIndex.DtmApprovalDate, value, True)
            End Set
        End Property
        ''' <summary>The StrApprovedBy property of the Entity RequestForProposal<br/><br/></summary>
        Public Overridable Property StrApprovedBy() As String
            Get
                Return CType(GetValue(RequestForProposalFieldIndex.StrApprovedBy, True), String)
            End Get
            Set(ByVal value As String)
                SetValue(RequestForProposalFieldIndex.StrApprovedBy, value, True)
            End Set
        End Property
        ''' <summary>The SintRecVer property of the Entity RequestForProposal<br/><br/></summary>
        Public Overridable Property SintRecVer() As Short
            Get
                Return CType(GetValue(RequestForProposalFieldIndex.SintRecVer, True), Short)
            End Get
            Set(ByVal value As Short)
                SetValue(RequestForProposalFieldIndex.SintRecVer, value, True)
            End Set
        End Property
        ''' <summary>The DtmDateEntered property of the Entity RequestForProposal<br/><br/></summary>
        Public Overridable Property DtmDateEntered() As Date
            Get
                Return CType(GetValue(RequestForProposalFieldIndex.DtmDateEntered, True), Date)
            End Get
            Set(ByVal value As Date)
                SetValue(RequestForProposalFieldIndex.DtmDateEntered, value, True)
            End Set
        End Property
        ''' <summary>The StrUserName property of the Entity RequestForProposal<br/><br/></summary>
        Public Overridable Property StrUserName() As String
            Get
                Return CType(GetValue(RequestForProposalFieldIndex.StrUserName, True), String)
            End Get
            Set(ByVal value As String)
                SetValue(RequestForProposalFieldIndex.StrUserName, value, True)
            End Set
        End Property
        ''' <summary>The StrTerminalName property of the Entity RequestForProposal<br/><br/></summary>
        Public Overridable Property StrTerminalName() As String
            Get
                Return CType(GetValue(RequestForProposalFieldIndex.StrTerminalName, True), String)
            End Get
            Set(ByVal value As String)
                SetValue(RequestForProposalFieldIndex.StrTerminalName, value, True)
            End Set
        End Property
        ''' <summary>The StrVer property of the Entity RequestForProposal<br/><br/></summary>
        Public Overridable Property StrVer() As String
            Get
                Return CType(GetValue(RequestForProposalFieldIndex.StrVer, True), String)
            End Get
            Set(ByVal value As String)
                SetValue(RequestForProposalFieldIndex.StrVer, value, True)
            End Set
        End Property
        ''' <summary> Gets related entities as a collection, this being the 'one' side in a 1:n relationship.</summary>
        Public Overridable ReadOnly Property RequestForProposalDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection
            Get
                Return GetMultiRequestForProposalDetail(False)
            End Get
        End Property
        ''' <summary>Gets / sets a value indicating whether the property RequestForProposalDetail is always fetched from the database, even if already in memory.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchRequestForProposalDetail() As Boolean
            Get
                Return _alwaysFetchRequestForProposalDetail
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchRequestForProposalDetail = value
            End Set
        End Property

        ''' <summary>Gets / sets a value indicating whether the property RequestForProposalDetail is already fetched from the database.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedRequestForProposalDetail() As Boolean
            Get
                Return _alreadyFetchedRequestForProposalDetail
            End Get
            Set(ByVal value As Boolean)
                ' Turning the flag from True to False empties the collection, so the next read
                ' loads it from scratch. Setting it to True loads nothing.
                If _alreadyFetchedRequestForProposalDetail AndAlso Not value AndAlso (Not _requestForProposalDetail Is Nothing) Then
                    _requestForProposalDetail.Clear()
                End If
                _alreadyFetchedRequestForProposalDetail = value
            End Set
        End Property


        ''' <summary> Gets related entities of type 'InventoryItemEntity' using the relation through RequestForProposalDetail.</summary>
        Public Overridable ReadOnly Property InventoryItemCollectionViaRequestForProposalDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection
            Get
                Return GetMultiInventoryItemCollectionViaRequestForProposalDetail(False)
            End Get
        End Property

        ''' <summary>Gets / sets a value indicating whether the property InventoryItemCollectionViaRequestForProposalDetail is always fetched from the database, even if already in memory.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchInventoryItemCollectionViaRequestForProposalDetail() As Boolean
            Get
                Return _alwaysFetchInventoryItemCollectionViaRequestForProposalDetail
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchInventoryItemCollectionViaRequestForProposalDetail = value
            End Set
        End Property

        ''' <summary>Gets / sets a value indicating whether the property InventoryItemCollectionViaRequestForProposalDetail is already fetched from the database.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedInventoryItemCollectionViaRequestForProposalDetail() As Boolean
            Get
                Return _alreadyFetchedInventoryItemCollectionViaRequestForProposalDetail
            End Get
            Set(ByVal value As Boolean)
                ' Turning the flag from True to False empties the item collection, so the next
                ' read reloads it. Setting it to True loads nothing.
                If _alreadyFetchedInventoryItemCollectionViaRequestForProposalDetail AndAlso Not value AndAlso (Not _inventoryItemCollectionViaRequestForProposalDetail Is Nothing) Then
                    _inventoryItemCollectionViaRequestForProposalDetail.Clear()
                End If
                _alreadyFetchedInventoryItemCollectionViaRequestForProposalDetail = value
            End Set
        End Property


        ''' <summary>Gets / sets related entity of type 'VendorEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, null is returned..</summary>
        <Browsable(False)> _
        Public Overridable Property Vendor() As VendorEntity
            Get
                Return GetSingleVendor(False)
            End Get
            Set(ByVal value As VendorEntity)
                ' During deserialization the vendor is linked directly. Otherwise the change is
                ' made from the vendor's side, naming this entity's member there as
                ' "RequestForProposal".
                If MyBase.IsDeserializing Then
                    SetupSyncVendor(value)
                Else
                    If value Is Nothing Then
                        ' Setting Nothing when no vendor is linked does nothing.
                        If Not _vendor Is Nothing Then
                            _vendor.UnsetRelatedEntity(Me, "RequestForProposal")
                        End If
                    Else
                        ' Assigning the vendor that is already linked does nothing.
                        If Not _vendor Is value Then
                            value.SetRelatedEntity(Me, "RequestForProposal")
                        End If
                    End If
                End If
            End Set
        End Property

        ''' <summary>Gets / sets a value indicating whether the property Vendor is always fetched from the database, even if already in memory.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchVendor() As Boolean
            Get
                Return _alwaysFetchVendor
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchVendor = value
            End Set
        End Property

        ''' <summary>Gets / sets a value indicating whether the property Vendor is already fetched from the database.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedVendor() As Boolean
            Get
                Return _alreadyFetchedVendor
            End Get
            Set(ByVal value As Boolean)
                ' Turning the flag off drops the vendor reference without detaching it, and
                ' StrVendorId keeps its value. The next Vendor read queries again.
                If _alreadyFetchedVendor AndAlso Not value Then
                    _vendor = Nothing
                End If

                _alreadyFetchedVendor = value
            End Set
        End Property

        ''' <summary> Gets / sets a value indicating whether this entity will return a new instance of the Vendor property when the related entity can't be found in the database.</summary>
        <Browsable(False)> _
        Public Property VendorReturnsNewIfNotFound() As Boolean
            Get
                Return _vendorReturnsNewIfNotFound
            End Get
            Set(ByVal value As Boolean)
                _vendorReturnsNewIfNotFound = value
            End Set
        End Property

        ''' <summary>Returns the hierarchy type of this entity in an inheritance hierarchy</summary>
        <Browsable(False), XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
            Get
                Return InheritanceHierarchyType.None
            End Get
        End Property

        ''' <summary>Returns wether or not this entity is a subtype in an inheritance hierarchy</summary>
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
                Return CInt(LORLETO.MelvoLor.DAL.EntityType.RequestForProposalEntity)
            End Get
        End Property

        ''' <summary>Names of the members which represent related entities or entity collections.</summary>
        Public NotInheritable Class MemberNames
            ''' <summary>
            ''' These strings must match the names used in GetRelationsForField,
            ''' SetRelatedEntityProperty, SetRelatedEntity and GetRelatedData.
            ''' </summary>
            Public Shared ReadOnly Vendor As String = "Vendor"
            Public Shared ReadOnly RequestForProposalDetail As String = "RequestForProposalDetail"
            Public Shared ReadOnly InventoryItemCollectionViaRequestForProposalDetail As String = "InventoryItemCollectionViaRequestForProposalDetail"

            Private Sub New()
            End Sub
        End Class

    End Class
End Namespace
