Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace EntityClasses
    <Serializable()> _
    Public MustInherit Class StockWasteEntityBase
        Inherits CommonEntityBase

#Region "Class Member Declarations"
        Private WithEvents _stockWasteDetail As LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteDetailCollection
        Private _alwaysFetchStockWasteDetail, _alreadyFetchedStockWasteDetail As Boolean
        Private WithEvents _inventoryItemCollectionViaStockWasteDetail As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection
        Private _alwaysFetchInventoryItemCollectionViaStockWasteDetail, _alreadyFetchedInventoryItemCollectionViaStockWasteDetail As Boolean
        Private WithEvents _warehouse As WarehouseEntity
        Private _alwaysFetchWarehouse, _alreadyFetchedWarehouse, _warehouseReturnsNewIfNotFound As Boolean

        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

        ''' <summary>
        ''' The custom property tables are built once per type and shared by all instances.
        ''' </summary>
        Shared Sub New()
            SetupCustomPropertyHashtables()
        End Sub

#End Region

#Region "Class Constructors"
        ''' <summary>CTor</summary>
        Public Sub New()
            ' An instance built without a PK starts out new, with no fetch.
            Me.InitClassEmpty(Nothing)
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="strStockWasteId">PK value for StockWaste which data should be fetched into this StockWaste object</param>
        Public Sub New(ByVal strStockWasteId As System.String)
            ' If no row matches the id, the instance stays new.
            Me.InitClassFetch(strStockWasteId, Nothing, Nothing)
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="strStockWasteId">PK value for StockWaste which data should be fetched into this StockWaste object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use, overruling the path pre-defined at design time</param>
        Public Sub New(ByVal strStockWasteId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
            Me.InitClassFetch(strStockWasteId, Nothing, prefetchPathToUse)
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="strStockWasteId">PK value for StockWaste which data should be fetched into this StockWaste object</param>
        ''' <param name="validator">The validator object for this StockWasteEntity which will validate the fields</param>
        Public Sub New(ByVal strStockWasteId As System.String, ByVal validator As IValidator)
            Me.InitClassFetch(strStockWasteId, validator, Nothing)
        End Sub

        ''' <summary>Protected constructor for deserialization.</summary>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' The names read here must match the names written in GetObjectData exactly. A missing
            ' name makes deserialization throw.
            Me._stockWasteDetail = CType(info.GetValue("_stockWasteDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteDetailCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteDetailCollection)
            Me._alwaysFetchStockWasteDetail = info.GetBoolean("_alwaysFetchStockWasteDetail")
            Me._alreadyFetchedStockWasteDetail = info.GetBoolean("_alreadyFetchedStockWasteDetail")
            Me._inventoryItemCollectionViaStockWasteDetail = CType(info.GetValue("_inventoryItemCollectionViaStockWasteDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection)
            Me._alwaysFetchInventoryItemCollectionViaStockWasteDetail = info.GetBoolean("_alwaysFetchInventoryItemCollectionViaStockWasteDetail")
            Me._alreadyFetchedInventoryItemCollectionViaStockWasteDetail = info.GetBoolean("_alreadyFetchedInventoryItemCollectionViaStockWasteDetail")
            Me._warehouse = CType(info.GetValue("_warehouse", GetType(WarehouseEntity)), WarehouseEntity)
            If (Not Me._warehouse Is Nothing) Then
                ' Event handlers are not serialized. The AfterSave handler on a deserialized
                ' warehouse is therefore attached again here.
                AddHandler Me._warehouse.AfterSave, AddressOf OnEntityAfterSave
            End If
            Me._warehouseReturnsNewIfNotFound = info.GetBoolean("_warehouseReturnsNewIfNotFound")
            Me._alwaysFetchWarehouse = info.GetBoolean("_alwaysFetchWarehouse")
            Me._alreadyFetchedWarehouse = info.GetBoolean("_alreadyFetchedWarehouse")

            ' This runs only after all members are restored, so the fix-up sees the complete
            ' entity.
            Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
        End Sub

        ''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized. Serializes members of this entity class and uses the base class' implementation to serialize the rest.</summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            Dim entity As IEntity = Nothing
            Dim collection As IEntityCollection = Nothing

            entity = Nothing
            collection = Nothing
            ' The related objects are written only while the entity is not marked for deletion.
            ' Otherwise Nothing is stored under the same name, so the reader still finds every
            ' name.
            If Not Me.MarkedForDeletion Then
                collection = Me._stockWasteDetail
            End If
            info.AddValue("_stockWasteDetail", collection)
            info.AddValue("_alwaysFetchStockWasteDetail", Me._alwaysFetchStockWasteDetail)
            info.AddValue("_alreadyFetchedStockWasteDetail", Me._alreadyFetchedStockWasteDetail)
            collection = Nothing
            If Not Me.MarkedForDeletion Then
                collection = Me._inventoryItemCollectionViaStockWasteDetail
            End If
            info.AddValue("_inventoryItemCollectionViaStockWasteDetail", collection)
            info.AddValue("_alwaysFetchInventoryItemCollectionViaStockWasteDetail", Me._alwaysFetchInventoryItemCollectionViaStockWasteDetail)
            info.AddValue("_alreadyFetchedInventoryItemCollectionViaStockWasteDetail", Me._alreadyFetchedInventoryItemCollectionViaStockWasteDetail)
            entity = Nothing
            If Not Me.MarkedForDeletion Then
                entity = Me._warehouse
            End If
            info.AddValue("_warehouse", entity)
            info.AddValue("_warehouseReturnsNewIfNotFound", Me._warehouseReturnsNewIfNotFound)
            info.AddValue("_alwaysFetchWarehouse", Me._alwaysFetchWarehouse)
            info.AddValue("_alreadyFetchedWarehouse", Me._alreadyFetchedWarehouse)

            ' The base class writes its own values into the same SerializationInfo.
            ' SerializationInfo rejects a duplicate name, so the member names used here must not
            ' clash with the base class's names.
            MyBase.GetObjectData(info, context)
        End Sub
#End Region

#Region "Class Methods"
        ''' <summary>Performs the desync setup when a FK field is changed. Is used to remove entities from collections which have to be sorted
        ''' at save time and assure that it's clear that the entity has to be saved when the fk values are out of sync for a 1:1 relation.</summary>
        ''' <param name="fieldIndex">FieldIndex intance for the FK field which has changed</param>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            Dim fieldIndexAsEnum As StockWasteFieldIndex = CType(fieldIndex, StockWasteFieldIndex)

            Select Case fieldIndexAsEnum

                ' When StrWarehouseFromId changes, the held warehouse no longer matches it. The
                ' old warehouse is told to drop this entity, the FK is not reset because it
                ' already holds the new value, and the fetched flag is cleared so the next read
                ' loads the warehouse for the new id.
                Case StockWasteFieldIndex.StrWarehouseFromId
                    DesetupSyncWarehouse(True, False)
                    Me._alreadyFetchedWarehouse = False
                Case Else
                    ' FK fields of other relations are handled by the base class.
                    MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
            End Select
        End Sub

        ''' <summary>Gets the inheritance info provider singleton instance, used by inheriting classes</summary>
        Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
            Return LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance()
        End Function

        ''' <summary>Performs post-deserialization work, meant for custom stuff not automatically persisted in an XML file</summary>
        Protected Overrides Sub PostReadXmlFixups()
            ' After an XML read, the loaded flags are derived from the content. For example, XML
            ' with 3 detail lines gives True and no refetch. XML with 0 lines gives False, so the
            ' first read of StockWasteDetail queries the database.
            Me._alreadyFetchedStockWasteDetail = (Me._stockWasteDetail.Count > 0)
            Me._alreadyFetchedInventoryItemCollectionViaStockWasteDetail = (Me._inventoryItemCollectionViaStockWasteDetail.Count > 0)
            ' The warehouse counts as loaded only if one was present in the XML.
            Me._alreadyFetchedWarehouse = (Not Me._warehouse Is Nothing)
        End Sub

        ''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
        ''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
        ''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
        Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As RelationCollection
            Return GetRelationsForField(fieldName)
        End Function

        ''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
        ''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
        ''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
        Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As RelationCollection
            Dim toReturn As New RelationCollection()
            Select Case fieldName
                Case "Warehouse"
                    toReturn.Add(Relations.WarehouseEntityUsingStrWarehouseFromId)
                Case "StockWasteDetail"
                    toReturn.Add(Relations.StockWasteDetailEntityUsingStrStockWasteId)
                Case "InventoryItemCollectionViaStockWasteDetail"
                    ' The m:n path has two legs joined through the detail lines. StockWaste is
                    ' aliased "StockWasteEntity__" and the detail table "StockWasteDetail_", and
                    ' the item side gets no alias. The filter in
                    ' GetMultiInventoryItemCollectionViaStockWasteDetail and the prefetch path
                    ' element both depend on these exact alias strings.
                    toReturn.Add(Relations.StockWasteDetailEntityUsingStrStockWasteId, "StockWasteEntity__", "StockWasteDetail_", JoinHint.None)
                    ' The second leg starts from the "StockWasteDetail_" alias used by the first
                    ' leg, so the two legs chain into one join. The item table keeps the empty
                    ' alias because the collection being fetched is that entity's own table.
                    toReturn.Add(StockWasteDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "StockWasteDetail_", String.Empty, JoinHint.None)
            End Select
            Return toReturn
        End Function


        ''' <summary>Sets the related entity property to the entity specified. For example, if the related entity is a CustomerEntity, propertyName
        ''' can be "Customer". In the latter case, the Customer property of this entity will be set to the entity specified in entity</summary>
        ''' <param name="propertyName">Name of the property in which to set entity</param>
        ''' <param name="entity">Entity to set as the related entity to this entity</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
            Select Case propertyName
                Case "Warehouse"
                    ' The flag is set before the assignment. When the assignment leads into
                    ' SetupSyncWarehouse, that method passes the flag on and so sees True.
                    Me._alreadyFetchedWarehouse = True
                    Me.Warehouse = CType(entity, WarehouseEntity)
                Case "StockWasteDetail"
                    ' The flag is set before the property access below. StockWasteDetail then
                    ' returns the collection without starting a lazy fetch from the database.
                    Me._alreadyFetchedStockWasteDetail = True
                    ' A Nothing entity still marks the collection as loaded. No related rows were
                    ' found, and later reads do not query for them.
                    If Not entity Is Nothing Then
                        Me.StockWasteDetail.Add(CType(entity, StockWasteDetailEntity))
                    End If
                Case "InventoryItemCollectionViaStockWasteDetail"
                    Me._alreadyFetchedInventoryItemCollectionViaStockWasteDetail = True
                    If Not entity Is Nothing Then
                        Me.InventoryItemCollectionViaStockWasteDetail.Add(CType(entity, InventoryItemEntity))
                    End If
            End Select
        End Sub

        ''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
        ''' <param name="relatedEntity">Entity to set as the related entity of this entity</param>
        ''' <param name="fieldName">Name of the field the entity is related to.</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
            Select Case fieldName
                Case "Warehouse"
                    SetupSyncWarehouse(relatedEntity)
                Case "StockWasteDetail"
                    ' The field is used directly, not the property, so adding a line here never
                    ' triggers a lazy load.
                    Me._stockWasteDetail.Add(CType(relatedEntity, StockWasteDetailEntity))
            End Select
        End Sub

        ''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
        ''' <param name="relatedEntity">Entity to unset as the related entity of this entity</param>
        ''' <param name="fieldName">Name of the field the entity is related to.</param>
        ''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As System.String, ByVal signalRelatedEntityManyToOne As Boolean)
            Select Case fieldName
                Case "Warehouse"
                    ' This call comes from the warehouse side, so the warehouse is not signalled
                    ' back, which avoids a loop. The FK fields are reset because the link is being
                    ' removed.
                    DesetupSyncWarehouse(False, True)
                Case "StockWasteDetail"
                    MyBase.PerformRelatedEntityRemoval(Me._stockWasteDetail, relatedEntity, signalRelatedEntityManyToOne)
            End Select
        End Sub

        ''' <summary>Gets a list of all entities this entity references what means they are below this entity in the physical model.</summary>
        ''' <returns>Generic collection of IEntity objects.</returns>
        Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
            ' This list is always empty for this entity type.
            Dim toReturn As List(Of IEntity) = New List(Of IEntity)()


            Return toReturn
        End Function

        ''' <summary>Gets a list of all entities which this entity references what means they are higher in the physical model.</summary>
        ''' <returns>Generic collection of IEntity objects.</returns>
        Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
            ' Only the warehouse is listed, and only when it is held. The field is read directly,
            ' so building this list never lazy-loads the warehouse.
            Dim toReturn As List(Of IEntity) = New List(Of IEntity)()

            If Not Me._warehouse Is Nothing Then
                toReturn.Add(Me._warehouse)
            End If

            Return toReturn
        End Function

        ''' <summary>Gets a list of all entity collections this entity references what means they are below this entity in the physical model.</summary>
        ''' <returns>Generic collection of IEntityCollection objects.</returns>
        Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
            Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
            ' Only the detail lines are returned. Code that walks the member collections never
            ' sees the InventoryItem collection reached through those lines.
            toReturn.Add(Me._stockWasteDetail)
            Return toReturn
        End Function

        ''' <summary>Fetches the contents of this entity from the persistent storage using the primary key</summary>
        ''' <param name="strStockWasteId">PK value for StockWaste which data should be fetched into this StockWaste object</param>
        Public Function FetchUsingPK(ByVal strStockWasteId As System.String) As Boolean
            Return FetchUsingPK(strStockWasteId, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Fetches the contents of this entity from the persistent storage using the primary key</summary>
        ''' <param name="strStockWasteId">PK value for StockWaste which data should be fetched into this StockWaste object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use, overruling the path pre-defined at design time</param>
        Public Function FetchUsingPK(ByVal strStockWasteId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Return FetchUsingPK(strStockWasteId, prefetchPathToUse, Nothing, Nothing)
        End Function

        ''' <summary>Fetches the contents of this entity from the persistent storage using the primary key</summary>
        ''' <param name="strStockWasteId">PK value for StockWaste which data should be fetched into this StockWaste object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use, overruling the path pre-defined at design time</param>
        ''' <param name="contextToUse">Context to be used for fetch</param>
        Public Function FetchUsingPK(ByVal strStockWasteId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
            Return Fetch(strStockWasteId, prefetchPathToUse, contextToUse, Nothing)
        End Function

        ''' <summary>Fetches the contents of this entity from the persistent storage using the primary key</summary>
        ''' <param name="strStockWasteId">PK value for StockWaste which data should be fetched into this StockWaste object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use, overruling the path pre-defined at design time</param>
        ''' <param name="contextToUse">Context to be used for fetch</param>
        ''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList object to add the excluded or included fields for this fetch action.</param>
        Public Function FetchUsingPK(ByVal strStockWasteId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
            Return Fetch(strStockWasteId, prefetchPathToUse, contextToUse, excludedIncludedFields)
        End Function

        ''' <summary>Refetches this entity from the persistent storage</summary>
        Public Overrides Function Refetch() As Boolean
            ' The refetch uses the StrStockWasteId value currently in memory.
            Return Fetch(Me.StrStockWasteId, Nothing, Nothing, Nothing)
        End Function


        ''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
        ''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
        ''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As StockWasteFieldIndex) As Boolean
            Return Me.Fields(CInt(fieldIndex)).IsNull
        End Function

        ''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
        ''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
        ''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As StockWasteFieldIndex) As Boolean
            Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
        End Function

        ''' <summary>Returns a collection with all relations the entity of type 'StockWaste' has.</summary>
        ''' <returns>A ReleationCollection object.</returns>
        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            Return (New LORLETO.MelvoLor.DAL.RelationClasses.StockWasteRelations()).GetAllRelations()
        End Function


        ''' <summary>Retrieves all related entities of type 'StockWasteDetailEntity' using an relation of type '1:n'. If the parameter forceFetch is true, the entities
        ''' will be fetched from the persistent storage, even if they are already in memory</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory representation of the related entity and will refetch
        ''' the entities from the persistent storage</param>
        Public Function GetMultiStockWasteDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteDetailCollection
            ' The collection's current factory is passed on, so a factory set by an earlier call
            ' keeps applying.
            Return GetMultiStockWasteDetail(forceFetch, Me._stockWasteDetail.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves all related entities of type 'StockWasteDetailEntity' using an relation of type '1:n'. If the parameter forceFetch is true, the entities
        ''' will be fetched from the persistent storage, even if they are already in memory</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory representation of the related entity and will refetch
        ''' the entities from the persistent storage</param>
        ''' <param name="entityFactoryToUse">if specified, uses this factory as the EntityFactory instance to produce the empty entity collection object.</param>
        Public Function GetMultiStockWasteDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteDetailCollection
            Return GetMultiStockWasteDetail(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves all related entities of type 'StockWasteDetailEntity' using an relation of type '1:n'. If the parameter forceFetch is true, the entities
        ''' will be fetched from the persistent storage, even if they are already in memory</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory representation of the related entity and will refetch
        ''' the entities from the persistent storage</param>
        ''' <param name="filter">Extra filter to limit the resultset. Specify Nothing to omit filtering other than what's required for this fetch logic.</param>
        Public Function GetMultiStockWasteDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteDetailCollection
            Return GetMultiStockWasteDetail(forceFetch, Me._stockWasteDetail.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>Retrieves all related entities of type 'StockWasteDetailEntity' using an relation of type '1:n'. If the parameter forceFetch is true, the entities
        ''' will be fetched from the persistent storage, even if they are already in memory</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory representation of the related entity and will refetch
        ''' the entities from the persistent storage</param>
        ''' <param name="entityFactoryToUse">if specified, uses this factory as the EntityFactory instance to produce the empty entity collection object.</param>
        ''' <param name="filter">Extra filter to limit the resultset. Specify Nothing to omit filtering other than what's required for this fetch logic.</param>
        Public Overridable Function GetMultiStockWasteDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteDetailCollection
            ' The lazy load is skipped while serializing, while deserializing and in design mode,
            ' so none of those ever opens a database query. Otherwise it runs when the collection
            ' was never loaded, when a refetch is forced, or when AlwaysFetch is on.
            If ((Not _alreadyFetchedStockWasteDetail) Or forceFetch Or _alwaysFetchStockWasteDetail) AndAlso Not Me.IsSerializing AndAlso _
                Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                ' The collection is enlisted in this entity's transaction so that the fetch runs
                ' inside the same transaction. It is enlisted only once.
                If Me.ParticipatesInTransaction AndAlso Not _stockWasteDetail.ParticipatesInTransaction Then
                    Me.Transaction.Add(_stockWasteDetail)
                End If
                ' Without forceFetch, the fetched rows are merged into the collection and the
                ' collection is not cleared first, so lines added in memory stay. With forceFetch,
                ' the collection is cleared and rebuilt, and any in-memory changes are lost.
                Me._stockWasteDetail.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    Me._stockWasteDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                ' This loads the detail rows whose foreign key points at this entity. Filter only
                ' narrows that set further, and Nothing adds no extra condition.
                Me._stockWasteDetail.GetMultiManyToOne(Nothing, Me, Filter)
                ' The flag is reset so that later GetMulti calls made directly on the collection
                ' clear it as usual.
                Me._stockWasteDetail.SuppressClearInGetMulti = False
                ' The flag is set even when no rows came back. An empty result is therefore not
                ' re-queried on the next property read unless the fetch is forced or AlwaysFetch
                ' is on.
                _alreadyFetchedStockWasteDetail = True
            End If
            Return _stockWasteDetail
        End Function

        ''' <summary>Sets the collection parameters for the collection for 'StockWasteDetail'. These settings will be taken into account
        ''' when the property StockWasteDetail is requested or GetMultiStockWasteDetail is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting.</param>
        Public Overridable Sub SetCollectionParametersStockWasteDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            Me._stockWasteDetail.SortClauses = sortClauses
            ' These settings apply from the next fetch onward. Rows already held are not re-sorted
            ' or trimmed.
            Me._stockWasteDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>Retrieves all related entities of type 'InventoryItemEntity' using an relation of type 'm:n'. If the parameter forceFetch is true, the entities
        ''' will be fetched from the persistent storage, even if they are already in memory</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory representation of the related entity and will refetch
        ''' the entities from the persistent storage</param>
        Public Function GetMultiInventoryItemCollectionViaStockWasteDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection
            ' The m:n fetch has no overload with an extra filter. The only condition used is this
            ' entity's id.
            Return GetMultiInventoryItemCollectionViaStockWasteDetail(forceFetch, Me._inventoryItemCollectionViaStockWasteDetail.EntityFactoryToUse)
        End Function

        ''' <summary>Retrieves all related entities of type 'InventoryItemEntity' using an relation of type 'm:n'. If the parameter forceFetch is true, the entities
        ''' will be fetched from the persistent storage, even if they are already in memory</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory representation of the related entity and will refetch
        ''' the entities from the persistent storage</param>
        ''' <param name="entityFactoryToUse">if specified, uses this factory as the EntityFactory instance to produce the empty entity collection object.</param>
        Public Overridable Function GetMultiInventoryItemCollectionViaStockWasteDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection
            If ((Not _alreadyFetchedInventoryItemCollectionViaStockWasteDetail) Or forceFetch Or _alwaysFetchInventoryItemCollectionViaStockWasteDetail) AndAlso Not Me.IsSerializing AndAlso _
                Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _inventoryItemCollectionViaStockWasteDetail.ParticipatesInTransaction Then
                    Me.Transaction.Add(_inventoryItemCollectionViaStockWasteDetail)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The alias "StockWasteEntity__" must match the alias given to the StockWaste side
                ' in GetRelationsForField at the "InventoryItemCollectionViaStockWasteDetail"
                ' case. If it is renamed in only one place, the predicate refers to a table alias
                ' that the join does not contain.
                filter.Add(New FieldCompareValuePredicate(StockWasteFields.StrStockWasteId, ComparisonOperator.Equal, Me.StrStockWasteId, "StockWasteEntity__"))
                Me._inventoryItemCollectionViaStockWasteDetail.SuppressClearInGetMulti = Not forceFetch
                If (Not entityFactoryToUse Is Nothing) Then
                    Me._inventoryItemCollectionViaStockWasteDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                Me._inventoryItemCollectionViaStockWasteDetail.GetMulti(filter, GetRelationsForField("InventoryItemCollectionViaStockWasteDetail"))
                Me._inventoryItemCollectionViaStockWasteDetail.SuppressClearInGetMulti = False
                _alreadyFetchedInventoryItemCollectionViaStockWasteDetail = True
            End If
            Return _inventoryItemCollectionViaStockWasteDetail
        End Function

        ''' <summary>Sets the collection parameters for the collection for 'InventoryItemCollectionViaStockWasteDetail'. These settings will be
        ''' taken into account when the property InventoryItemCollectionViaStockWasteDetail is requested or GetMultiInventoryItemCollectionViaStockWasteDetail is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting.</param>
        Public Overridable Sub SetCollectionParametersInventoryItemCollectionViaStockWasteDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters
            Me._inventoryItemCollectionViaStockWasteDetail.SortClauses = sortClauses
            Me._inventoryItemCollectionViaStockWasteDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>Retrieves the related entity of type 'WarehouseEntity', using a relation of type 'n:1'</summary>
        ''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
        Public Overridable Function GetSingleWarehouse() As WarehouseEntity
            Return GetSingleWarehouse(False)
        End Function

        ''' <summary>Retrieves the related entity of type 'WarehouseEntity', using a relation of type 'n:1'. If the parameter forceFetch is true, the entity
        ''' will be fetched from the persistent storage, even if it is already in memory</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory representation of the referred entity and will refetch
        ''' the entity from the persistent storage</param>
        ''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
        Public Overridable Function GetSingleWarehouse(ByVal forceFetch As Boolean) As WarehouseEntity
            If (Not _alreadyFetchedWarehouse Or forceFetch Or _alwaysFetchWarehouse) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                ' The decision whether to query for the warehouse is left to the runtime, based on
                ' this entity's FK value for the warehouse relation.
                Dim refetchRequired As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.WarehouseEntityUsingStrWarehouseFromId)
                Dim entityToFetch As New WarehouseEntity()
                If Me.ParticipatesInTransaction Then
                    ' The candidate entity joins the transaction before its fetch so that it reads
                    ' within the same transaction. It is removed again below if nothing was found.
                    Me.Transaction.Add(entityToFetch)
                End If
                Dim success As Boolean = False
                If refetchRequired Then
                    success = entityToFetch.FetchUsingPK(Me.StrWarehouseFromId)
                End If

                If success Then
                    If Not Me.ActiveContext Is Nothing Then
                        ' re-associate with Context
                        entityToFetch = CType(Me.ActiveContext.Get(entityToFetch), WarehouseEntity)
                    End If
                    ' Assigning through the Warehouse property keeps both sides of the relation in
                    ' step.
                    Me.Warehouse = entityToFetch
                ElseIf Me._warehouseReturnsNewIfNotFound Then
                    ' With ReturnsNewIfNotFound on, an empty new WarehouseEntity is assigned when
                    ' a lookup was attempted, or when no lookup was needed and no warehouse is
                    ' held yet. A warehouse already held without a lookup is kept.
                    If refetchRequired OrElse Not refetchRequired AndAlso Me._warehouse Is Nothing Then
                        Me.Warehouse = entityToFetch
                    End If
                Else
                    ' With ReturnsNewIfNotFound off, a failed or skipped lookup leaves Warehouse
                    ' as Nothing.
                    Me.Warehouse = Nothing
                End If
                ' Only a successful fetch counts as loaded. After a miss, or when an empty
                ' placeholder was returned, the next read of Warehouse tries the database again.
                _alreadyFetchedWarehouse = success
                If Me.ParticipatesInTransaction AndAlso Not success Then
                    ' A candidate that found nothing must not stay enlisted in the transaction.
                    Me.Transaction.Remove(entityToFetch)
                End If
            End If
            Return Me._warehouse
        End Function

        ''' <summary>Adds the internals to the active context.</summary>
        Protected Overrides Sub AddInternalsToContext()
            ' The context is pushed down to the related collections and to a held warehouse, so
            ' that entities fetched through them join the same context. An unloaded warehouse is
            ' skipped.
            Me._stockWasteDetail.ActiveContext = Me.ActiveContext
            Me._inventoryItemCollectionViaStockWasteDetail.ActiveContext = Me.ActiveContext
            If Not Me._warehouse Is Nothing Then
                Me._warehouse.ActiveContext = Me.ActiveContext
            End If
        End Sub

        ''' <summary>Inserts the entity into the persistent storage and returns the result of the action.</summary>
        ''' <returns>True on success, false otherwise.</returns>
        Protected Overrides Function InsertEntity() As Boolean
            Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.StockWasteDAO = CType(Me.CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.StockWasteDAO)
            Return dao.AddNew(Me.Fields, Me.Transaction)
        End Function

        ''' <summary>Updates the entity to the persistent storage and returns the result of the action.</summary>
        ''' <returns>True on success, false otherwise.</returns>
        Protected Overrides Function UpdateEntity() As Boolean
            Dim dao As DaoClasses.StockWasteDAO = CType(Me.CreateDAOInstance(), DaoClasses.StockWasteDAO)
            Return dao.UpdateExisting(Me.Fields, Me.Transaction)
        End Function

        ''' <summary>Updates the entity to the persistent storage and returns the result of the action, using the predicate expression stored in the <paramref name="updateRestriction"/>
        ''' parameter as the update restriction</summary>
        ''' <returns>True on success, false otherwise.</returns>
        Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
            Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.StockWasteDAO = CType(Me.CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.StockWasteDAO)
            Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
        End Function

        ''' <summary>Initializes this instance of the DAO class in an empty state (without value).</summary>
        ''' <param name="validatorToUse">The validator object for this StockWasteEntity which will validate the fields</param>
        ''' <remarks>Calls OnInitializing/ OnInitialized.</remarks>
        Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
            ' For an empty instance, the fields are created before the members. No fetch happens,
            ' so IsNew stays True.
            OnInitializing()

            'fields
            Me.Fields = CreateFields()
            Me.IsNew = True

            'validator
            Me.Validator = validatorToUse

            'initialize members mapped to a FieldStruct
            InitClassMembers()

            ' Init Complete
            OnInitialized()
        End Sub


        ''' <summary>Creates the fields collection object for this particular hierarchy and sets up the fields</summary>
        ''' <remarks>Is called for tasks like clone, deserialization in constructor etc.</remarks>
        Protected Overridable Function CreateFields() As IEntityFields
            ' The field set created here is the one Fetch fills and the save methods write.
            Return EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.StockWasteEntity)
        End Function

        ''' <summary>Creates a new transaction object</summary>
        ''' <param name="levelOfIsolation">The level of isolation.</param>
        ''' <param name="name">The name.</param>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
            Return New HelperClasses.Transaction(levelOfIsolation, name)
        End Function

        ''' <summary>Creates a new instance of the TypedDefaultValue class which has to hold the default values for every field.</summary>
        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return New HelperClasses.TypeDefaultValue()
        End Function

        ''' <summary>Returns a dictionary with related entities, for prefetch uses, which aren't stored in member variables directly. So related
        ''' data which is held by references elsewhere. The related data is returned in the apropriate collection type, if a collection is returned.
        ''' The key into the dictionary is the field name in the current entity's fields they're mapped on.</summary>
        ''' <returns>Dictionary with reference related entities for prefetch purposes</returns>
        Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
            Dim toReturn As New Dictionary(Of String, Object)()
            ' The keys are the same member names used by SetRelatedEntityProperty and MemberNames.
            ' The warehouse value is Nothing when none is held.
            toReturn.Add("Warehouse", Me._warehouse)
            toReturn.Add("StockWasteDetail", Me._stockWasteDetail)
            toReturn.Add("InventoryItemCollectionViaStockWasteDetail", Me._inventoryItemCollectionViaStockWasteDetail)
            Return toReturn
        End Function

        ''' <summary>Initializes this instance of the DAO class using the Primary Key value specified. It will fetch the data from the persistent
        ''' storage, so it in fact constructs a new instance of this class using the values found in the persistent storage.</summary>
        ''' <param name="strStockWasteId">PK value for StockWaste which data should be fetched into this StockWaste object</param>
        ''' <param name="validator">The validator object for this StockWasteEntity which will validate the fields</param>
        ''' <remarks>Calls OnInitializing / OnInitialized</remarks>
        Protected Overridable Sub InitClassFetch(ByVal strStockWasteId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
            ' Members are initialized before the fetch because a prefetch path fills the
            ' collections that InitClassMembers creates.
            OnInitializing()

            'validator
            Me.Validator = validator
            'initialize members mapped to a FieldStruct
            InitClassMembers()

            Me.Fields = CreateFields()
            ' If no row matches the id, the fetch returns False and the entity stays new. The PK
            ' written during Fetch remains, so a later save inserts a record with that id.
            Dim success As Boolean = Me.Fetch(strStockWasteId, prefetchPathToUse, Nothing, Nothing)
            ' Success means the row was found and the entity now holds its values.
            Me.IsNew = Not success

            OnInitialized()
        End Sub

        ''' <summary> Initializes the class members</summary>
        Private Sub InitClassMembers()
            'Collection: StockWasteDetail
            Me._stockWasteDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteDetailCollection(New StockWasteDetailEntityFactory())
            Me._stockWasteDetail.SetContainingEntityInfo(Me, "StockWaste")
            Me._alwaysFetchStockWasteDetail = False
            Me._alreadyFetchedStockWasteDetail = False
            Me._inventoryItemCollectionViaStockWasteDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection(New InventoryItemEntityFactory())
            Me._alwaysFetchInventoryItemCollectionViaStockWasteDetail = False
            Me._alreadyFetchedInventoryItemCollectionViaStockWasteDetail = False

            'References
            Me._warehouse = Nothing
            ' By default, a missing warehouse gives an empty new WarehouseEntity instead of
            ' Nothing.
            Me._warehouseReturnsNewIfNotFound = True
            Me._alwaysFetchWarehouse = False
            Me._alreadyFetchedWarehouse = False

            ' Dependency injection runs after all members have their defaults, so injected values
            ' are not overwritten here.
            PerformDependencyInjection()

            OnInitClassMembersComplete()

        End Sub
#End Region

#Region "Custom Property Hashtable Setup"

        ''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            _customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

            Dim fieldHashtable As Dictionary(Of String, String) = Nothing
            fieldHashtable = New Dictionary(Of String, String)()
            ' Each field gets its own empty table, keyed by the field name.
            _fieldsCustomProperties.Add("CntId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrStockWasteId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrOriginalDocument", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrOriginalDocumentType", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DtmDate", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrWarehouseFromId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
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

#Region "Entity Relation resolvers"
        ''' <summary>Desetups the sync logic for member _warehouse</summary>
        ''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
        ''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
        Private Sub DesetupSyncWarehouse(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            ' Only StrWarehouseFromId is passed as the FK field tied to the warehouse.
            PerformDesetupSyncRelatedEntity(_warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", Relations.WarehouseEntityUsingStrWarehouseFromId, True, signalRelatedEntity, "StockWaste", resetFKFields, New Integer() {CInt(StockWasteFieldIndex.StrWarehouseFromId)})
            ' The field is cleared only after the desetup call, because that call still needs the
            ' old reference to detach from it.
            Me._warehouse = Nothing
        End Sub

        ''' <summary>Setups the sync logic for member _warehouse</summary>
        ''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
        Private Sub SetupSyncWarehouse(ByVal relatedEntity As IEntity)
            ' Assigning the same instance again is a no-op, so handlers are not attached twice.
            If Not _warehouse Is relatedEntity Then
                ' The old warehouse is detached first, with a signal and an FK reset, before the
                ' new one is wired up.
                DesetupSyncWarehouse(True, True)
                Me._warehouse = CType(relatedEntity, WarehouseEntity)
                ' The handler passed here must be the same method as the one passed in
                ' DesetupSyncWarehouse. Delegates to the same method and target compare equal, so
                ' the desetup call can remove the handler added here.
                PerformSetupSyncRelatedEntity(_warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", Relations.WarehouseEntityUsingStrWarehouseFromId, True, Me._alreadyFetchedWarehouse, New String() {})
            End If
        End Sub

        ''' <summary>Handles property change events of properties in a related entity.</summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        Private Sub OnWarehousePropertyChanged(sender As Object, e As PropertyChangedEventArgs)
            ' No warehouse property is reacted to yet. The method must still exist, because setup
            ' and desetup pass it as the change handler.
            Select Case e.PropertyName
                Case Else
            End Select
        End Sub

#End Region

#Region "Fetch/Refresh/Save/Delete"


        ''' <summary>Fetches the contents of this entity from the persistent storage based on the passed in primary key</summary>
        ''' <param name="strStockWasteId">PK value for StockWaste which data should be fetched into this StockWaste object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use, overruling the path pre-defined at design time</param>
        ''' <param name="contextToUse">Context to use for fetch</param>
        ''' <param name="excludedIncludedFields">An ExcludeIncludeFieldsList object which specifies the fields to exclude (or include) in the fetch query (used in projection queries).</param>
        ''' <returns>Boolean denoting if the fetch was successful or not. It can return false if the entity doesn't exists in the persistent storage.</returns>
        ''' <remarks>Calls OnFetch / OnFetchComplete.</remarks>
        Private Function Fetch(ByVal strStockWasteId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean

            Try
                OnFetch()

                Dim _dao As IDao = Me.CreateDAOInstance()
                ' The PK is written without going through SetValue. The field is not marked as
                ' changed, and the DAO uses it as the key for the query.
                Me.Fields(CInt(StockWasteFieldIndex.StrStockWasteId)).ForcedCurrentValueWrite(strStockWasteId)
                _dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

                ' A missing row is reported as False, not as an exception.
                Return (Me.Fields.State = EntityState.Fetched)
            Finally
                OnFetchComplete()
            End Try
        End Function

        ''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
        Protected Overrides Function CreateDAOInstance() As IDao
            Return FactoryClasses.DAOFactory.CreateStockWasteDAO()
        End Function

        ''' <summary>Gets an instance of the factory related to this entity.</summary>
        ''' <returns>The factory instance.</returns>
        Protected Overrides Function CreateEntityFactory() As IEntityFactory
            Return New FactoryClasses.StockWasteEntityFactory()
        End Function

#End Region

#Region "Property Accessors"
        ''' <summary>Retrieves the entity type instance of this type, being the relation factory</summary>
        Public Shared ReadOnly Property Relations As RelationClasses.StockWasteRelations
            Get
                ' Every access creates a new StockWasteRelations.
                Return New RelationClasses.StockWasteRelations()
            End Get
        End Property

        ''' <summary>Retrieves the custom properties of this entity type in a hashtable</summary>
        Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
            Get
                ' The shared table is returned itself, so a change made through it is seen by
                ' every instance.
                Return _customProperties
            End Get
        End Property

        ''' <summary>The prefetch path element creator for this entity type. Use this object to add prefetch paths to your expression.</summary>
        Public Shared ReadOnly Property PrefetchPathStockWasteDetail As IPrefetchPathElement
            Get
                ' Index 0 relies on the "StockWasteDetail" case of GetRelationsForField adding
                ' exactly one relation.
                Return New PrefetchPathElement(New CollectionClasses.StockWasteDetailCollection(), CType(GetRelationsForField("StockWasteDetail")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.StockWasteEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.StockWasteDetailEntity), 0, Nothing, Nothing, Nothing, "StockWasteDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property

        ''' <summary>The prefetch path element creator for this entity type. Use this object to add prefetch paths to your expression.</summary>
        Public Shared ReadOnly Property PrefetchPathInventoryItemCollectionViaStockWasteDetail As IPrefetchPathElement
            Get
                Dim relation As IEntityRelation = Relations.StockWasteDetailEntityUsingStrStockWasteId
                ' The detail leg is aliased "StockWasteDetail_" so that it lines up with the
                ' second leg returned by GetRelationsForField. Relations builds a new
                ' StockWasteRelations on every access.
                relation.SetAliases(String.Empty, "StockWasteDetail_")
                ' For m:n, the element takes the first leg as its relation and the full two-leg
                ' list for the join to the items.
                Return New PrefetchPathElement(New CollectionClasses.InventoryItemCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.StockWasteEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.InventoryItemEntity), 0, Nothing, Nothing, GetRelationsForField("InventoryItemCollectionViaStockWasteDetail"), "InventoryItemCollectionViaStockWasteDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary>The prefetch path element creator for this entity type. Use this object to add prefetch paths to your expression.</summary>
        Public Shared ReadOnly Property PrefetchPathWarehouse As IPrefetchPathElement
            Get
                ' Index 0 relies on the "Warehouse" case adding exactly one relation.
                Return New PrefetchPathElement(New CollectionClasses.WarehouseCollection(), CType(GetRelationsForField("Warehouse")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.StockWasteEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.WarehouseEntity), 0, Nothing, Nothing, Nothing, "Warehouse", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
            End Get
        End Property

        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property LLBLGenProEntityName As String
            Get
                Return "StockWasteEntity"
            End Get
        End Property

        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
            Get
                Return CustomProperties
            End Get
        End Property

        ''' <summary>The custom properties for the fields of this entity type.</summary>
        Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return _fieldsCustomProperties
            End Get
        End Property

        ''' <summary>The custom properties for the fields of the type of this entity instance.</summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return FieldsCustomProperties
            End Get
        End Property

        ''' <summary>Gets / sets the value of the CntId field</summary>
        Public Overridable Property CntId As Integer
            Get
                ' Getters that pass True receive the type default when the field holds no value.
                ' For example, BlnPosted then reads False and CntId reads 0.
                Return CInt(Me.GetValue(StockWasteFieldIndex.CntId, True))
            End Get
            Set(ByVal value As Integer)
                Me.SetValue(StockWasteFieldIndex.CntId, value, True)
            End Set
        End Property


        ''' <summary>Gets / sets the value of the StrStockWasteId field</summary>
        Public Overridable Property StrStockWasteId As System.String
            Get
                Return CStr(Me.GetValue(StockWasteFieldIndex.StrStockWasteId, True))
            End Get
            Set(ByVal value As System.String)
                Me.SetValue(StockWasteFieldIndex.StrStockWasteId, value, True)
            End Set
        End Property


        ''' <summary>Gets / sets the value of the StrOriginalDocument field</summary>
        Public Overridable Property StrOriginalDocument As System.String
            Get
                Return CStr(Me.GetValue(StockWasteFieldIndex.StrOriginalDocument, True))
            End Get
            Set(ByVal value As System.String)
                Me.SetValue(StockWasteFieldIndex.StrOriginalDocument, value, True)
            End Set
        End Property


        ''' <summary>Gets / sets the value of the StrOriginalDocumentType field</summary>
        Public Overridable Property StrOriginalDocumentType As System.String
            Get
                Return CStr(Me.GetValue(StockWasteFieldIndex.StrOriginalDocumentType, True))
            End Get
            Set(ByVal value As System.String)
                Me.SetValue(StockWasteFieldIndex.StrOriginalDocumentType, value, True)
            End Set
        End Property


        ''' <summary>Gets / sets the value of the DtmDate field</summary>
        Public Overridable Property DtmDate As System.DateTime
            Get
                Return CDate(Me.GetValue(StockWasteFieldIndex.DtmDate, True))
            End Get
            Set(ByVal value As System.DateTime)
                Me.SetValue(StockWasteFieldIndex.DtmDate, value, True)
            End Set
        End Property


        ''' <summary>Gets / sets the value of the StrWarehouseFromId field</summary>
        Public Overridable Property StrWarehouseFromId As System.String
            Get
                Return CStr(Me.GetValue(StockWasteFieldIndex.StrWarehouseFromId, True))
            End Get
            Set(ByVal value As System.String)
                Me.SetValue(StockWasteFieldIndex.StrWarehouseFromId, value, True)
            End Set
        End Property


        ''' <summary>Gets / sets the value of the StrRemarks field</summary>
        Public Overridable Property StrRemarks As System.String
            Get
                Return CStr(Me.GetValue(StockWasteFieldIndex.StrRemarks, True))
            End Get
            Set(ByVal value As System.String)
                Me.SetValue(StockWasteFieldIndex.StrRemarks, value, True)
            End Set
        End Property


        ''' <summary>Gets / sets the value of the BlnPosted field</summary>
        Public Overridable Property BlnPosted As System.Boolean
            Get
                Return CBool(Me.GetValue(StockWasteFieldIndex.BlnPosted, True))
            End Get
            Set(ByVal value As System.Boolean)
                Me.SetValue(StockWasteFieldIndex.BlnPosted, value, True)
            End Set
        End Property


        ''' <summary>Gets / sets the value of the DtmPostedDate field</summary>
        Public Overridable Property DtmPostedDate As System.Nullable(Of System.DateTime)
            Get
                ' The False flag means no type default is substituted, so a missing value comes
                ' back as Nothing and not as a date.
                Dim value As Object = Me.GetValue(StockWasteFieldIndex.DtmPostedDate, False)
                If value Is Nothing Then
                    Return CType(Nothing, Global.System.Nullable(Of DateTime))
                Else
                    Return CType(value, Global.System.Nullable(Of DateTime))
                End If
            End Get
            Set(ByVal value As System.Nullable(Of System.DateTime))
                Me.SetValue(StockWasteFieldIndex.DtmPostedDate, value, True)
            End Set
        End Property


        ''' <summary>Gets / sets the value of the StrGeneralLedgerId field</summary>
        Public Overridable Property StrGeneralLedgerId As System.String
            Get
                Return CStr(Me.GetValue(StockWasteFieldIndex.StrGeneralLedgerId, True))
            End Get
            Set(ByVal value As System.String)
                Me.SetValue(StockWasteFieldIndex.StrGeneralLedgerId, value, True)
            End Set
        End Property


        ''' <summary>Gets / sets the value of the BlnVoid field</summary>
        Public Overridable Property BlnVoid As System.Boolean
            Get
                Return CBool(Me.GetValue(StockWasteFieldIndex.BlnVoid, True))
            End Get
            Set(ByVal value As System.Boolean)
                Me.SetValue(StockWasteFieldIndex.BlnVoid, value, True)
            End Set
        End Property


        ''' <summary>Gets / sets the value of the SintRecVer field</summary>
        Public Overridable Property SintRecVer As System.Int16
            Get
                Return CShort(Me.GetValue(StockWasteFieldIndex.SintRecVer, True))
            End Get
            Set(ByVal value As System.Int16)
                Me.SetValue(StockWasteFieldIndex.SintRecVer, value, True)
            End Set
        End Property


        ''' <summary>Gets / sets the value of the DtmDateEntered field</summary>
        Public Overridable Property DtmDateEntered As System.DateTime
            Get
                Return CDate(Me.GetValue(StockWasteFieldIndex.DtmDateEntered, True))
            End Get
            Set(ByVal value As System.DateTime)
                Me.SetValue(StockWasteFieldIndex.DtmDateEntered, value, True)
            End Set
        End Property


        ''' <summary>Gets / sets the value of the StrUserName field</summary>
        Public Overridable Property StrUserName As System.String
            Get
                Return CStr(Me.GetValue(StockWasteFieldIndex.StrUserName, True))
            End Get
            Set(ByVal value As System.String)
                Me.SetValue(StockWasteFieldIndex.StrUserName, value, True)
            End Set
        End Property


        ''' <summary>Gets / sets the value of the StrTerminalName field</summary>
        Public Overridable Property StrTerminalName As System.String
            Get
                Return CStr(Me.GetValue(StockWasteFieldIndex.StrTerminalName, True))
            End Get
            Set(ByVal value As System.String)
                Me.SetValue(StockWasteFieldIndex.StrTerminalName, value, True)
            End Set
        End Property


        ''' <summary>Gets / sets the value of the StrVer field</summary>
        Public Overridable Property StrVer As System.String
            Get
                Return CStr(Me.GetValue(StockWasteFieldIndex.StrVer, True))
            End Get
            Set(ByVal value As System.String)
                Me.SetValue(StockWasteFieldIndex.StrVer, value, True)
            End Set
        End Property

        ''' <summary>Retrieves all related entities of type 'StockWasteDetailEntity' using a relation of type '1:n'</summary>
        ''' <returns>Collection with the related entities</returns>
        Public Overridable ReadOnly Property StockWasteDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteDetailCollection
            Get
                Return GetMultiStockWasteDetail(False)
            End Get
        End Property

        ''' <summary>Gets / sets the lazy loading flag for StockWasteDetail. When set to true, StockWasteDetail is always refetched from the
        ''' persistent storage.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchStockWasteDetail() As Boolean
            Get
                Return _alwaysFetchStockWasteDetail
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchStockWasteDetail = value
            End Set
        End Property

        ''' <summary>Gets / sets a flag indicating whether the collection StockWasteDetail already has been fetched. Setting it to false clears the collection.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedStockWasteDetail() As Boolean
            Get
                Return _alreadyFetchedStockWasteDetail
            End Get
            Set(Value As Boolean)
                ' Switching the flag from True to False empties the collection, so the next read
                ' loads fresh rows. Switching it from False leaves the collection alone.
                If _alreadyFetchedStockWasteDetail AndAlso Not Value AndAlso (Not _stockWasteDetail Is Nothing) Then
                    _stockWasteDetail.Clear()
                End If
                _alreadyFetchedStockWasteDetail = Value
            End Set
        End Property

        ''' <summary>Retrieves all related entities of type 'InventoryItemEntity' using a relation of type 'm:n'</summary>
        ''' <returns>Collection with the related entities</returns>
        Public Overridable ReadOnly Property InventoryItemCollectionViaStockWasteDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection
            Get
                Return GetMultiInventoryItemCollectionViaStockWasteDetail(False)
            End Get
        End Property

        ''' <summary>Gets / sets the lazy loading flag for InventoryItemCollectionViaStockWasteDetail. When set to true, the collection is always refetched from the
        ''' persistent storage.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchInventoryItemCollectionViaStockWasteDetail() As Boolean
            Get
                Return _alwaysFetchInventoryItemCollectionViaStockWasteDetail
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchInventoryItemCollectionViaStockWasteDetail = value
            End Set
        End Property

        ''' <summary>Gets / sets a flag indicating whether the collection InventoryItemCollectionViaStockWasteDetail already has been fetched. Setting it to false clears the collection.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedInventoryItemCollectionViaStockWasteDetail() As Boolean
            Get
                Return _alreadyFetchedInventoryItemCollectionViaStockWasteDetail
            End Get
            Set(Value As Boolean)
                ' Switching the flag from True to False empties the collection, so the next read
                ' loads fresh rows.
                If _alreadyFetchedInventoryItemCollectionViaStockWasteDetail AndAlso Not Value AndAlso (Not _inventoryItemCollectionViaStockWasteDetail Is Nothing) Then
                    _inventoryItemCollectionViaStockWasteDetail.Clear()
                End If
                _alreadyFetchedInventoryItemCollectionViaStockWasteDetail = Value
            End Set
        End Property


        ''' <summary>Gets / sets the related entity of type 'WarehouseEntity' using a relation of type 'n:1'</summary>
        ''' <returns>A WarehouseEntity instance</returns>
        <Browsable(False)> _
        Public Overridable Property Warehouse() As WarehouseEntity
            Get
                Return Me.GetSingleWarehouse(False)
            End Get
            Set(value As WarehouseEntity)
                ' During deserialization, the reference is wired directly. At other times, the
                ' change goes through the warehouse's SetRelatedEntity or UnsetRelatedEntity, so
                ' both ends update.
                If Me.IsDeserializing Then
                    SetupSyncWarehouse(value)
                Else
                    ' Assigning Nothing when no warehouse is held changes nothing.
                    If value Is Nothing Then
                        If Not _warehouse Is Nothing Then
                            _warehouse.UnsetRelatedEntity(Me, "StockWaste")
                        End If
                    Else
                        ' Assigning the warehouse that is already held changes nothing.
                        If _warehouse IsNot value Then
                            value.SetRelatedEntity(Me, "StockWaste")
                        End If
                    End If
                End If
            End Set
        End Property

        ''' <summary>Gets / sets the lazy loading flag for Warehouse. When set to true, Warehouse is always refetched from the
        ''' persistent storage.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchWarehouse() As Boolean
            Get
                Return _alwaysFetchWarehouse
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchWarehouse = value
            End Set
        End Property

        ''' <summary>Gets / sets a flag indicating whether the related entity Warehouse already has been fetched. Setting it to false clears the reference.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedWarehouse() As Boolean
            Get
                Return _alreadyFetchedWarehouse
            End Get
            Set(ByVal Value As Boolean)
                ' Switching the flag from True to False drops the held warehouse, so the next read
                ' of Warehouse loads it again.
                If _alreadyFetchedWarehouse AndAlso Not Value Then
                    Me._warehouse = Nothing
                End If
                _alreadyFetchedWarehouse = Value
            End Set
        End Property

        ''' <summary>Gets / sets the flag which determines whether Warehouse returns a new, empty entity when the related entity is not found.</summary>
        <Browsable(False)> _
        Public Property WarehouseReturnsNewIfNotFound() As Boolean
            Get
                Return _warehouseReturnsNewIfNotFound
            End Get
            Set(ByVal Value As Boolean)
                _warehouseReturnsNewIfNotFound = Value
            End Set
        End Property


        'This entity is not part of an inheritance hierarchy
        <Browsable(False), XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
            Get
                Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
            End Get
        End Property


        'This entity is not a subtype of another entity
        <Browsable(False), XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType As Boolean
            Get
                Return False
            End Get
        End Property

        'Returns the LORLETO.MelvoLor.DAL.EntityType enumeration value for this type.
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue As Integer
            Get
                Return CType(EntityType.StockWasteEntity, Int32)
            End Get
        End Property

#End Region

#Region "Nested Types"
        ''' <summary>The names of the members of this entity which map onto related entities.</summary>
        Public NotInheritable Class MemberNames
            ''' <summary>
            ''' These strings must match the names used in GetRelationsForField,
            ''' SetRelatedEntityProperty and GetRelatedData.
            ''' </summary>
            Public Shared ReadOnly Warehouse As String = "Warehouse"
            Public Shared ReadOnly StockWasteDetail As String = "StockWasteDetail"
            Public Shared ReadOnly InventoryItemCollectionViaStockWasteDetail As String = "InventoryItemCollectionViaStockWasteDetail"

            ''' <summary>
            ''' The private constructor keeps this holder of names from being instantiated.
            ''' </summary>
            Private Sub New()
            End Sub
        End Class
#End Region

    End Class
End Namespace
