Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the StockTransferEntity class.
	''' <br/><br/>
	''' <br/><br/>Notes:<br/>- Base class of the Entity class of typed EntityType '<see cref="StockTransferEntity">StockTransferEntity</see>'.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class StockTransferEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _stockTransferDetail As StockTransferDetailCollection
		Private _alwaysFetchStockTransferDetail, _alreadyFetchedStockTransferDetail As Boolean
		Private WithEvents _inventoryItemCollectionViaStockTransferDetail As InventoryItemCollection
		Private _alwaysFetchInventoryItemCollectionViaStockTransferDetail, _alreadyFetchedInventoryItemCollectionViaStockTransferDetail As Boolean
		Private WithEvents _warehouseTo As WarehouseEntity
		Private _alwaysFetchWarehouseTo, _alreadyFetchedWarehouseTo, _warehouseToReturnsNewIfNotFound As Boolean
		Private WithEvents _warehouseFrom As WarehouseEntity
		Private _alwaysFetchWarehouseFrom, _alreadyFetchedWarehouseFrom, _warehouseFromReturnsNewIfNotFound As Boolean

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

		''' <summary>
		''' All names of fields mapped onto a relation. Usable for in-memory filtering
		''' </summary>
		''' <remarks></remarks>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the Select Case labels in GetRelationsForField,
			''' SetRelatedEntityProperty, SetRelatedEntity and GetRelatedData.
			''' </summary>
			Public Shared ReadOnly WarehouseTo As String = "WarehouseTo"
			Public Shared ReadOnly WarehouseFrom As String = "WarehouseFrom"
			Public Shared ReadOnly StockTransferDetail As String = "StockTransferDetail"
			Public Shared ReadOnly InventoryItemCollectionViaStockTransferDetail As String = "InventoryItemCollectionViaStockTransferDetail"

			Private Sub New()
			End Sub
		End Class

		''' <summary>
		''' Static CTor for setting up custom property hashtables.
		''' </summary>
		Shared Sub New()
			' The dictionaries are built once per type, before any instance exists. All of them
			' are empty, one per field name.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal strStockTransferId As System.String)
			InitClassFetch(strStockTransferId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal strStockTransferId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strStockTransferId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal strStockTransferId As System.String, ByVal validator As IValidator)
			InitClassFetch(strStockTransferId, validator, Nothing)
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' The key strings must match those written in GetObjectData exactly; a renamed key
			' throws on read.
			_stockTransferDetail = CType(info.GetValue("_stockTransferDetail", GetType(StockTransferDetailCollection)), StockTransferDetailCollection)
			_alwaysFetchStockTransferDetail = info.GetBoolean("_alwaysFetchStockTransferDetail")
			_alreadyFetchedStockTransferDetail = info.GetBoolean("_alreadyFetchedStockTransferDetail")
			_inventoryItemCollectionViaStockTransferDetail = CType(info.GetValue("_inventoryItemCollectionViaStockTransferDetail", GetType(InventoryItemCollection)), InventoryItemCollection)
			_alwaysFetchInventoryItemCollectionViaStockTransferDetail = info.GetBoolean("_alwaysFetchInventoryItemCollectionViaStockTransferDetail")
			_alreadyFetchedInventoryItemCollectionViaStockTransferDetail = info.GetBoolean("_alreadyFetchedInventoryItemCollectionViaStockTransferDetail")
			_warehouseTo = CType(info.GetValue("_warehouseTo", GetType(WarehouseEntity)), WarehouseEntity)
			' Event handlers are not serialized, so the AfterSave subscription is attached again
			' for each warehouse that was restored.
			If Not _warehouseTo Is Nothing Then
				AddHandler _warehouseTo.AfterSave, AddressOf OnEntityAfterSave
			End If
			_warehouseToReturnsNewIfNotFound = info.GetBoolean("_warehouseToReturnsNewIfNotFound")
			_alwaysFetchWarehouseTo = info.GetBoolean("_alwaysFetchWarehouseTo")
			_alreadyFetchedWarehouseTo = info.GetBoolean("_alreadyFetchedWarehouseTo")
			_warehouseFrom = CType(info.GetValue("_warehouseFrom", GetType(WarehouseEntity)), WarehouseEntity)
			' Event handlers are not serialized, so the AfterSave subscription is attached again
			' for each warehouse that was restored.
			If Not _warehouseFrom Is Nothing Then
				AddHandler _warehouseFrom.AfterSave, AddressOf OnEntityAfterSave
			End If
			_warehouseFromReturnsNewIfNotFound = info.GetBoolean("_warehouseFromReturnsNewIfNotFound")
			_alwaysFetchWarehouseFrom = info.GetBoolean("_alwaysFetchWarehouseFrom")
			_alreadyFetchedWarehouseFrom = info.GetBoolean("_alreadyFetchedWarehouseFrom")

			' This must come after all members are restored, so the base fixup sees the complete
			' graph.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub


		''' <summary>Performs the desync setup when an FK field has been changed. The entity referenced based on the FK field will be dereferenced and sync info will be removed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' A changed foreign key makes the cached warehouse stale. The reference is dropped
			' without resetting the foreign key, which holds the new value, and the fetched flag
			' is cleared so the next access loads the warehouse the new key points at.
			Select Case fieldIndex
				Case StockTransferFieldIndex.StrWarehouseFromId
					' The first argument notifies the old warehouse; the second is False so the
					' value just written to StrWarehouseFromId is kept.
					DesetupSyncWarehouseFrom(True, False)
					_alreadyFetchedWarehouseFrom = False
				Case StockTransferFieldIndex.StrWarehouseToId
					DesetupSyncWarehouseTo(True, False)
					_alreadyFetchedWarehouseTo = False
				Case Else
					' Fields that are not foreign keys go to the base handling.
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this Entity instance is located in.</summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Will perform post-ReadXml actions</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' XML carries no fetched flags, so they are derived from the content. An empty
			' collection counts as not loaded and is queried on next access.
			_alreadyFetchedStockTransferDetail = (_stockTransferDetail.Count > 0)
			_alreadyFetchedInventoryItemCollectionViaStockTransferDetail = (_inventoryItemCollectionViaStockTransferDetail.Count > 0)
			' A warehouse present in the XML counts as loaded, so reading it does not query the
			' database.
			_alreadyFetchedWarehouseTo = Not (_warehouseTo Is Nothing)
			_alreadyFetchedWarehouseFrom = Not (_warehouseFrom Is Nothing)
		End Sub

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As New RelationCollection()
			Select Case fieldName
				Case "WarehouseTo"
					toReturn.Add(Relations.WarehouseEntityUsingStrWarehouseToId)
				Case "WarehouseFrom"
					toReturn.Add(Relations.WarehouseEntityUsingStrWarehouseFromId)
				Case "StockTransferDetail"
					toReturn.Add(Relations.StockTransferDetailEntityUsingStrStockTransferId)
				Case "InventoryItemCollectionViaStockTransferDetail"
					' Aliases chain the m:n path: the transfer is "StockTransferEntity__", the
					' detail rows are "StockTransferDetail_", and the inventory item carries no
					' alias. The filter in GetMultiInventoryItemCollectionViaStockTransferDetail
					' and the prefetch path element depend on these exact alias strings.
					toReturn.Add(Relations.StockTransferDetailEntityUsingStrStockTransferId, "StockTransferEntity__", "StockTransferDetail_", JoinHint.None)
					' The detail alias here must equal the start alias of the relation above, so
					' the two relations join through the same detail table.
					toReturn.Add(StockTransferDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "StockTransferDetail_", String.Empty, JoinHint.None)
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim relatedEntity As IEntity
			Dim relatedCollection As IEntityCollection = Nothing
			relatedEntity = Nothing
			relatedCollection = Nothing
			' An entity marked for deletion serializes Nothing for its related data, so a deleted
			' entity does not carry its graph along. Its flags are still written.
			If Not MarkedForDeletion Then
				relatedCollection = _stockTransferDetail
			End If
			' Each key must match the one read back in the deserialization constructor.
			info.AddValue("_stockTransferDetail", relatedCollection)
			info.AddValue("_alwaysFetchStockTransferDetail", _alwaysFetchStockTransferDetail)
			info.AddValue("_alreadyFetchedStockTransferDetail", _alreadyFetchedStockTransferDetail)
			relatedCollection = Nothing
			If Not MarkedForDeletion Then
				relatedCollection = _inventoryItemCollectionViaStockTransferDetail
			End If
			info.AddValue("_inventoryItemCollectionViaStockTransferDetail", relatedCollection)
			info.AddValue("_alwaysFetchInventoryItemCollectionViaStockTransferDetail", _alwaysFetchInventoryItemCollectionViaStockTransferDetail)
			info.AddValue("_alreadyFetchedInventoryItemCollectionViaStockTransferDetail", _alreadyFetchedInventoryItemCollectionViaStockTransferDetail)
			relatedEntity = Nothing
			If Not MarkedForDeletion Then
				relatedEntity = _warehouseTo
			End If
			info.AddValue("_warehouseTo", relatedEntity)
			info.AddValue("_warehouseToReturnsNewIfNotFound", _warehouseToReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchWarehouseTo", _alwaysFetchWarehouseTo)
			info.AddValue("_alreadyFetchedWarehouseTo", _alreadyFetchedWarehouseTo)
			relatedEntity = Nothing
			If Not MarkedForDeletion Then
				relatedEntity = _warehouseFrom
			End If
			info.AddValue("_warehouseFrom", relatedEntity)
			info.AddValue("_warehouseFromReturnsNewIfNotFound", _warehouseFromReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchWarehouseFrom", _alwaysFetchWarehouseFrom)
			info.AddValue("_alreadyFetchedWarehouseFrom", _alreadyFetchedWarehouseFrom)
			' Base data is written last; the key strings, not the order, decide what is read back.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as a related entity.</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "WarehouseTo"
					' The flag is set before the assignment because SetupSyncWarehouseTo passes it
					' on to the sync setup.
					_alreadyFetchedWarehouseTo = True
					Me.WarehouseTo = CType(entity, WarehouseEntity)
				Case "WarehouseFrom"
					' The flag is set before the assignment because SetupSyncWarehouseFrom passes
					' it on to the sync setup.
					_alreadyFetchedWarehouseFrom = True
					Me.WarehouseFrom = CType(entity, WarehouseEntity)
				Case "StockTransferDetail"
					' The flag is set before the collection is touched, so the property access
					' below does not start a lazy fetch unless AlwaysFetchStockTransferDetail is
					' set. A prefetch that finds no rows still marks the collection as loaded.
					_alreadyFetchedStockTransferDetail = True
					If Not entity Is Nothing Then
						Me.StockTransferDetail.Add(CType(entity, StockTransferDetailEntity))
					End If
				Case "InventoryItemCollectionViaStockTransferDetail"
					' The flag is set first, so the property access below does not start its own
					' m:n query.
					_alreadyFetchedInventoryItemCollectionViaStockTransferDetail = True
					If Not entity Is Nothing Then
						Me.InventoryItemCollectionViaStockTransferDetail.Add(CType(entity, InventoryItemEntity))
					End If
			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Entity to set as a related entity.</param>
		''' <param name="fieldName">Name of the field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "WarehouseTo"
					SetupSyncWarehouseTo(relatedEntity)
				Case "WarehouseFrom"
					SetupSyncWarehouseFrom(relatedEntity)
				Case "StockTransferDetail"
					' The detail is added to the field, not through the StockTransferDetail
					' property, because that property would start a lazy fetch.
					_stockTransferDetail.Add(CType(relatedEntity, StockTransferDetailEntity))
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
		''' <param name="relatedEntity">Entity to unset as a related entity.</param>
		''' <param name="fieldName">Name of the field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "WarehouseTo"
					' This is called from the warehouse side, so it does not signal back, which
					' would recurse. The foreign key field is reset because the relation is being
					' removed.
					DesetupSyncWarehouseTo(False, True)
				Case "WarehouseFrom"
					DesetupSyncWarehouseFrom(False, True)
				Case "StockTransferDetail"
					' The base removal takes the detail out of the collection. It notifies the
					' detail's many-to-one side only when signalRelatedEntityManyToOne is True.
					MyBase.PerformRelatedEntityRemoval(_stockTransferDetail, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' No entity is returned as depending on this one; the detail collection is not listed
			' here.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' The warehouses are the primary key side of this entity's foreign keys, so they are
			' listed as entities this one depends on. A warehouse that is not set is skipped.
			If Not Me._warehouseTo Is Nothing Then
				toReturn.Add(Me._warehouseTo)
			End If
			If Not Me._warehouseFrom Is Nothing Then
				toReturn.Add(Me._warehouseFrom)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections stored as member variables in this entity.</summary>
		''' <returns>List with entity collections related to this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			' Only the 1:n collection is listed; the inventory items are reached through the
			' detail rows.
			toReturn.Add(_stockTransferDetail)
			Return toReturn
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strStockTransferId">PK value for StockTransfer which data should be fetched into this StockTransfer object</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strStockTransferId As System.String) As Boolean
			Return FetchUsingPK(strStockTransferId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strStockTransferId">PK value for StockTransfer which data should be fetched into this StockTransfer object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strStockTransferId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strStockTransferId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strStockTransferId">PK value for StockTransfer which data should be fetched into this StockTransfer object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">Context to use for fetch, if requested prefetches can use sub-queries</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strStockTransferId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strStockTransferId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strStockTransferId">PK value for StockTransfer which data should be fetched into this StockTransfer object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">Context to use for fetch, if requested prefetches can use sub-queries</param>
		''' <param name="excludedIncludedFields">The ExcludedIncludedFields object to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strStockTransferId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strStockTransferId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary> Refetches the Entity from the persistent storage. Refetch is used to re-load an Entity which is marked "Out-of-sync", due to a save action.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' This refetches using the primary key value now in the entity, which may differ from
			' the one originally loaded if it was changed in memory.
			Return Fetch(StrStockTransferId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Tests if the field object of the fieldIndex enum value specified contains a NULL value as db value.</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As StockTransferFieldIndex) As Boolean
			' This reports the value as read from the database; TestCurrentFieldValueForNull
			' reports the in-memory value, including unsaved changes.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests if the value stored in the field object of the fieldIndex enum value specified is the NULL value.</summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As StockTransferFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New StockTransferRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves all related entities of type 'StockTransferDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <returns>Filled collection with all related entities of type 'StockTransferDetailEntity'</returns>
		Public Function GetMultiStockTransferDetail(ByVal forceFetch As Boolean) As StockTransferDetailCollection
			Return GetMultiStockTransferDetail(forceFetch, _stockTransferDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'StockTransferDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
		''' <returns>Filled collection with all related entities of type 'StockTransferDetailEntity'</returns>
		Public Function GetMultiStockTransferDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As StockTransferDetailCollection
			Return GetMultiStockTransferDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'StockTransferDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="Filter">Extra filter expression object that should be applied on the selection of 'StockTransferDetailEntity'</param>
		''' <returns>Filled collection with all related entities of type 'StockTransferDetailEntity'</returns>
		Public Function GetMultiStockTransferDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As StockTransferDetailCollection
			Return GetMultiStockTransferDetail(forceFetch, _stockTransferDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Retrieves all related entities of type 'StockTransferDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
		''' <param name="Filter">Extra filter expression object that should be applied on the selection of 'StockTransferDetailEntity'</param>
		''' <returns>Filled collection with all related entities of type 'StockTransferDetailEntity'</returns>
		Public Overridable Function GetMultiStockTransferDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As StockTransferDetailCollection
			' A query runs only when the collection has not been loaded yet, or a refetch is
			' forced, or AlwaysFetchStockTransferDetail is set. It never runs while the entity is
			' being serialized, being deserialized or used in a designer, because lazy loading
			' must not reach the database then.
			If (Not _alreadyFetchedStockTransferDetail Or forceFetch Or _alwaysFetchStockTransferDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' only execute query if it's really necessary
				If MyBase.ParticipatesInTransaction AndAlso Not _stockTransferDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_stockTransferDetail)
				End If
				' A non-forced fetch keeps the items already in the collection and merges the
				' query result into them; only forceFetch lets GetMultiManyToOne clear the
				' collection first.
				_stockTransferDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_stockTransferDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' This selects the detail rows whose foreign key points at this transfer's primary
				' key. Filter, when given, narrows that selection further.
				_stockTransferDetail.GetMultiManyToOne(Nothing, Me, Filter)
				' The suppress flag is put back to False straight after the query, so a GetMulti
				' call made later directly on the collection clears it as usual.
				_stockTransferDetail.SuppressClearInGetMulti = False
				' The collection is marked as fetched even when no detail rows came back, so an
				' empty transfer is not queried again on every access.
				_alreadyFetchedStockTransferDetail = True
			End If
			Return _stockTransferDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'StockTransferDetail'. These settings will be taken into account
		''' when the property StockTransferDetail is requested or GetMultiStockTransferDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The sort clauses to use for sorting the returned items.</param>
		Public Overridable Sub SetCollectionParametersStockTransferDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			_stockTransferDetail.SortClauses = sortClauses
			_stockTransferDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'InventoryItemEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <returns>Filled collection with all related entities of type 'InventoryItemEntity'</returns>
		Public Function GetMultiInventoryItemCollectionViaStockTransferDetail(ByVal forceFetch As Boolean) As InventoryItemCollection
			Return GetMultiInventoryItemCollectionViaStockTransferDetail(forceFetch, _inventoryItemCollectionViaStockTransferDetail.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves all related entities of type 'InventoryItemEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti() routine.</param>
		''' <returns>Filled collection with all related entities of type 'InventoryItemEntity'</returns>
		Public Overridable Function GetMultiInventoryItemCollectionViaStockTransferDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As InventoryItemCollection
			If (Not _alreadyFetchedInventoryItemCollectionViaStockTransferDetail Or forceFetch Or _alwaysFetchInventoryItemCollectionViaStockTransferDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' only execute query if it's really necessary
				If MyBase.ParticipatesInTransaction AndAlso Not _inventoryItemCollectionViaStockTransferDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_inventoryItemCollectionViaStockTransferDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias "StockTransferEntity__" must match the alias given to the first
				' relation in
				' GetRelationsForField("InventoryItemCollectionViaStockTransferDetail"). Otherwise
				' this predicate refers to a table that is not in the join.
				filter.Add(New FieldCompareValuePredicate(StockTransferFields.StrStockTransferId, ComparisonOperator.Equal, Me.StrStockTransferId, "StockTransferEntity__"))
				' A non-forced fetch merges into the items already present; a forced one clears
				' them first.
				_inventoryItemCollectionViaStockTransferDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_inventoryItemCollectionViaStockTransferDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' The m:n fetch has no direct foreign key, so it joins through the detail rows
				' using the aliased relations and filters on this transfer's primary key.
				_inventoryItemCollectionViaStockTransferDetail.GetMulti(filter, GetRelationsForField("InventoryItemCollectionViaStockTransferDetail"))
				_inventoryItemCollectionViaStockTransferDetail.SuppressClearInGetMulti = False
				_alreadyFetchedInventoryItemCollectionViaStockTransferDetail = True
			End If
			Return _inventoryItemCollectionViaStockTransferDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'InventoryItemCollectionViaStockTransferDetail'. These settings will be taken into account
		''' when the property InventoryItemCollectionViaStockTransferDetail is requested or GetMultiInventoryItemCollectionViaStockTransferDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The sort clauses to use for sorting the returned items.</param>
		Public Overridable Sub SetCollectionParametersInventoryItemCollectionViaStockTransferDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			_inventoryItemCollectionViaStockTransferDetail.SortClauses = sortClauses
			_inventoryItemCollectionViaStockTransferDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entity of type 'WarehouseEntity', using a relation of type 'm:1'</summary>
		''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleWarehouseTo() As WarehouseEntity
			Return GetSingleWarehouseTo(False)
		End Function

		''' <summary>Retrieves the related entity of type 'WarehouseEntity', using a relation of type 'm:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleWarehouseTo(ByVal forceFetch As Boolean) As WarehouseEntity
			If (Not _alreadyFetchedWarehouseTo Or forceFetch Or _alwaysFetchWarehouseTo) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' This honours any setting that turns off lazy loading for this relation. When it
				' is off, no query runs and hasEntity stays False.
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.WarehouseEntityUsingStrWarehouseToId)

				' A fresh instance is created on every call, fetched or not. It becomes the
				' related entity only when it is found, or when WarehouseToReturnsNewIfNotFound
				' applies.
				Dim newEntity As WarehouseEntity = New WarehouseEntity()
				If MyBase.ParticipatesInTransaction Then
					' The instance is enlisted before the fetch, so the lookup runs inside the
					' same transaction as this entity.
					MyBase.Transaction.Add(newEntity)
				End If

				Dim hasEntity As Boolean = False
				If performLazyLoading Then
					' The lookup uses the foreign key value currently in StrWarehouseToId,
					' including an unsaved change, not the value last read from the database.
					hasEntity = newEntity.FetchUsingPK(Me.StrWarehouseToId)
				End If

				If hasEntity Then
					' With an active context, the instance the context already tracks for this
					' warehouse is used instead. That way one database row maps to a single
					' object.
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), WarehouseEntity)
					End If
					WarehouseTo = newEntity
				Else
					' WarehouseToReturnsNewIfNotFound defaults to True, so a foreign key that
					' matches no warehouse yields an empty new WarehouseEntity instead of Nothing.
					If _warehouseToReturnsNewIfNotFound Then
						' With lazy loading off, an instance that is already set is kept. The
						' empty one is assigned only when nothing is set yet.
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _warehouseTo Is Nothing) Then
							WarehouseTo = newEntity
						End If
					Else
						WarehouseTo = Nothing
					End If
				End If
				_alreadyFetchedWarehouseTo = hasEntity

				' The unused instance is taken out of the transaction again, so it is not part of
				' the commit or rollback.
				If MyBase.ParticipatesInTransaction AndAlso Not hasEntity Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _warehouseTo
		End Function

		''' <summary>Retrieves the related entity of type 'WarehouseEntity', using a relation of type 'm:1'</summary>
		''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleWarehouseFrom() As WarehouseEntity
			Return GetSingleWarehouseFrom(False)
		End Function

		''' <summary>Retrieves the related entity of type 'WarehouseEntity', using a relation of type 'm:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleWarehouseFrom(ByVal forceFetch As Boolean) As WarehouseEntity
			If (Not _alreadyFetchedWarehouseFrom Or forceFetch Or _alwaysFetchWarehouseFrom) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' This honours any setting that turns off lazy loading for this relation. When it
				' is off, no query runs and hasEntity stays False.
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.WarehouseEntityUsingStrWarehouseFromId)

				Dim newEntity As WarehouseEntity = New WarehouseEntity()
				' The instance is enlisted before the fetch, so the lookup runs inside the same
				' transaction as this entity.
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If

				Dim hasEntity As Boolean = False
				If performLazyLoading Then
					hasEntity = newEntity.FetchUsingPK(Me.StrWarehouseFromId)
				End If

				If hasEntity Then
					' With an active context, the instance the context already tracks is used
					' instead, so one database row maps to a single object.
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), WarehouseEntity)
					End If
					WarehouseFrom = newEntity
				Else
					' WarehouseFromReturnsNewIfNotFound defaults to True, so a foreign key that
					' matches no warehouse yields an empty new WarehouseEntity instead of Nothing.
					If _warehouseFromReturnsNewIfNotFound Then
						' With lazy loading off, an instance that is already set is kept. The
						' empty one is assigned only when nothing is set yet.
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _warehouseFrom Is Nothing) Then
							WarehouseFrom = newEntity
						End If
					Else
						WarehouseFrom = Nothing
					End If
				End If
				' The flag is True only when a row was found, so a miss is retried on the next
				' access.
				_alreadyFetchedWarehouseFrom = hasEntity

				' The unused instance is taken out of the transaction again, so it is not part of
				' the commit or rollback.
				If MyBase.ParticipatesInTransaction AndAlso Not hasEntity Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _warehouseFrom
		End Function

		''' <summary>ActiveContext has been changed. Make sure all sub-entities that are set use this new ActiveContext.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' The collections always exist after initialization. The warehouses are optional, so
			' they are updated only when set.
			_stockTransferDetail.ActiveContext = MyBase.ActiveContext
			_inventoryItemCollectionViaStockTransferDetail.ActiveContext = MyBase.ActiveContext
			If Not _warehouseTo Is Nothing Then
				_warehouseTo.ActiveContext = MyBase.ActiveContext
			End If
			If Not _warehouseFrom Is Nothing Then
				_warehouseFrom.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Performs the insert action of a new Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As StockTransferDAO = CType(CreateDAOInstance(), StockTransferDAO)
			' The insert runs in this entity's transaction, if it has one.
			Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As StockTransferDAO = CType(CreateDAOInstance(), StockTransferDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As StockTransferDAO = CType(CreateDAOInstance(), StockTransferDAO)
			' The restriction goes into the UPDATE, as a concurrency check on top of the primary
			' key.
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			' Fields are created before IsNew is set and before the members are initialised.
			MyBase.Fields = CreateFields()
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.StockTransferEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			toReturn.Add("WarehouseTo", _warehouseTo)
			toReturn.Add("WarehouseFrom", _warehouseFrom)
			toReturn.Add("StockTransferDetail", _stockTransferDetail)
			toReturn.Add("InventoryItemCollectionViaStockTransferDetail", _inventoryItemCollectionViaStockTransferDetail)
			Return toReturn
		End Function

		''' <summary>Initializes the the entity and fetches the data related to the entity in this entity.</summary>
		''' <param name="strStockTransferId">PK value for StockTransfer which data should be fetched into this StockTransfer object</param>
		''' <param name="validator">The validator object for this StockTransferEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(ByVal strStockTransferId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			MyBase.Validator = validator
			' Members are set up before Fields is created, unlike InitClassEmpty, so they exist
			' before Fetch fills related data through a prefetch path.
			InitClassMembers()
			MyBase.Fields = CreateFields()
			' A missing row is not an error: Fetch returns False and the entity stays new. Check
			' IsNew to tell a missing transfer from a loaded one.
			Dim wasSuccesful As Boolean = Fetch(strStockTransferId, prefetchPathToUse, Nothing, Nothing)
			' IsNew is decided only by the fetch result.
			MyBase.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			_stockTransferDetail = New StockTransferDetailCollection(New StockTransferDetailEntityFactory())
			' Details added to this collection are linked back to this transfer under the name
			' "StockTransfer".
			_stockTransferDetail.SetContainingEntityInfo(Me, "StockTransfer")
			_alwaysFetchStockTransferDetail = False
			_alreadyFetchedStockTransferDetail = False
			' The m:n collection gets no containing-entity info, because inventory items do not
			' reference the transfer directly.
			_inventoryItemCollectionViaStockTransferDetail = New InventoryItemCollection(New InventoryItemEntityFactory())
			_alwaysFetchInventoryItemCollectionViaStockTransferDetail = False
			_alreadyFetchedInventoryItemCollectionViaStockTransferDetail = False
			_warehouseTo = Nothing
			' By default a missing warehouse yields an empty new entity instead of Nothing.
			_warehouseToReturnsNewIfNotFound = True
			_alwaysFetchWarehouseTo = False
			_alreadyFetchedWarehouseTo = False
			_warehouseFrom = Nothing
			_warehouseFromReturnsNewIfNotFound = True
			_alwaysFetchWarehouseFrom = False
			_alreadyFetchedWarehouseFrom = False

			' Dependency injection runs after every member has its default, so injected values are
			' not overwritten.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Each key must match the field name exactly.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrStockTransferId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocument", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocumentType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrWarehouseFromId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrWarehouseToId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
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

		''' <summary> Removes the sync logic for member _warehouseTo</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncWarehouseTo(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' A new delegate to the same handler on the same instance compares equal to the one
			' attached in SetupSyncWarehouseTo, so it can unsubscribe it. The role name
			' "StockTransferWarehouseTo" must match the one the WarehouseTo setter passes to the
			' warehouse.
			MyBase.PerformDesetupSyncRelatedEntity(_warehouseTo, New PropertyChangedEventHandler(AddressOf OnWarehouseToPropertyChanged), "WarehouseTo", Relations.WarehouseEntityUsingStrWarehouseToId, True, signalRelatedEntity, "StockTransferWarehouseTo", resetFKFields, New Integer() {CInt(StockTransferFieldIndex.StrWarehouseToId)})
			' The field is cleared only after the base call, which still needs the old reference
			' to unsubscribe and notify it.
			_warehouseTo = Nothing
		End Sub

		''' <summary> setups the sync logic for member _warehouseTo</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncWarehouseTo(ByVal relatedEntity As IEntity)
			' Assigning the instance that is already set is a no-op, so the old warehouse is not
			' notified and the foreign key is not reset for nothing.
			If _warehouseTo IsNot relatedEntity Then
				' The old warehouse is detached first, with notification and a foreign key reset,
				' before the new one replaces it.
				DesetupSyncWarehouseTo(True, True)
				_warehouseTo = CType(relatedEntity, WarehouseEntity)
				' The current fetched flag is passed on. This is why SetRelatedEntityProperty sets
				' the flag before it assigns the warehouse.
				MyBase.PerformSetupSyncRelatedEntity(_warehouseTo, New PropertyChangedEventHandler(AddressOf OnWarehouseToPropertyChanged), "WarehouseTo", Relations.WarehouseEntityUsingStrWarehouseToId, True, _alreadyFetchedWarehouseTo, New String() {})
			End If
		End Sub

		''' <summary> Handles property changed events of the related entity of type 'Warehouse'.</summary>
		''' <param name="sender">Entity which fired the event.</param>
		''' <param name="e">PropertyChangedEventArgs instance.</param>
		Private Sub OnWarehouseToPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' No op
			End Select
		End Sub

		''' <summary> Removes the sync logic for member _warehouseFrom</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncWarehouseFrom(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' A new delegate to the same handler on the same instance compares equal to the one
			' attached in SetupSyncWarehouseFrom, so it can unsubscribe it. The role name must
			' match the one the WarehouseFrom setter uses.
			MyBase.PerformDesetupSyncRelatedEntity(_warehouseFrom, New PropertyChangedEventHandler(AddressOf OnWarehouseFromPropertyChanged), "WarehouseFrom", Relations.WarehouseEntityUsingStrWarehouseFromId, True, signalRelatedEntity, "StockTransferWarehouseFrom", resetFKFields, New Integer() {CInt(StockTransferFieldIndex.StrWarehouseFromId)})
			' The field is cleared only after the base call, which still needs the old reference.
			_warehouseFrom = Nothing
		End Sub

		''' <summary> setups the sync logic for member _warehouseFrom</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncWarehouseFrom(ByVal relatedEntity As IEntity)
			If _warehouseFrom IsNot relatedEntity Then
				' The old warehouse is detached first, with notification and a foreign key reset,
				' before the new one replaces it.
				DesetupSyncWarehouseFrom(True, True)
				_warehouseFrom = CType(relatedEntity, WarehouseEntity)
				' The current fetched flag is passed on. This is why SetRelatedEntityProperty sets
				' the flag before it assigns the warehouse.
				MyBase.PerformSetupSyncRelatedEntity(_warehouseFrom, New PropertyChangedEventHandler(AddressOf OnWarehouseFromPropertyChanged), "WarehouseFrom", Relations.WarehouseEntityUsingStrWarehouseFromId, True, _alreadyFetchedWarehouseFrom, New String() {})
			End If
		End Sub

		''' <summary> Handles property changed events of the related entity of type 'Warehouse'.</summary>
		''' <param name="sender">Entity which fired the event.</param>
		''' <param name="e">PropertyChangedEventArgs instance.</param>
		Private Sub OnWarehouseFromPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' No op
			End Select
		End Sub

		''' <summary> Fetches the Entity from the persitent storage. If the fetch succeeded, the fields of this Entity are
		''' populated with the data fetched from the persistent storage.</summary>
		''' <param name="strStockTransferId">PK value for StockTransfer which data should be fetched into this StockTransfer object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for this fetch. If null, no context is used.</param>
		''' <param name="excludedIncludedFields">The ExcludedIncludedFields object to use for this fetch</param>
		''' <returns>True if fetch was successful, false otherwise</returns>
		Private Overloads Function Fetch(ByVal strStockTransferId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()

				' The primary key is written straight into the field without going through
				' SetValue. FetchExisting builds its filter from this field.
				MyBase.Fields(CInt(StockTransferFieldIndex.StrStockTransferId)).ForcedCurrentValueWrite(strStockTransferId)

				dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is read from the field state after the fetch, not from a return value of
				' the DAO.
				Return (MyBase.Fields.State = EntityState.Fetched)
			Finally
				' OnFetchComplete runs even when the fetch throws.
				OnFetchComplete()
			End Try
		End Function

		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateStockTransferDAO()
		End Function

		''' <summary>Creates the entity factory for this type.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New StockTransferEntityFactory()
		End Function

#Region "Class Property Declarations"
		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As StockTransferRelations
			Get
				' Each access returns a new relations object.
				Return New StockTransferRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		''' <remarks>The data returned from this property should be considered read-only: it is not thread safe to alter this data at runtime.</remarks>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'StockTransferDetail' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathStockTransferDetail() As IPrefetchPathElement
			Get
				' The first argument equals LLBLGenProEntityTypeValue below; GetRelationsForField
				' returns a single relation for this name.
				Return New PrefetchPathElement(New StockTransferDetailCollection(), CType(GetRelationsForField("StockTransferDetail")(0), IEntityRelation), CInt(EntityType.StockTransferEntity), CInt(EntityType.StockTransferDetailEntity), 0, Nothing, Nothing, Nothing, "StockTransferDetail", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'InventoryItem' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathInventoryItemCollectionViaStockTransferDetail() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.StockTransferDetailEntityUsingStrStockTransferId
				' The detail alias set here matches the one used in GetRelationsForField, so the
				' prefetch join lines up with the relations passed below.
				intermediateRelation.SetAliases(String.Empty, "StockTransferDetail_")
				' The m:n element gets the intermediate relation plus the full two-step relation
				' list used for the join.
				Return New PrefetchPathElement(New InventoryItemCollection(), intermediateRelation, CInt(EntityType.StockTransferEntity), CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing, GetRelationsForField("InventoryItemCollectionViaStockTransferDetail"), "InventoryItemCollectionViaStockTransferDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Warehouse' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathWarehouseTo() As IPrefetchPathElement
			Get
				' The first argument equals LLBLGenProEntityTypeValue below. Both warehouse paths
				' share the same target collection type and differ only in the relation.
				Return New PrefetchPathElement(New WarehouseCollection(), CType(GetRelationsForField("WarehouseTo")(0), IEntityRelation), CInt(EntityType.StockTransferEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, Nothing, "WarehouseTo", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Warehouse' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathWarehouseFrom() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New WarehouseCollection(), CType(GetRelationsForField("WarehouseFrom")(0), IEntityRelation), CInt(EntityType.StockTransferEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, Nothing, "WarehouseFrom", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns the LLBLGen Pro entity name as used in the project. This name is equal to the name of the entity within the LLBLGen Pro project</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "StockTransferEntity"
			End Get
		End Property

		''' <summary>Returns a collection of all the entity-level custom properties. The collection is defined for this type, not for the actual type this instance instantiates!</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type. The returned Hashtable contains per fieldname a hashtable of name-value pairs.</summary>
		''' <remarks>The data returned from this property should be considered read-only: it is not thread safe to alter this data at runtime.</remarks>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns a collection of all the field-level custom properties collections. The collection is defined for this type, not for the actual type this instance instantiates!</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity StockTransfer</summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				Return CInt(GetValue(CInt(StockTransferFieldIndex.CntId), True))
			End Get
		End Property

		''' <summary>The StrStockTransferId property of the Entity StockTransfer</summary>
		Public Overridable Property StrStockTransferId() As System.String
			Get
				Return CStr(GetValue(CInt(StockTransferFieldIndex.StrStockTransferId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(StockTransferFieldIndex.StrStockTransferId), value, True)
			End Set
		End Property

		''' <summary>The StrOriginalDocument property of the Entity StockTransfer</summary>
		Public Overridable Property StrOriginalDocument() As System.String
			Get
				Return CStr(GetValue(CInt(StockTransferFieldIndex.StrOriginalDocument), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(StockTransferFieldIndex.StrOriginalDocument), value, True)
			End Set
		End Property

		''' <summary>The StrOriginalDocumentType property of the Entity StockTransfer</summary>
		Public Overridable Property StrOriginalDocumentType() As System.String
			Get
				Return CStr(GetValue(CInt(StockTransferFieldIndex.StrOriginalDocumentType), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(StockTransferFieldIndex.StrOriginalDocumentType), value, True)
			End Set
		End Property

		''' <summary>The DtmDate property of the Entity StockTransfer</summary>
		Public Overridable Property DtmDate() As System.DateTime
			Get
				Return CDate(GetValue(CInt(StockTransferFieldIndex.DtmDate), True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(CInt(StockTransferFieldIndex.DtmDate), value, True)
			End Set
		End Property

		''' <summary>The StrWarehouseFromId property of the Entity StockTransfer</summary>
		Public Overridable Property StrWarehouseFromId() As System.String
			Get
				Return CStr(GetValue(CInt(StockTransferFieldIndex.StrWarehouseFromId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(StockTransferFieldIndex.StrWarehouseFromId), value, True)
			End Set
		End Property

		''' <summary>The StrWarehouseToId property of the Entity StockTransfer</summary>
		Public Overridable Property StrWarehouseToId() As System.String
			Get
				Return CStr(GetValue(CInt(StockTransferFieldIndex.StrWarehouseToId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(StockTransferFieldIndex.StrWarehouseToId), value, True)
			End Set
		End Property

		''' <summary>The StrRemarks property of the Entity StockTransfer</summary>
		Public Overridable Property StrRemarks() As System.String
			Get
				Return CStr(GetValue(CInt(StockTransferFieldIndex.StrRemarks), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(StockTransferFieldIndex.StrRemarks), value, True)
			End Set
		End Property

		''' <summary>The IntMaxLineNoDetail property of the Entity StockTransfer</summary>
		Public Overridable Property IntMaxLineNoDetail() As System.Int32
			Get
				Return CInt(GetValue(CInt(StockTransferFieldIndex.IntMaxLineNoDetail), True))
			End Get
			Set(ByVal value As System.Int32)
				SetValue(CInt(StockTransferFieldIndex.IntMaxLineNoDetail), value, True)
			End Set
		End Property

		''' <summary>The BlnPosted property of the Entity StockTransfer</summary>
		Public Overridable Property BlnPosted() As System.Boolean
			Get
				' A non-nullable getter cannot show NULL. TestCurrentFieldValueForNull tells a
				' NULL apart from a value such as False.
				Return CBool(GetValue(CInt(StockTransferFieldIndex.BlnPosted), True))
			End Get
			Set(ByVal value As System.Boolean)
				SetValue(CInt(StockTransferFieldIndex.BlnPosted), value, True)
			End Set
		End Property

		''' <summary>The DtmPostedDate property of the Entity StockTransfer</summary>
		Public Overridable Property DtmPostedDate() As Nullable(Of System.DateTime)
			Get
				' This getter passes False, so a database NULL reaches the caller as an empty
				' Nullable instead of a default date.
				Dim valueToReturn As Object = GetValue(CInt(StockTransferFieldIndex.DtmPostedDate), False)
				Dim nullValue As Nullable(Of System.DateTime) = Nothing
				If valueToReturn Is Nothing Then
					Return nullValue
				End If
				Return DirectCast(valueToReturn, Nullable(Of System.DateTime))
			End Get
			Set(ByVal value As Nullable(Of System.DateTime))
				SetValue(CInt(StockTransferFieldIndex.DtmPostedDate), value, True)
			End Set
		End Property

		''' <summary>The StrGeneralLedgerId property of the Entity StockTransfer</summary>
		Public Overridable Property StrGeneralLedgerId() As System.String
			Get
				Return CStr(GetValue(CInt(StockTransferFieldIndex.StrGeneralLedgerId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(StockTransferFieldIndex.StrGeneralLedgerId), value, True)
			End Set
		End Property

		''' <summary>The BlnVoid property of the Entity StockTransfer</summary>
		Public Overridable Property BlnVoid() As System.Boolean
			Get
				Return CBool(GetValue(CInt(StockTransferFieldIndex.BlnVoid), True))
			End Get
			Set(ByVal value As System.Boolean)
				SetValue(CInt(StockTransferFieldIndex.BlnVoid), value, True)
			End Set
		End Property

		''' <summary>The SintRecVer property of the Entity StockTransfer</summary>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				Return CShort(GetValue(CInt(StockTransferFieldIndex.SintRecVer), True))
			End Get
			Set(ByVal value As System.Int16)
				SetValue(CInt(StockTransferFieldIndex.SintRecVer), value, True)
			End Set
		End Property

		''' <summary>The DtmDateEntered property of the Entity StockTransfer</summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CDate(GetValue(CInt(StockTransferFieldIndex.DtmDateEntered), True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(CInt(StockTransferFieldIndex.DtmDateEntered), value, True)
			End Set
		End Property

		''' <summary>The StrUserName property of the Entity StockTransfer</summary>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CStr(GetValue(CInt(StockTransferFieldIndex.StrUserName), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(StockTransferFieldIndex.StrUserName), value, True)
			End Set
		End Property

		''' <summary>The StrTerminalName property of the Entity StockTransfer</summary>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CStr(GetValue(CInt(StockTransferFieldIndex.StrTerminalName), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(StockTransferFieldIndex.StrTerminalName), value, True)
			End Set
		End Property

		''' <summary>The StrVer property of the Entity StockTransfer</summary>
		Public Overridable Property StrVer() As System.String
			Get
				Return CStr(GetValue(CInt(StockTransferFieldIndex.StrVer), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(StockTransferFieldIndex.StrVer), value, True)
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'StockTransferDetailEntity' using a relation of type '1:n'.</summary>
		Public Overridable ReadOnly Property StockTransferDetail() As StockTransferDetailCollection
			Get
				Return GetMultiStockTransferDetail(False)
			End Get
		End Property

		''' <summary>Gets or sets the _alwaysFetchStockTransferDetail member.</summary>
		''' <remarks>If true, the related entities will always be re-fetched from the persistent storage when the property is accessed regardless of whether 
		''' the entities were already fetched into this Entity</remarks>
		<Browsable(False)> _
		Public Property AlwaysFetchStockTransferDetail() As Boolean
			Get
				Return _alwaysFetchStockTransferDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchStockTransferDetail = value
			End Set
		End Property

		''' <summary>Gets or sets the _alreadyFetchedStockTransferDetail member.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedStockTransferDetail() As Boolean
			Get
				Return _alreadyFetchedStockTransferDetail
			End Get
			Set(ByVal value As Boolean)
				' Setting the flag back to False empties the collection. A later non-forced fetch
				' keeps existing items, so this makes it start from an empty collection instead of
				' merging.
				If _alreadyFetchedStockTransferDetail AndAlso Not value AndAlso (Not _stockTransferDetail Is Nothing) Then
					_stockTransferDetail.Clear()
				End If
				_alreadyFetchedStockTransferDetail = value
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'InventoryItemEntity' using a relation of type 'm:n'.</summary>
		Public Overridable ReadOnly Property InventoryItemCollectionViaStockTransferDetail() As InventoryItemCollection
			Get
				Return GetMultiInventoryItemCollectionViaStockTransferDetail(False)
			End Get
		End Property

		''' <summary>Gets or sets the _alwaysFetchInventoryItemCollectionViaStockTransferDetail member.</summary>
		''' <remarks>If true, the related entities will always be re-fetched from the persistent storage when the property is accessed regardless of whether 
		''' the entities were already fetched into this Entity</remarks>
		<Browsable(False)> _
		Public Property AlwaysFetchInventoryItemCollectionViaStockTransferDetail() As Boolean
			Get
				Return _alwaysFetchInventoryItemCollectionViaStockTransferDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchInventoryItemCollectionViaStockTransferDetail = value
			End Set
		End Property

		''' <summary>Gets or sets the _alreadyFetchedInventoryItemCollectionViaStockTransferDetail member.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedInventoryItemCollectionViaStockTransferDetail() As Boolean
			Get
				Return _alreadyFetchedInventoryItemCollectionViaStockTransferDetail
			End Get
			Set(ByVal value As Boolean)
				' Setting the flag back to False empties the collection, so the next non-forced
				' fetch does not merge into stale items.
				If _alreadyFetchedInventoryItemCollectionViaStockTransferDetail AndAlso Not value AndAlso (Not _inventoryItemCollectionViaStockTransferDetail Is Nothing) Then
					_inventoryItemCollectionViaStockTransferDetail.Clear()
				End If
				_alreadyFetchedInventoryItemCollectionViaStockTransferDetail = value
			End Set
		End Property

		''' <summary>Gets and sets the Entity of type WarehouseEntity which has to be added to the Relation of type 'many-to-one' for this Entity</summary>
		<Browsable(False)> _
		Public Overridable Property WarehouseTo() As WarehouseEntity
			Get
				Return GetSingleWarehouseTo(False)
			End Get
			Set(ByVal value As WarehouseEntity)
				' During deserialization the reference is wired directly, without signalling the
				' warehouse, because the other side is still being rebuilt.
				If MyBase.IsDeserializing Then
					SetupSyncWarehouseTo(value)
				Else
					' Assigning Nothing when no warehouse is set does nothing.
					If value Is Nothing Then
						If Not _warehouseTo Is Nothing Then
							' Removal goes through the warehouse, so both sides of the relation
							' are updated together.
							_warehouseTo.UnsetRelatedEntity(Me, "StockTransferWarehouseTo")
						End If
					Else
						' Assigning the same instance again is skipped, so no relation events fire
						' for an unchanged reference.
						If _warehouseTo IsNot value Then
							' Assignment goes through the warehouse with the role name used in
							' DesetupSyncWarehouseTo, so both sides are updated.
							CType(value, IEntity).SetRelatedEntity(Me, "StockTransferWarehouseTo")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets the _alwaysFetchWarehouseTo member.</summary>
		''' <remarks>If true, the related entity will always be re-fetched from the persistent storage when the property is accessed, regardless of whether 
		''' the entity was already fetched into this related entity</remarks>
		<Browsable(False)> _
		Public Property AlwaysFetchWarehouseTo() As Boolean
			Get
				Return _alwaysFetchWarehouseTo
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchWarehouseTo = value
			End Set
		End Property

		''' <summary>Gets or sets the _alreadyFetchedWarehouseTo member.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedWarehouseTo() As Boolean
			Get
				Return _alreadyFetchedWarehouseTo
			End Get
			Set(ByVal value As Boolean)
				' Dropping the flag drops the reference directly, without desync. The warehouse is
				' not notified and StrWarehouseToId is left as it is.
				If _alreadyFetchedWarehouseTo AndAlso Not value Then
					_warehouseTo = Nothing
				End If
				_alreadyFetchedWarehouseTo = value
			End Set
		End Property

		''' <summary>Gets or sets the flag that a new instance of WarehouseTo is returned when the related entity is not found.</summary>
		<Browsable(False)> _
		Public Property WarehouseToReturnsNewIfNotFound() As Boolean
			Get
				Return _warehouseToReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_warehouseToReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets and sets the Entity of type WarehouseEntity which has to be added to the Relation of type 'many-to-one' for this Entity</summary>
		<Browsable(False)> _
		Public Overridable Property WarehouseFrom() As WarehouseEntity
			Get
				Return GetSingleWarehouseFrom(False)
			End Get
			Set(ByVal value As WarehouseEntity)
				' During deserialization the reference is wired directly, without signalling the
				' warehouse, because the other side is still being rebuilt.
				If MyBase.IsDeserializing Then
					SetupSyncWarehouseFrom(value)
				Else
					If value Is Nothing Then
						If Not _warehouseFrom Is Nothing Then
							' Removal goes through the warehouse, so both sides of the relation
							' are updated together.
							_warehouseFrom.UnsetRelatedEntity(Me, "StockTransferWarehouseFrom")
						End If
					Else
						' Assigning the same instance again is skipped, so no relation events fire
						' for an unchanged reference.
						If _warehouseFrom IsNot value Then
							CType(value, IEntity).SetRelatedEntity(Me, "StockTransferWarehouseFrom")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets the _alwaysFetchWarehouseFrom member.</summary>
		''' <remarks>If true, the related entity will always be re-fetched from the persistent storage when the property is accessed, regardless of whether 
		''' the entity was already fetched into this related entity</remarks>
		<Browsable(False)> _
		Public Property AlwaysFetchWarehouseFrom() As Boolean
			Get
				Return _alwaysFetchWarehouseFrom
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchWarehouseFrom = value
			End Set
		End Property

		''' <summary>Gets or sets the _alreadyFetchedWarehouseFrom member.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedWarehouseFrom() As Boolean
			Get
				Return _alreadyFetchedWarehouseFrom
			End Get
			Set(ByVal value As Boolean)
				' Dropping the flag drops the reference directly, without desync. The warehouse is
				' not notified and StrWarehouseFromId is left as it is.
				If _alreadyFetchedWarehouseFrom AndAlso Not value Then
					_warehouseFrom = Nothing
				End If
				_alreadyFetchedWarehouseFrom = value
			End Set
		End Property

		''' <summary>Gets or sets the flag that a new instance of WarehouseFrom is returned when the related entity is not found.</summary>
		<Browsable(False)> _
		Public Property WarehouseFromReturnsNewIfNotFound() As Boolean
			Get
				Return _warehouseFromReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_warehouseFromReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets whether this entity is a subtype</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the LORLETO.MelvoLor.DAL.EntityType enum value for this entity.</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This value is the first argument of every PrefetchPathElement this class
				' creates.
				Return CInt(EntityType.StockTransferEntity)
			End Get
		End Property
#End Region

	End Class
End Namespace
