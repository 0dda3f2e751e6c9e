Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
#Region "Single Entity Base Class"
	''' <summary>
	''' Entity base class which represents the base class for the entity 'StockAdjustment'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public MustInherit Class StockAdjustmentEntityBase
		Inherits CommonEntityBase
		
#If Not CF Then	
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim toSerialize As IEntity
			Dim collectionToSerialize As IEntityCollection = Nothing
			toSerialize = Nothing
			collectionToSerialize = Nothing
			' An entity marked for deletion is serialized without its related data. The fetch
			' flags are still written, so the deserialized copy holds Nothing for these members.
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._stockAdjustmentDetail
			End If
			' Key names here must match those read in the deserialization constructor.
			info.AddValue("_stockAdjustmentDetail", collectionToSerialize)
			info.AddValue("_alwaysFetchStockAdjustmentDetail", Me._alwaysFetchStockAdjustmentDetail)
			info.AddValue("_alreadyFetchedStockAdjustmentDetail", Me._alreadyFetchedStockAdjustmentDetail)
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._inventoryItemCollectionViaStockAdjustmentDetail
			End If
			info.AddValue("_inventoryItemCollectionViaStockAdjustmentDetail", collectionToSerialize)
			info.AddValue("_alwaysFetchInventoryItemCollectionViaStockAdjustmentDetail", Me._alwaysFetchInventoryItemCollectionViaStockAdjustmentDetail)
			info.AddValue("_alreadyFetchedInventoryItemCollectionViaStockAdjustmentDetail", Me._alreadyFetchedInventoryItemCollectionViaStockAdjustmentDetail)

			toSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				toSerialize = Me._warehouse
			End If
			info.AddValue("_warehouse", toSerialize)

			info.AddValue("_warehouseReturnsNewIfNotFound", Me._warehouseReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchWarehouse", Me._alwaysFetchWarehouse)
			info.AddValue("_alreadyFetchedWarehouse", Me._alreadyFetchedWarehouse)

			' The base class is serialized after this class's members.
			MyBase.GetObjectData(info, context)
		End Sub
#End If
		
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case DirectCast(fieldIndex, StockAdjustmentFieldIndex)
				' Changing the warehouse key detaches the loaded warehouse and clears the fetched
				' flag, so the next Warehouse read fetches by the new key. FK fields are not reset
				' here (False), because the new value was just written and must stay.
				Case StockAdjustmentFieldIndex.StrWarehouseId
					Me.DesetupSyncWarehouse(True, False)
					Me._alreadyFetchedWarehouse = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub
		
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
		
		Protected Overrides Sub PostReadXmlFixups()
			' After XML deserialization the fetched flags are rebuilt from content. An empty
			' collection or a missing warehouse counts as not fetched, so the next access queries
			' the database again.
			Me._alreadyFetchedStockAdjustmentDetail = (Me._stockAdjustmentDetail.Count > 0)

			Me._alreadyFetchedInventoryItemCollectionViaStockAdjustmentDetail = (Me._inventoryItemCollectionViaStockAdjustmentDetail.Count > 0)

			Me._alreadyFetchedWarehouse = (Not Me._warehouse Is Nothing)
		End Sub
		
		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is mapped on</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return StockAdjustmentEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is mapped on</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				Case "Warehouse"
					toReturn.Add(Relations.WarehouseEntityUsingStrWarehouseId)
				Case "StockAdjustmentDetail"
					toReturn.Add(Relations.StockAdjustmentDetailEntityUsingStrStockAdjustmentId)
				Case "InventoryItemCollectionViaStockAdjustmentDetail" ' m-to-m relation.
					' The alias "StockAdjustmentEntity__" must match the alias used in the filter
					' built in GetMultiInventoryItemCollectionViaStockAdjustmentDetail. The alias
					' "StockAdjustmentDetail_" must match the one set in
					' PrefetchPathInventoryItemCollectionViaStockAdjustmentDetail. Renaming one
					' without the others breaks the join.
					toReturn.Add(Relations.StockAdjustmentDetailEntityUsingStrStockAdjustmentId, "StockAdjustmentEntity__", "StockAdjustmentDetail_", JoinHint.None)
					toReturn.Add(StockAdjustmentDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "StockAdjustmentDetail_", String.Empty, JoinHint.None)
				' An unknown field name returns an empty RelationCollection, never Nothing.
				Case Else
			End Select
			Return toReturn
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		''' <returns></returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New StockAdjustmentEntityFactory()
		End Function
		
		''' <summary>
		''' Gets the member collections of this entity.
		''' </summary>
		''' <returns>List with the member collections.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			' Only the detail collection is listed. The m:n inventory collection is left out.
			toReturn.Add(Me._stockAdjustmentDetail)
			Return toReturn
		End Function
		
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Warehouse"
					' The flag is set before the assignment, so the Warehouse setter cannot set
					' off a lazy fetch.
					Me._alreadyFetchedWarehouse = True
					Me.Warehouse = DirectCast(entity, WarehouseEntity)
				Case "StockAdjustmentDetail"
					Me._alreadyFetchedStockAdjustmentDetail = True
					' A Nothing entity still marks the collection as fetched. It stands for an
					' empty result.
					If Not entity Is Nothing Then
						Me.StockAdjustmentDetail.Add(DirectCast(entity, StockAdjustmentDetailEntity))
					End If
				Case "InventoryItemCollectionViaStockAdjustmentDetail"
					Me._alreadyFetchedInventoryItemCollectionViaStockAdjustmentDetail = True
					If Not entity Is Nothing Then
						Me.InventoryItemCollectionViaStockAdjustmentDetail.Add(DirectCast(entity, InventoryItemEntity))
					End If
				Case Else
					'Unknown relation, no action.
			End Select
		End Sub
		
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Warehouse"
					' Goes through SetupSyncWarehouse, not the Warehouse property. The property
					' would ask the warehouse to link back again.
					Me.SetupSyncWarehouse(relatedEntity)
				Case "StockAdjustmentDetail"
					Me._stockAdjustmentDetail.Add(CType(relatedEntity, StockAdjustmentDetailEntity))
				Case Else
					'Unknown relatedEntity, no action.
			End Select
		End Sub

		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Warehouse"
					' Called from the warehouse side, so it is not signalled back (False). The FK
					' fields are reset (True), because the link is being removed.
					DesetupSyncWarehouse(False, True)
				Case "StockAdjustmentDetail"
					Me.PerformRelatedEntityRemoval(Me._stockAdjustmentDetail, relatedEntity, signalRelatedEntityManyToOne)
					
				Case Else
					'Unknown relatedEntity, no action.
			End Select
		End Sub

		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()

			' Always empty. No related entity is listed as depending on this one.
			Return toReturn
		End Function

		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' Only the warehouse appears here, because this entity's StrWarehouseId refers to it.
			' Details, which refer back to this entity, are not listed.
			If Not Me._warehouse Is Nothing Then
				toReturn.Add(Me._warehouse)
			End If

			Return toReturn
		End Function

#Region "Custom ORMSupportCode"
		' -----  CUSTOM CODE SECTION 1 - START  -----
		
		' -----  CUSTOM CODE SECTION 1 - END  -----
#End Region

#Region "Class Member Declarations"
		Private WithEvents _stockAdjustmentDetail As StockAdjustmentDetailCollection
		Private _alwaysFetchStockAdjustmentDetail, _alreadyFetchedStockAdjustmentDetail As Boolean
		Private WithEvents _inventoryItemCollectionViaStockAdjustmentDetail As InventoryItemCollection
		Private _alwaysFetchInventoryItemCollectionViaStockAdjustmentDetail, _alreadyFetchedInventoryItemCollectionViaStockAdjustmentDetail As Boolean
		Private WithEvents _warehouse As WarehouseEntity
		Private _warehouseReturnsNewIfNotFound As Boolean
		Private _alwaysFetchWarehouse, _alreadyFetchedWarehouse As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary>
		''' Runs once per type, before first use, so the shared dictionaries exist before any
		''' instance or static accessor reads them.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub
#End Region
		''' <summary> CTor</summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(strStockAdjustmentId As System.String)
			Me.InitClassFetch(strStockAdjustmentId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(strStockAdjustmentId As System.String, prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strStockAdjustmentId, Nothing, prefetchPathToUse)
		End Sub
	
		''' <summary> CTor</summary>
		Public Sub New(strStockAdjustmentId As System.String, validator As IValidator)
			Me.InitClassFetch(strStockAdjustmentId, validator, Nothing)
		End Sub

#If Not CF Then
		''' <summary> Protected constructor for deserialization</summary>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
			
			' Members come back as Nothing when they were written as Nothing at serialization, for
			' example when the entity was marked for deletion.
			Me._stockAdjustmentDetail = CType(info.GetValue("_stockAdjustmentDetail", GetType(StockAdjustmentDetailCollection)), StockAdjustmentDetailCollection)
			Me._alwaysFetchStockAdjustmentDetail = info.GetBoolean("_alwaysFetchStockAdjustmentDetail")
			Me._alreadyFetchedStockAdjustmentDetail = info.GetBoolean("_alreadyFetchedStockAdjustmentDetail")

			Me._inventoryItemCollectionViaStockAdjustmentDetail = CType(info.GetValue("_inventoryItemCollectionViaStockAdjustmentDetail", GetType(InventoryItemCollection)), InventoryItemCollection)
			Me._alwaysFetchInventoryItemCollectionViaStockAdjustmentDetail = info.GetBoolean("_alwaysFetchInventoryItemCollectionViaStockAdjustmentDetail")
			Me._alreadyFetchedInventoryItemCollectionViaStockAdjustmentDetail = info.GetBoolean("_alreadyFetchedInventoryItemCollectionViaStockAdjustmentDetail")
			Me._warehouse = CType(info.GetValue("_warehouse", GetType(WarehouseEntity)), WarehouseEntity)
			' The AfterSave handler is attached by hand after deserialization so that
			' OnEntityAfterSave runs on this entity when the restored warehouse is saved. A
			' Nothing warehouse gets no handler.
			If Not Me._warehouse Is Nothing Then
				AddHandler Me._warehouse.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._warehouseReturnsNewIfNotFound = info.GetBoolean("_warehouseReturnsNewIfNotFound")
			Me._alwaysFetchWarehouse = info.GetBoolean("_alwaysFetchWarehouse")
			Me._alreadyFetchedWarehouse = info.GetBoolean("_alreadyFetchedWarehouse")

			' ----- CUSTOM CODE SECTION 2 - START -----
			
			' ----- CUSTOM CODE SECTION 2 - END -----
			
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' ----- CUSTOM CODE SECTION 3 - START -----
			
			' ----- CUSTOM CODE SECTION 3 - END -----
		End Sub
#End If

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strStockAdjustmentId">PK value for StockAdjustment which data should be fetched into this StockAdjustment object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(strStockAdjustmentId As System.String) As Boolean
			Return FetchUsingPK(strStockAdjustmentId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strStockAdjustmentId">PK value for StockAdjustment which data should be fetched into this StockAdjustment object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(strStockAdjustmentId As System.String, prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strStockAdjustmentId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strStockAdjustmentId">PK value for StockAdjustment which data should be fetched into this StockAdjustment object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(strStockAdjustmentId As System.String, prefetchPathToUse As IPrefetchPath, contextToUse As Context) As Boolean
			Return Fetch(strStockAdjustmentId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strStockAdjustmentId">PK value for StockAdjustment which data should be fetched into this StockAdjustment object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(strStockAdjustmentId As System.String, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strStockAdjustmentId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>
		''' This function will refetch the entity from the persistent store. Returns true if succeeded, false otherwise.
		''' </summary>
		Public Overrides Function Refetch() As Boolean
			' Refetches by the key currently held in StrStockAdjustmentId, with no prefetch path
			' or context.
			Return Fetch(Me.StrStockAdjustmentId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Determines wether the value of the field specified by fieldIndex is considered null by the entity
		''' </summary>
		''' <param name="fieldIndex">Field index.</param>
		''' <returns>True if null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As StockAdjustmentFieldIndex) As Boolean
			' Reads the field object's own IsNull state. TestCurrentFieldValueForNull checks the
			' current value through the entity instead.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>
		''' Determines wether the value of the field specified by fieldIndex is considered null by the entity
		''' </summary>
		''' <param name="fieldIndex">Field index.</param>
		''' <returns>True if null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As StockAdjustmentFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New StockAdjustmentRelations().GetAllRelations()
		End Function

		''' <summary> 
		''' Gets a collection of related entities referenced by this entity which depend on this entity. This subset will be fetched based on the foreign key(s) in the
		''' related entities which point to the current entity. 
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the instance and fetches the entity from the database</param>
		''' <returns>Collection with the related entities</returns>
		Public Function GetMultiStockAdjustmentDetail(forceFetch As Boolean) As StockAdjustmentDetailCollection
			Return GetMultiStockAdjustmentDetail(forceFetch, Me._stockAdjustmentDetail.EntityFactoryToUse, Nothing)
		End Function
		
		''' <summary> 
		''' Gets a collection of related entities referenced by this entity which depend on this entity. This subset will be fetched based on the foreign key(s) in the
		''' related entities which point to the current entity. 
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the instance and fetches the entity from the database</param>
		''' <param name="entityFactoryToUse">Factory to use when fetching the set</param>
		''' <returns>Collection with the related entities</returns>
		Public Function GetMultiStockAdjustmentDetail(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As StockAdjustmentDetailCollection
			Return GetMultiStockAdjustmentDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> 
		''' Gets a collection of related entities referenced by this entity which depend on this entity. This subset will be fetched based on the foreign key(s) in the
		''' related entities which point to the current entity. 
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the instance and fetches the entity from the database</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>Collection with the related entities</returns>
		Public Function GetMultiStockAdjustmentDetail(forceFetch As Boolean, Filter As IPredicateExpression) As StockAdjustmentDetailCollection
			Return GetMultiStockAdjustmentDetail(forceFetch, Me._stockAdjustmentDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary> 
		''' Gets a collection of related entities referenced by this entity which depend on this entity. This subset will be fetched based on the foreign key(s) in the
		''' related entities which point to the current entity. 
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the instance and fetches the entity from the database</param>
		''' <param name="entityFactoryToUse">The factory instance to use.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>Collection with the related entities</returns>
		Public Overridable Function GetMultiStockAdjustmentDetail(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression) As StockAdjustmentDetailCollection
			' No fetch is made while serializing, deserializing or in design mode. In those cases
			' the current contents are returned as they are.
			If ((Not _alreadyFetchedStockAdjustmentDetail) Or forceFetch Or _alwaysFetchStockAdjustmentDetail) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				' Enlisting the collection puts the fetch into this entity's running transaction.
				If Me.ParticipatesInTransaction AndAlso Not _stockAdjustmentDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(_stockAdjustmentDetail)
				End If
				' point the collection to the specified EntityFactory 
				_stockAdjustmentDetail.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					' The factory override stays on the collection and is used by later fetches.
					' The single-argument overload passes the current factory back in, so it
					' changes nothing.
					_stockAdjustmentDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Loads details whose StockAdjustment key points at this entity, narrowed by
				' Filter when one is given.
				_stockAdjustmentDetail.GetMultiManyToOne(Nothing, Me, Filter)
				_stockAdjustmentDetail.SuppressClearInGetMulti = False
				' Marked as fetched even when Filter narrowed the result. Later non-forced reads
				' return that subset without querying again.
				_alreadyFetchedStockAdjustmentDetail = True
			End If
			Return _stockAdjustmentDetail
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'StockAdjustmentDetail'. These settings will be taken into account
		''' when the property StockAdjustmentDetail is requested or GetMultiStockAdjustmentDetail is called. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval</param>
		Public Overridable Sub SetCollectionParametersStockAdjustmentDetail(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' set the collection parameters 
			Me._stockAdjustmentDetail.SortClauses = sortClauses
			Me._stockAdjustmentDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> 
		''' Gets a collection of  entities of the related Entity Type InventoryItemEntity, which has a m:n relation with this entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the instance and fetches the entity from the database</param>
		''' <returns>Collection with the related entities</returns>
		Public Function GetMultiInventoryItemCollectionViaStockAdjustmentDetail(forceFetch As Boolean) As InventoryItemCollection
			Return GetMultiInventoryItemCollectionViaStockAdjustmentDetail(forceFetch, Me._inventoryItemCollectionViaStockAdjustmentDetail.EntityFactoryToUse)
		End Function

		''' <summary> 
		''' Gets a collection of  entities of the related Entity Type InventoryItemEntity, which has a m:n relation with this entity.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the instance and fetches the entity from the database</param>
		''' <param name="entityFactoryToUse">Factory to use when fetching the set</param>
		''' <returns>Collection with the related entities</returns>
		Public Overridable Function GetMultiInventoryItemCollectionViaStockAdjustmentDetail(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As InventoryItemCollection
			If ((Not _alreadyFetchedInventoryItemCollectionViaStockAdjustmentDetail) Or forceFetch Or _alwaysFetchInventoryItemCollectionViaStockAdjustmentDetail) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso Not _inventoryItemCollectionViaStockAdjustmentDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(_inventoryItemCollectionViaStockAdjustmentDetail)
				End If
				Dim filterForFetch As IPredicateExpression = New PredicateExpression
				' Restricts the three-way join to this adjustment's own key, through the aliased
				' StockAdjustment side of the relations from GetRelationsForField.
				filterForFetch.Add(New FieldCompareValuePredicate(StockAdjustmentFields.StrStockAdjustmentId, ComparisonOperator.Equal, StrStockAdjustmentId, "StockAdjustmentEntity__"))

				' point the collection to the specified EntityFactory 
				_inventoryItemCollectionViaStockAdjustmentDetail.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_inventoryItemCollectionViaStockAdjustmentDetail.EntityFactoryToUse = entityFactoryToUse
				End If

				_inventoryItemCollectionViaStockAdjustmentDetail.GetMulti(filterForFetch, GetRelationsForField("InventoryItemCollectionViaStockAdjustmentDetail"))
				_inventoryItemCollectionViaStockAdjustmentDetail.SuppressClearInGetMulti = False
				_alreadyFetchedInventoryItemCollectionViaStockAdjustmentDetail = True
			End If
			Return _inventoryItemCollectionViaStockAdjustmentDetail
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'InventoryItemCollectionViaStockAdjustmentDetail'. These settings will be taken into account
		''' when the property InventoryItemCollectionViaStockAdjustmentDetail is requested or GetMultiInventoryItemCollectionViaStockAdjustmentDetail is called. Client side only, so not persistent. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval</param>
		Public Overridable Sub SetCollectionParametersInventoryItemCollectionViaStockAdjustmentDetail(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' set the collection parameters 
			Me._inventoryItemCollectionViaStockAdjustmentDetail.SortClauses = sortClauses
			Me._inventoryItemCollectionViaStockAdjustmentDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> 
		''' Retrieves the related entity of type 'WarehouseEntity', using a relation of type 'n:1'. If a fetch is needed, it will be performed.
		''' </summary>
		''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleWarehouse() As WarehouseEntity
			Return GetSingleWarehouse(False)
		End Function

		''' <summary> 
		''' Retrieves the related entity of type 'WarehouseEntity', using a relation of type 'n:1'. If a fetch is needed, it will be performed.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the instance and fetches the entity from the database</param>
		''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleWarehouse(forceFetch As Boolean) As WarehouseEntity
			If ((Not _alreadyFetchedWarehouse) Or forceFetch Or _alwaysFetchWarehouse) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				Dim fetchResult As Boolean
				' Decided before the fetch and reused below. When lazy loading is skipped, an
				' already assigned warehouse is kept rather than replaced.
				Dim lazyLoadingShouldOccur As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.WarehouseEntityUsingStrWarehouseId)
				Dim newEntity As WarehouseEntity = New WarehouseEntity()
				If Me.ParticipatesInTransaction Then
					' The probe entity joins the transaction so its fetch runs inside it. It is
					' taken out again below if nothing was found.
					Me.Transaction.Add(newEntity)
				End If

				fetchResult = False
				If lazyLoadingShouldOccur Then
					fetchResult = newEntity.FetchUsingPK(Me.StrWarehouseId)
				End If

				If fetchResult Then
					If Me.ActiveContext IsNot Nothing Then
						' With an active context, the instance already tracked for that key is
						' used, so the same warehouse is not held twice in memory.
						newEntity = DirectCast(Me.ActiveContext.Get(newEntity), WarehouseEntity)
					End If
					Me.Warehouse = newEntity
				Else
					' By default (see InitClassMembers) a miss yields a new, empty WarehouseEntity
					' instead of Nothing. Callers must check whether the result is new rather than
					' test for Nothing.
					If Me._warehouseReturnsNewIfNotFound Then
						' Set it only if our code is doing a lazy load or if it's already set to Nothing.
						If lazyLoadingShouldOccur OrElse (Not lazyLoadingShouldOccur AndAlso Me._warehouse Is Nothing) Then
							Me.Warehouse = newEntity
						End If
					Else
						' With returns-new switched off, a miss unlinks any warehouse already set.
						Me.Warehouse = Nothing
					End If
				End If
				' Stays False after a miss, so every read repeats the lookup until one succeeds or
				' the flag is set.
				_alreadyFetchedWarehouse = fetchResult

				' remove entity from transaction list if fetch failed.
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If

			End If
			Return _warehouse
		End Function
		
		''' <summary>
		''' Sets the active context of the internally used members to the active context of this entity.
		''' </summary>
		Protected Overrides Sub AddInternalsToContext()
			_stockAdjustmentDetail.ActiveContext = Me.ActiveContext
			_inventoryItemCollectionViaStockAdjustmentDetail.ActiveContext = Me.ActiveContext
			' The collections always exist once members are initialised, but the warehouse may be
			' Nothing.
			If _warehouse IsNot Nothing Then
				_warehouse.ActiveContext = Me.ActiveContext
			End If
		End Sub
		
		''' <summary>
		''' Creates the DAO instance and inserts this single entity using that dao.
		''' </summary>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As StockAdjustmentDAO = DirectCast(Me.CreateDAOInstance(), StockAdjustmentDAO)
			' Inserts within this entity's transaction, if it has one.
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>
		''' Creates the DAO instance and updates this single entity using that dao.
		''' </summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As StockAdjustmentDAO = DirectCast(Me.CreateDAOInstance(), StockAdjustmentDAO)
		
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function
		
		''' <summary>
		''' Updates the entity into the persistent storage, using the updateRestriction predicate passed
		''' </summary>
		''' <param name="updateRestriction">Predicate expression for use as update restriction</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity(updateRestriction As IPredicate) As Boolean
			Dim dao As StockAdjustmentDAO = DirectCast(Me.CreateDAOInstance(), StockAdjustmentDAO)

			' The update goes through only where updateRestriction also matches the row.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(validatorToUse As IValidator)
			OnInitializing()
			Me.Fields = CreateFields()
			' Nothing is fetched. Related collections start empty and unfetched.
			Me.IsNew = True
			Me.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockAdjustmentEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(levelOfIsolation As IsolationLevel, name As String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		''' <returns></returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			toReturn.Add("Warehouse", _warehouse)
			toReturn.Add("StockAdjustmentDetail", _stockAdjustmentDetail)
			toReturn.Add("InventoryItemCollectionViaStockAdjustmentDetail", _inventoryItemCollectionViaStockAdjustmentDetail)
			Return toReturn
		End Function

		''' <summary>Initializes the the entity and fetches the data related to the entity in this entity.</summary>
		''' <param name="strStockAdjustmentId">PK value for StockAdjustment which data should be fetched into this StockAdjustment object</param>
		''' <param name="validator">The validator object for this StockAdjustmentEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(strStockAdjustmentId As System.String, validator As IValidator, prefetchPathToUse As IPrefetchPath)
			' The members are created before Fields and before the fetch, so the fetch and any
			' prefetch path can fill the related collections.
			OnInitializing()
			Me.Validator = validator
			InitClassMembers()
			Me.Fields = CreateFields()
			Dim wasSuccesful As Boolean = Fetch(strStockAdjustmentId, prefetchPathToUse, Nothing, Nothing)
			' A key that is not found leaves a new, empty entity rather than throwing.
			Me.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			_stockAdjustmentDetail = New StockAdjustmentDetailCollection(New StockAdjustmentDetailEntityFactory())
			' Only the detail collection is told that this entity contains it, under the name
			' "StockAdjustment". The m:n inventory collection gets no containing entity.
			_stockAdjustmentDetail.SetContainingEntityInfo(Me, "StockAdjustment")
			_alwaysFetchStockAdjustmentDetail = False
			_alreadyFetchedStockAdjustmentDetail = False
			_inventoryItemCollectionViaStockAdjustmentDetail = New InventoryItemCollection(New InventoryItemEntityFactory())
			_alwaysFetchInventoryItemCollectionViaStockAdjustmentDetail = False
			_alreadyFetchedInventoryItemCollectionViaStockAdjustmentDetail = False
			_warehouse = Nothing
			' Defaults to True. Unless this is changed, the Warehouse getter returns a new empty
			' entity when no match is found.
			_warehouseReturnsNewIfNotFound = True
			_alwaysFetchWarehouse = False
			_alreadyFetchedWarehouse = False

			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub
		
		''' <summary>
		''' Creates DAO instance, fetches the entity, and generates collection queries for related entities
		''' </summary>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <param name="strStockAdjustmentId">PK value for StockAdjustment which data should be fetched into this StockAdjustment object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		Private Function Fetch(strStockAdjustmentId As System.String, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()

				' Index 1 is StrStockAdjustmentId (see the property getters), so the key is
				' written straight into the field before the DAO reads it back. If the field order
				' in StockAdjustmentFieldIndex changes, this index must change with it.
				Me.Fields(1).ForcedCurrentValueWrite(strStockAdjustmentId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' ----- CUSTOM CODE SECTION 4 - START -----
				
				' ----- CUSTOM CODE SECTION 4 - END -----
				Return (Me.Fields.State = EntityState.Fetched)
			Finally
				' Runs in Finally, so OnFetchComplete fires even when the DAO throws. Overrides
				' must expect to be called after a failed fetch.
				OnFetchComplete()
			End Try
		End Function

		''' <summary>
		''' Creates the entity specific DAO instance
		''' </summary>
		''' <returns></returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateStockAdjustmentDAO()
		End Function
		
		''' <summary>
		''' Creates the relation collection object with the relations this entity has to other entities.
		''' </summary>
		''' <returns>Relationcollection with the relation objects this entity has with other entities</returns>
		Public Shared ReadOnly Property Relations() As StockAdjustmentRelations
			Get
				' A new instance is built on every call. Aliases set on a relation taken from it
				' (as in the m:n prefetch path) do not carry over to other callers.
				Return New StockAdjustmentRelations()
			End Get
		End Property
		
		''' <summary>
		''' Dictionary with the custom properties of this entity
		''' </summary>
		Public Overloads Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'StockAdjustmentDetail' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathStockAdjustmentDetail() As IPrefetchPathElement
			Get
				' StockAdjustmentEntity is this entity's type, the same type
				' LLBLGenProEntityTypeValue returns.
				Return New PrefetchPathElement(New StockAdjustmentDetailCollection(), CType(GetRelationsForField("StockAdjustmentDetail")(0), IEntityRelation), CInt(EntityType.StockAdjustmentEntity), CInt(EntityType.StockAdjustmentDetailEntity), 0, Nothing, Nothing, Nothing, "StockAdjustmentDetail", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'InventoryItem' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathInventoryItemCollectionViaStockAdjustmentDetail() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.StockAdjustmentDetailEntityUsingStrStockAdjustmentId
				' Gives the intermediate relation the "StockAdjustmentDetail_" alias that the
				' relations from GetRelationsForField expect for the detail table.
				intermediateRelation.SetAliases(String.Empty, "StockAdjustmentDetail_")
				Return New PrefetchPathElement(New InventoryItemCollection(), intermediateRelation, CInt(EntityType.StockAdjustmentEntity), CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing, GetRelationsForField("InventoryItemCollectionViaStockAdjustmentDetail"), "InventoryItemCollectionViaStockAdjustmentDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Warehouse' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathWarehouse() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New WarehouseCollection(), CType(GetRelationsForField("Warehouse")(0), IEntityRelation), CInt(EntityType.StockAdjustmentEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, Nothing, "Warehouse", RelationType.ManyToOne)
			End Get
		End Property

#Region "Custom Property Hashtable Setup"
		''' <summary>
		''' Fills the custom properties hashtables
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Left empty. The type has no custom properties.
			_customProperties = New Dictionary(Of String, String)

			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			' Each field gets its own empty dictionary. The keys must match the field property
			' names, so a field added to the entity needs an entry here.
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrStockAdjustmentId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrWarehouseId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("IntMaxLineNoDetail", fieldHashtable)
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

		''' <summary>
		''' Removes the sync logic for member _warehouse
		''' </summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncWarehouse(signalRelatedEntity As Boolean, resetFKFields As Boolean)
			' Unlinks the warehouse and its property-changed handler. When resetFKFields is True,
			' the listed StrWarehouseId field is reset as well. The member is cleared afterwards,
			' whatever the flags.
			Me.PerformDesetupSyncRelatedEntity(_warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", Relations.WarehouseEntityUsingStrWarehouseId, True, signalRelatedEntity, "StockAdjustment", resetFKFields, New Integer() {CInt(StockAdjustmentFieldIndex.StrWarehouseId)})
			_warehouse = Nothing
		End Sub
				
		''' <summary>
		''' setups the sync logic for member _warehouse
		''' </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncWarehouse(relatedEntity As IEntity)
			' Setting the instance already held does nothing. Otherwise the old warehouse is fully
			' unlinked, with a signal and an FK reset, before the new one is attached.
			If _warehouse IsNot relatedEntity Then
				DesetupSyncWarehouse(True, True)
				_warehouse = CType(relatedEntity, WarehouseEntity)
				Me.PerformSetupSyncRelatedEntity(_warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", Relations.WarehouseEntityUsingStrWarehouseId, True, _alreadyFetchedWarehouse, New String() {})
			End If
		End Sub
		
		''' <summary>
		''' Handles property changed events of related entities referenced in this entity through member: _warehouse
		''' </summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">PropertyChangedEventArgs instance</param>
		Private Sub OnWarehousePropertyChanged(sender As Object, e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' no action
			End Select
		End Sub

		''' <summary>
		''' Returns the name of this entity.
		''' </summary>
		<Browsable(False)>
		<XmlIgnoreAttribute()>
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "StockAdjustmentEntity"
			End Get
		End Property
		
		''' <summary>
		''' Returns the custom properties of this entity type.
		''' </summary>
		<Browsable(False)>
		<XmlIgnoreAttribute()>
		Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property
		
		''' <summary>
		''' Dictionary with the custom properties of the fields of this entity, per field name.
		''' </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return StockAdjustmentEntityBase._fieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' Returns the custom properties of the fields of this entity type.
		''' </summary>
		<Browsable(False)>
		<XmlIgnoreAttribute()>
		Public Overloads Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return StockAdjustmentEntityBase.FieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' Gets the value of the CntId field.
		''' </summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' Read-only, with no setter. Index 0 is CntId.
				Return CType(Me.GetValue(0, True), System.Int32)
			End Get
		End Property

		''' <summary>
		''' Gets or sets the value of the StrStockAdjustmentId field.<br/><br/></summary>
		Public Overridable Property StrStockAdjustmentId() As System.String
			Get
				Return CType(Me.GetValue(1, True), System.String)
			End Get
			Set
				Me.SetValue(1, Value, True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the value of the DtmDate field.<br/><br/></summary>
		Public Overridable Property DtmDate() As System.DateTime
			Get
				Return CType(Me.GetValue(2, True), System.DateTime)
			End Get
			Set
				Me.SetValue(2, Value, True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the value of the StrWarehouseId field.<br/><br/></summary>
		Public Overridable Property StrWarehouseId() As System.String
			Get
				Return CType(Me.GetValue(3, True), System.String)
			End Get
			Set
				Me.SetValue(3, Value, True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the value of the StrRemarks field.<br/><br/></summary>
		Public Overridable Property StrRemarks() As System.String
			Get
				Return CType(Me.GetValue(4, True), System.String)
			End Get
			Set
				Me.SetValue(4, Value, True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the value of the IntMaxLineNoDetail field.<br/><br/></summary>
		Public Overridable Property IntMaxLineNoDetail() As System.Int32
			Get
				Return CType(Me.GetValue(5, True), System.Int32)
			End Get
			Set
				Me.SetValue(5, Value, True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the value of the BlnPosted field.<br/><br/></summary>
		Public Overridable Property BlnPosted() As System.Boolean
			Get
				Return CType(Me.GetValue(6, True), System.Boolean)
			End Get
			Set
				Me.SetValue(6, Value, True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the value of the DtmPostedDate field.<br/><br/></summary>
		Public Overridable Property DtmPostedDate() As System.Nullable(Of System.DateTime)
			Get
				' The only nullable field. A stored Nothing comes back as Nothing. The other
				' getters cast straight to non-nullable types.
				Dim value As Object = GetValue(7, False)
				If value Is Nothing Then
					Return Nothing
				Else
					Return CType(value, System.Nullable(Of System.DateTime))
				End If
			End Get
			Set
				Me.SetValue(7, Value, True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the value of the StrGeneralLedgerId field.<br/><br/></summary>
		Public Overridable Property StrGeneralLedgerId() As System.String
			Get
				Return CType(Me.GetValue(8, True), System.String)
			End Get
			Set
				Me.SetValue(8, Value, True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the value of the BlnVoid field.<br/><br/></summary>
		Public Overridable Property BlnVoid() As System.Boolean
			Get
				Return CType(Me.GetValue(9, True), System.Boolean)
			End Get
			Set
				Me.SetValue(9, Value, True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the value of the SintRecVer field.<br/><br/></summary>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				Return CType(Me.GetValue(10, True), System.Int16)
			End Get
			Set
				Me.SetValue(10, Value, True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the value of the DtmDateEntered field.<br/><br/></summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CType(Me.GetValue(11, True), System.DateTime)
			End Get
			Set
				Me.SetValue(11, Value, True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the value of the StrUserName field.<br/><br/></summary>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CType(Me.GetValue(12, True), System.String)
			End Get
			Set
				Me.SetValue(12, Value, True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the value of the StrTerminalName field.<br/><br/></summary>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CType(Me.GetValue(13, True), System.String)
			End Get
			Set
				Me.SetValue(13, Value, True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the value of the StrVer field.<br/><br/></summary>
		Public Overridable Property StrVer() As System.String
			Get
				Return CType(Me.GetValue(14, True), System.String)
			End Get
			Set
				Me.SetValue(14, Value, True)
			End Set
		End Property

		''' <summary> Gets the EntityCollection with the related entities of type 'StockAdjustmentDetailEntity' which are related to this entity via a relation of type '1:n'. If the EntityCollection hasn't been fetched yet and the entity is not new (so it's not nessecary to query the persistent storage), a fetch is done to retrieve the requested data. <br/><br/>
		''' If this is called on a new Entity, a new collection will be created but no query will be executed.<br/><br/>
		''' If this is called on a persisted Entity and the collection has already been fetched or filled through object hierarchy, 
		''' the already present collection is returned. If this is called on a persisted Entity and the collection wasn't fetched or filled, an actual database fetch is done to retrieve the collection. 
		''' If the AlwaysFetch property of the collection was set to true, any present data in the collection is rolled back (any changes in the collection are rolled back) and the collection is re-fetched from the persistent storage again.<br/>
		''' Prefetch paths are used to build up an object graph over the entity boundaries. Related entities are fetched and are set into the proper member fields. Use this
		''' to optimize your queries. 
		''' </summary>
		Public Overridable ReadOnly Property StockAdjustmentDetail() As StockAdjustmentDetailCollection
			Get
				Return GetMultiStockAdjustmentDetail(False)
			End Get
		End Property

		''' <summary>
		''' Gets or sets a value indicating whether the 'get' accessor of the collection property StockAdjustmentDetail should always fetch the collection from the database. 
		''' When true, each call to the collection will cause a fetch. When false, a fetch will only be done when the collection hasn't been fetched yet.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchStockAdjustmentDetail() As Boolean
			Get
				Return _alwaysFetchStockAdjustmentDetail
			End Get
			Set
				_alwaysFetchStockAdjustmentDetail = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets a value indicating whether the collection property StockAdjustmentDetail was fetched by this entity instance from the database or was filled during an objectgraph fetch or with data retrieved by this entity instance.
		''' When set to true, each call to the StockAdjustmentDetail property will return the content of the internal collection. When false, calling the collection will cause a fetch/filter action to retrieve the right collection of objects from the database.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedStockAdjustmentDetail() As Boolean
			Get
				Return _alreadyFetchedStockAdjustmentDetail
			End Get
			Set(value As Boolean)
				' Switching from fetched to not fetched empties the collection, so the next read
				' refetches instead of returning stale rows. Setting False when already False
				' clears nothing.
				If _alreadyFetchedStockAdjustmentDetail AndAlso Not value AndAlso Not (Me._stockAdjustmentDetail Is Nothing) Then
					Me._stockAdjustmentDetail.Clear()
				End If
				_alreadyFetchedStockAdjustmentDetail = value
			End Set
		End Property
		''' <summary> Gets the EntityCollection with the related entities of type 'InventoryItemEntity' which are related to this entity via a m:n relation. <br/><br/>
		''' If this is called on a new Entity, a new collection will be created but no query will be executed.<br/><br/>
		''' If this is called on a persisted Entity and the collection has already been fetched or filled through object hierarchy, 
		''' the already present collection is returned. If this is called on a persisted Entity and the collection wasn't fetched or filled, an actual database fetch is done to retrieve the collection. 
		''' If the AlwaysFetch property of the collection was set to true, any present data in the collection is rolled back (any changes in the collection are rolled back) and the collection is re-fetched from the persistent storage again.<br/>
		''' Prefetch paths are used to build up an object graph over the entity boundaries. Related entities are fetched and are set into the proper member fields. Use this
		''' to optimize your queries. 
		''' </summary>
		Public Overridable ReadOnly Property InventoryItemCollectionViaStockAdjustmentDetail() As InventoryItemCollection
			Get
				Return GetMultiInventoryItemCollectionViaStockAdjustmentDetail(False)
			End Get
		End Property

		''' <summary>
		''' Gets or sets a value indicating whether the 'get' accessor of the collection property InventoryItemCollectionViaStockAdjustmentDetail should always fetch the collection from the database. 
		''' When true, each call to the collection will cause a fetch. When false, a fetch will only be done when the collection hasn't been fetched yet.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchInventoryItemCollectionViaStockAdjustmentDetail() As Boolean
			Get
				Return _alwaysFetchInventoryItemCollectionViaStockAdjustmentDetail
			End Get
			Set
				_alwaysFetchInventoryItemCollectionViaStockAdjustmentDetail = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets a value indicating whether the collection property InventoryItemCollectionViaStockAdjustmentDetail was fetched by this entity instance from the database or was filled during an objectgraph fetch or with data retrieved by this entity instance.
		''' When set to true, each call to the InventoryItemCollectionViaStockAdjustmentDetail property will return the content of the internal collection. When false, calling the collection will cause a fetch/filter action to retrieve the right collection of objects from the database.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedInventoryItemCollectionViaStockAdjustmentDetail() As Boolean
			Get
				Return _alreadyFetchedInventoryItemCollectionViaStockAdjustmentDetail
			End Get
			Set(value As Boolean)
				' Same rule as the detail flag: True to False empties the collection, so the next
				' read fetches again.
				If _alreadyFetchedInventoryItemCollectionViaStockAdjustmentDetail AndAlso Not value AndAlso Not (Me._inventoryItemCollectionViaStockAdjustmentDetail Is Nothing) Then
					Me._inventoryItemCollectionViaStockAdjustmentDetail.Clear()
				End If
				_alreadyFetchedInventoryItemCollectionViaStockAdjustmentDetail = value
			End Set
		End Property
						
		''' <summary> Gets / sets the related entity of type 'WarehouseEntity' which is related to this entity via a relation of type 'n:1'. If the related entity hasn't been fetched yet and the entity is not new, a fetch is done to retrieve the requested data. <br/><br/>
		''' Setting this property to a new object will make the load-on-demand feature to stop fetching data from the database, until you set this
		''' property to Nothing.
		''' </summary>
		<Browsable(False)>
		Public Overridable Property Warehouse() As WarehouseEntity
			Get
				Return GetSingleWarehouse(False)
			End Get
			Set(value As WarehouseEntity)
				' While deserializing, the link is attached directly without signalling the
				' warehouse. Otherwise this setter never assigns _warehouse itself. It asks the
				' warehouse side to link or unlink, and this entity's member changes only through
				' SetRelatedEntity or UnsetRelatedEntity.
				If Me.IsDeserializing Then
					SetupSyncWarehouse(value)
				Else
					If value Is Nothing Then
						' Setting Nothing when no warehouse is held is a no-op.
						If Not _warehouse Is Nothing Then
							_warehouse.UnsetRelatedEntity(Me, "StockAdjustment")
						End If
					Else
						' Re-assigning the warehouse already held is a no-op.
						If Not _warehouse Is value Then
							value.SetRelatedEntity(Me, "StockAdjustment")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>
		''' Gets or sets a value indicating whether the property Warehouse should always fetch the related value from the persistent storage, even if already fetched. This can be used so one is sure the latest values are loaded.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchWarehouse() As Boolean
			Get
				Return _alwaysFetchWarehouse
			End Get
			Set(value As Boolean)
				_alwaysFetchWarehouse = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets a value indicating whether Warehouse was already fetched using the entity instance performing the fetch.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedWarehouse() As Boolean
			Get
				Return _alreadyFetchedWarehouse
			End Get
			Set
				' True to False drops the held warehouse without unlinking it, so the next read
				' fetches it again.
				If _alreadyFetchedWarehouse AndAlso value = False Then
					_warehouse = Nothing
				End If
				_alreadyFetchedWarehouse = Value
			End Set
		End Property

		''' <summary>
		''' Gets or sets a value indicating whether Warehouse should return a new entity if the property is empty, or if it should returns nothing. 
		''' </summary>
		<Browsable(False)> _
		Public Property WarehouseReturnsNewIfNotFound() As Boolean 
			Get
				Return _warehouseReturnsNewIfNotFound
			End Get
			Set
				_warehouseReturnsNewIfNotFound = Value
			End Set
		End Property

		''' <summary>
		''' Returns the hierarchy type of this entity. 
		''' </summary>
		<XmlIgnoreAttribute()>
		<Browsable(False)>
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>
		''' Returns if this entity represents a subtype in an inheritance structure
		''' </summary>
		<XmlIgnoreAttribute()>
		<Browsable(False)>
		Protected Overrides ReadOnly Property LLBLGenProIsSubType As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>
		''' Returns the type of this entity as an integer
		''' </summary>
		<XmlIgnoreAttribute()>
		<Browsable(False)>
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue As Integer
			Get
				' Must stay equal to the StockAdjustmentEntity type passed to the prefetch path
				' elements above.
				Return CInt(EntityType.StockAdjustmentEntity)
			End Get
		End Property

#Region "Included Code"

#End Region

		''' <summary>General sealed class which models the member names of the fields of entity StockAdjustment.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>'Warehouse' field name.</summary>	
			Public Shared ReadOnly Warehouse As String = "Warehouse"
			''' <summary>'StockAdjustmentDetail' field name.</summary>	
			Public Shared ReadOnly StockAdjustmentDetail As String = "StockAdjustmentDetail"
			''' <summary>'InventoryItemCollectionViaStockAdjustmentDetail' field name.</summary>	
			Public Shared ReadOnly InventoryItemCollectionViaStockAdjustmentDetail As String = "InventoryItemCollectionViaStockAdjustmentDetail"
			''' <summary>
			''' The private constructor keeps this class from being instantiated. Only its shared
			''' name constants are used.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
	End Class
#End Region
	
End Namespace
