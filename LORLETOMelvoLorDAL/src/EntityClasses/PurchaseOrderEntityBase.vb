Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity 'PurchaseOrder'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public MustInherit Class PurchaseOrderEntityBase
		Inherits CommonEntityBase
	
#Region "Class Member Declarations"
		''' <summary>
		''' Each related member has an alwaysFetch flag, which forces a query on every access, and
		''' an alreadyFetched flag, which skips the query. The three n:1 members also have a
		''' ReturnsNewIfNotFound flag.
		''' </summary>
		Private WithEvents _purchaseOrderDetail As PurchaseOrderDetailCollection
		Private _alwaysFetchPurchaseOrderDetail, _alreadyFetchedPurchaseOrderDetail As Boolean
		Private WithEvents _inventoryItemCollectionViaPurchaseOrderDetail As InventoryItemCollection
		Private _alwaysFetchInventoryItemCollectionViaPurchaseOrderDetail, _alreadyFetchedInventoryItemCollectionViaPurchaseOrderDetail As Boolean
		Private WithEvents _currency As CurrencyEntity
		Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean
		Private WithEvents _vendor As VendorEntity
		Private _alwaysFetchVendor, _alreadyFetchedVendor, _vendorReturnsNewIfNotFound As Boolean
		Private WithEvents _warehouse As WarehouseEntity
		Private _alwaysFetchWarehouse, _alreadyFetchedWarehouse, _warehouseReturnsNewIfNotFound As Boolean

		''' <summary>
		''' These are shared by all instances and subclasses and filled once by the shared
		''' constructor. Every field gets an empty per-field dictionary, and _customProperties stays
		''' empty.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))		

#End Region

	
		''' <summary>
		''' Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or a derived class is constructed.		
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub
		
		''' <summary>
		''' CTor
		''' </summary>
		Public Sub New()
			' This creates an empty new entity without a database call.
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPurchaseOrderId"></param>
		Public Sub New(ByVal strPurchaseOrderId As System.String)
			' This fetches at once. If no row has this key, the object stays a new entity.
			Me.InitClassFetch(strPurchaseOrderId, Nothing, Nothing)		
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPurchaseOrderId"></param>
		''' <param name="prefetchPathToUse"></param>
		Public Sub New(ByVal strPurchaseOrderId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strPurchaseOrderId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPurchaseOrderId"></param>
		''' <param name="validator">The custom validator object for this PurchaseOrderEntity</param>
		Public Sub New(ByVal strPurchaseOrderId As System.String, ByVal validator As IValidator)
			Me.InitClassFetch(strPurchaseOrderId, validator, Nothing)
		End Sub

		''' <summary>
		''' Protected Constructor for deserialization.
		''' </summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			
			' Obtain Fields information
			Me._purchaseOrderDetail = CType(info.GetValue("_purchaseOrderDetail", GetType(PurchaseOrderDetailCollection)),PurchaseOrderDetailCollection)
			Me._alwaysFetchPurchaseOrderDetail = info.GetBoolean("_alwaysFetchPurchaseOrderDetail")
			Me._alreadyFetchedPurchaseOrderDetail = info.GetBoolean("_alreadyFetchedPurchaseOrderDetail")
			Me._inventoryItemCollectionViaPurchaseOrderDetail = CType(info.GetValue("_inventoryItemCollectionViaPurchaseOrderDetail", GetType(InventoryItemCollection)),InventoryItemCollection)
			Me._alwaysFetchInventoryItemCollectionViaPurchaseOrderDetail = info.GetBoolean("_alwaysFetchInventoryItemCollectionViaPurchaseOrderDetail")
			Me._alreadyFetchedInventoryItemCollectionViaPurchaseOrderDetail = info.GetBoolean("_alreadyFetchedInventoryItemCollectionViaPurchaseOrderDetail")
			Me._currency = CType(info.GetValue("_currency", GetType(CurrencyEntity)),CurrencyEntity)
			' Only a restored entity gets the AfterSave handler. Nothing, written when the source
			' was marked for deletion, is skipped.
			If (Not Me._currency Is Nothing) Then
				AddHandler Me._currency.AfterSave, AddressOf OnEntityAfterSave
			End If 
			Me._currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			Me._alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			Me._alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")
			Me._vendor = CType(info.GetValue("_vendor", GetType(VendorEntity)),VendorEntity)
			If (Not Me._vendor Is Nothing) Then
				AddHandler Me._vendor.AfterSave, AddressOf OnEntityAfterSave
			End If 
			Me._vendorReturnsNewIfNotFound = info.GetBoolean("_vendorReturnsNewIfNotFound")
			Me._alwaysFetchVendor = info.GetBoolean("_alwaysFetchVendor")
			Me._alreadyFetchedVendor = info.GetBoolean("_alreadyFetchedVendor")
			Me._warehouse = CType(info.GetValue("_warehouse", GetType(WarehouseEntity)),WarehouseEntity)
			If (Not Me._warehouse Is Nothing) Then
				AddHandler Me._warehouse.AfterSave, AddressOf OnEntityAfterSave
			End If 
			Me._warehouseReturnsNewIfNotFound = info.GetBoolean("_warehouseReturnsNewIfNotFound")
			Me._alwaysFetchWarehouse = info.GetBoolean("_alwaysFetchWarehouse")
			Me._alreadyFetchedWarehouse = info.GetBoolean("_alreadyFetchedWarehouse")
			
			' This is called last, after all related members and flags are restored.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>
		''' Sets the related entity property to NULL, 
		''' or in case of a 1:n relation, removes the passed entity from the collection, if found.
		''' If the fieldIndex is a FK field then the FK fields of this entity are zeroed out if the related entity is of a different type than the entity which was set before, or is set
		''' to null. This to avoid the situation that the FK fields point to a different entity instance than is currently referenced by the object reference. 
		''' </summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Changing an FK field drops the matching related entity and clears its fetched flag,
			' so the next read loads the entity for the new key. The FK fields are not reset,
			' because the new value has just been set.
			Select case fieldIndex
				Case CInt(PurchaseOrderFieldIndex.StrVendorId)
					DesetupSyncVendor(True, False)
					Me._alreadyFetchedVendor = False
				Case CInt(PurchaseOrderFieldIndex.StrCurrencyId)
					DesetupSyncCurrency(True, False)
					Me._alreadyFetchedCurrency = False
				Case CInt(PurchaseOrderFieldIndex.StrWarehouseId)
					DesetupSyncWarehouse(True, False)
					Me._alreadyFetchedWarehouse = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select			
		End Sub
		
		''' <summary>
		''' Gets the InheritanceInfoProvider singleton instance which holds the entity inheritance tree data for this entity.
		''' </summary>
		''' <returns></returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>
		''' Fixes up the state of the complete object graph of this instance after it has been deserialized.
		''' </summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, the fetched flags are derived from the content. For example,
			' three detail lines set the detail flag True, while an empty collection or a Nothing
			' entity counts as not fetched, so the next access queries the database.
			Me._alreadyFetchedPurchaseOrderDetail = (Me._purchaseOrderDetail.Count > 0)
			Me._alreadyFetchedInventoryItemCollectionViaPurchaseOrderDetail = (Me._inventoryItemCollectionViaPurchaseOrderDetail.Count > 0)
			Me._alreadyFetchedCurrency = (Not Me._currency Is Nothing)
			Me._alreadyFetchedVendor = (Not Me._vendor Is Nothing)
			Me._alreadyFetchedWarehouse = (Not Me._warehouse Is Nothing)
			
		End Sub
		
		''' <summary>
		''' Creates an array of relationobjects which form the path to the fieldname passed. If fieldname isn't a field which has to be traversed in a relation to get to the
		''' field, it should return an empty array of IRelation objects.
		''' </summary>
		''' <param name="fieldName">Name of the field for which to create the path to traverse.</param>
		''' <returns></returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As RelationCollection
			Return PurchaseOrderEntityBase.GetRelationsForField(fieldName)
		End Function
		
		''' <summary>
		''' Creates an array of relationobjects which form the path to the fieldname passed. If fieldname isn't a field which has to be traversed in a relation to get to the
		''' field, it should return an empty array of IRelation objects.
		''' </summary>
		''' <param name="fieldName">Name of the field for which to create the path to traverse.</param>
		''' <returns></returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			' Unknown names yield an empty collection rather than an exception.
			Dim toReturn As RelationCollection = new RelationCollection()
			
			Select Case fieldname
				Case "Currency"
					toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
				Case "Vendor"
					toReturn.Add(Relations.VendorEntityUsingStrVendorId)
				Case "Warehouse"
					toReturn.Add(Relations.WarehouseEntityUsingStrWarehouseId)
				Case "PurchaseOrderDetail"
					toReturn.Add(Relations.PurchaseOrderDetailEntityUsingStrPurchaseOrderId)
				Case "InventoryItemCollectionViaPurchaseOrderDetail"
					' This is a two-hop path for the m:n read. The purchase order, aliased
					' PurchaseOrderEntity__, joins the detail, aliased PurchaseOrderDetail_, and
					' the detail then joins the unaliased inventory item. The filter in
					' GetMultiInventoryItemCollectionViaPurchaseOrderDetail and the prefetch path
					' use these same aliases, so the names must stay in step.
					toReturn.Add(Relations.PurchaseOrderDetailEntityUsingStrPurchaseOrderId, "PurchaseOrderEntity__", "PurchaseOrderDetail_", JoinHint.None)
					toReturn.Add(PurchaseOrderDetailEntity.Relations.InventoryItemEntityUsingStrProductId, "PurchaseOrderDetail_", String.Empty, JoinHint.None)
				Case Else
					' unsupported fieldname passed. We'll simply return an empty array of relations
			End Select

			Return toReturn
		End Function

		''' <summary>
		''' Will be called so the object is able to serialize its content. Override to add information to the datastream for the Custom persistence layer. When overriding
		''' always call the base method.
		''' </summary>
		''' <param name="info">The serialization information object to add the serialized information to.</param>
		''' <param name="context">Context information.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			Dim entityToSerialize As IEntity
			Dim collectionToSerialize As IEntityCollection = Nothing
			
			entityToSerialize = Nothing
			
			collectionToSerialize = Nothing
			' An entity marked for deletion writes Nothing for every related member, so its
			' related graph is not carried along. The deserializing constructor then reads Nothing
			' back for these names.
			If Not MarkedForDeletion Then
				collectionToSerialize = Me._purchaseOrderDetail
			End If			
			info.AddValue("_purchaseOrderDetail", collectionToSerialize)
			info.AddValue("_alwaysFetchPurchaseOrderDetail", Me._alwaysFetchPurchaseOrderDetail)
			info.AddValue("_alreadyFetchedPurchaseOrderDetail", Me._alreadyFetchedPurchaseOrderDetail)
			
			collectionToSerialize = Nothing
			If Not MarkedForDeletion Then
				collectionToSerialize = Me._inventoryItemCollectionViaPurchaseOrderDetail
			End If			
			info.AddValue("_inventoryItemCollectionViaPurchaseOrderDetail", collectionToSerialize)
			info.AddValue("_alwaysFetchInventoryItemCollectionViaPurchaseOrderDetail", Me._alwaysFetchInventoryItemCollectionViaPurchaseOrderDetail)
			info.AddValue("_alreadyFetchedInventoryItemCollectionViaPurchaseOrderDetail", Me._alreadyFetchedInventoryItemCollectionViaPurchaseOrderDetail)
			
			' Each block resets the variable first, so Nothing is written whenever the entity is
			' marked for deletion.
			entityToSerialize = Nothing
			If Not MarkedForDeletion Then
				entityToSerialize = Me._currency
			End If			
			info.AddValue("_currency", entityToSerialize)
			info.AddValue("_currencyReturnsNewIfNotFound", Me._currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", Me._alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", Me._alreadyFetchedCurrency)
			
			entityToSerialize = Nothing
			If Not MarkedForDeletion Then
				entityToSerialize = Me._vendor
			End If			
			info.AddValue("_vendor", entityToSerialize)
			info.AddValue("_vendorReturnsNewIfNotFound", Me._vendorReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchVendor", Me._alwaysFetchVendor)
			info.AddValue("_alreadyFetchedVendor", Me._alreadyFetchedVendor)
			
			entityToSerialize = Nothing
			If Not MarkedForDeletion Then
				entityToSerialize = Me._warehouse
			End If			
			info.AddValue("_warehouse", entityToSerialize)
			info.AddValue("_warehouseReturnsNewIfNotFound", Me._warehouseReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchWarehouse", Me._alwaysFetchWarehouse)
			info.AddValue("_alreadyFetchedWarehouse", Me._alreadyFetchedWarehouse)

			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>
		''' Sets related entities of the type PurchaseOrderEntity to the entity passed as a property of the entity parameter.
		''' </summary>
		''' <param name="entity">The entity to set as a related entity.</param>
		''' <param name="propertyName">The name of the property to which the entity has to be related to.</param>
		''' <remarks></remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Currency"
				
					' The flag is set before the assignment, and also when entity is Nothing. A
					' prefetch that found no currency therefore does not trigger a lazy fetch
					' later.
					_alreadyFetchedCurrency = True
					Me.Currency = CType(entity, CurrencyEntity)					
					
				Case "Vendor"
				
					_alreadyFetchedVendor = True
					Me.Vendor = CType(entity, VendorEntity)					
					
				Case "Warehouse"
				
					_alreadyFetchedWarehouse = True
					Me.Warehouse = CType(entity, WarehouseEntity)					
					
				Case "PurchaseOrderDetail"
				
					' The flag is set first so that reading Me.PurchaseOrderDetail below returns
					' the collection without a database fetch, unless
					' AlwaysFetchPurchaseOrderDetail is True. A Nothing entity only marks the
					' collection as loaded.
					_alreadyFetchedPurchaseOrderDetail = True
					If Not entity Is Nothing Then
						Me.PurchaseOrderDetail.Add(CType(entity, PurchaseOrderDetailEntity))
					End If					
					
				Case "InventoryItemCollectionViaPurchaseOrderDetail"
				
					_alreadyFetchedInventoryItemCollectionViaPurchaseOrderDetail = True
					If Not entity Is Nothing Then
						Me.InventoryItemCollectionViaPurchaseOrderDetail.Add(CType(entity, InventoryItemEntity))
					End If					
					
				Case Else
					' unsupported propertyName passed. We simply won't do anything.
			End Select
		End Sub
		
		''' <summary>
		''' Sets related entities of the type PurchaseOrderEntity to the entity passed as a property of the entity parameter.
		''' </summary>
		''' <param name="relatedEntity">The entity to set as a related entity.</param>
		''' <param name="fieldName">The name of the field via which the entity has to be related to.</param>
		''' <remarks></remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Currency"
					SetupSyncCurrency(relatedEntity)
				Case "Vendor"
					SetupSyncVendor(relatedEntity)
				Case "Warehouse"
					SetupSyncWarehouse(relatedEntity)
				Case "PurchaseOrderDetail"
					' The detail is added to the field directly, so no lazy fetch is triggered.
					Me._purchaseOrderDetail.Add(CType(relatedEntity, PurchaseOrderDetailEntity))
				Case Else
					' unsupported fieldName passed. We simply won't do anything.
			End Select
		End Sub

		''' <summary>
		''' Unsets related entities of the type PurchaseOrderEntity which are related to this entity via a relation of the type 1:1 or n:1. The entities aren't removed from the collection
		''' which is related to this entity via a relation of 1:n, as it is a n:1 side call.
		''' </summary>
		''' <param name="relatedEntity">The related entity whose relation has to be unset.</param>
		''' <param name="fieldName">The name of the field where this entity's relation to the relatedEntity has to be unset from.</param>
		''' <param name="signalRelatedEntityManyToOne">If set to true, the opposite relation is also asked to unset the relationship.</param>
		''' <remarks></remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Currency"
					' The related side started this call, so it is not signalled back. The FK
					' field is reset to its original value.
					DesetupSyncCurrency(False, True)
				Case "Vendor"
					DesetupSyncVendor(False, True)
				Case "Warehouse"
					DesetupSyncWarehouse(False, True)
				Case "PurchaseOrderDetail"
					' The signal flag decides whether the removed detail is asked to unset its
					' side of the relation as well.
					MyBase.PerformRelatedEntityRemoval(Me._purchaseOrderDetail, relatedEntity, signalRelatedEntityManyToOne)
				Case Else
					' unsupported fieldName passed. We'll simply don't do anything. This is a secondary check. It should NOT happen that a field name is passed which
					' is unsupported.
			End Select
		End Sub

		''' <summary>
		''' Gets a list of all entities which depend on this entity (entities which have FK(s) pointing to this entity) and stores them locally.
		''' </summary>
		''' <returns>List of dependent entities.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' This always returns an empty list. The detail lines are handed over through
			' GetMemberEntityCollections instead.
			Dim toReturn As List(Of IEntity) = new List(Of IEntity)()
		
			Return toReturn
		End Function
		
		''' <summary>
		''' Gets a list of all entities on which this entity depends (entities which this entity has FK(s) to)
		''' </summary>
		''' <returns>List of entities this entity depends on.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' This reads the fields, not the properties, so only related entities already in
			' memory are listed and none is fetched.
			Dim toReturn As List(Of IEntity) = new List(Of IEntity)()
			If Not Me._currency Is Nothing Then
				toReturn.Add(Me._currency)
			End If
			If Not Me._vendor Is Nothing Then
				toReturn.Add(Me._vendor)
			End If
			If Not Me._warehouse Is Nothing Then
				toReturn.Add(Me._warehouse)
			End If

			Return toReturn
		End Function
		
		''' <summary>
		''' Gets a list of all directly related entity collections (1:1 or 1:n related) which have to be persisted to the persistent storage, meaning all
		''' collections which have 1 entity or * entities related to this entity. 
		''' </summary>
		''' <returns>List of entity collections which are directly related to this entity (1:1 or 1:n)</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As List(Of IEntityCollection) = new List(Of IEntityCollection)()
			' Only the detail collection is listed. The m:n inventory item collection is not.
			toReturn.Add(Me._purchaseOrderDetail)

			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strPurchaseOrderId">PK value for PurchaseOrder which data should be fetched into this PurchaseOrder object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strPurchaseOrderId As System.String) As Boolean
			Return FetchUsingPK(strPurchaseOrderId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strPurchaseOrderId">PK value for PurchaseOrder which data should be fetched into this PurchaseOrder object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strPurchaseOrderId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strPurchaseOrderId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strPurchaseOrderId">PK value for PurchaseOrder which data should be fetched into this PurchaseOrder object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful. </param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strPurchaseOrderId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strPurchaseOrderId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strPurchaseOrderId">PK value for PurchaseOrder which data should be fetched into this PurchaseOrder object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful. </param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strPurchaseOrderId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strPurchaseOrderId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the Entity from the persistent storage.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' This refetches by the current in-memory StrPurchaseOrderId, so a changed key loads a
			' different row into this object.
			Return Fetch(Me.StrPurchaseOrderId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PurchaseOrderFieldIndex) As Boolean
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function
		
		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PurchaseOrderFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has. Hierarchy relations are excluded.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New PurchaseOrderRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves all related entities of type 'PurchaseOrderDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <returns>Filled collection with all related entities of type 'PurchaseOrderDetailEntity'</returns>
		Public Function GetMultiPurchaseOrderDetail(ByVal forceFetch As Boolean) As PurchaseOrderDetailCollection
			Return GetMultiPurchaseOrderDetail(forceFetch, _purchaseOrderDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'PurchaseOrderDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Function GetMultiPurchaseOrderDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PurchaseOrderDetailCollection
			Return GetMultiPurchaseOrderDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'PurchaseOrderDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>Filled collection with all related entities of type 'PurchaseOrderDetailEntity'</returns>
		Public Function GetMultiPurchaseOrderDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As PurchaseOrderDetailCollection
			Return GetMultiPurchaseOrderDetail(forceFetch, _purchaseOrderDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Retrieves all related entities of type 'PurchaseOrderDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Overridable Function GetMultiPurchaseOrderDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As PurchaseOrderDetailCollection
			' The database is not touched during serialization, deserialization or design mode. In
			' those cases the collection is returned as it stands.
			If ( Not _alreadyFetchedPurchaseOrderDetail Or forceFetch Or _alwaysFetchPurchaseOrderDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' The collection joins this entity's transaction so its query runs within it.
				If MyBase.ParticipatesInTransaction AndAlso Not _purchaseOrderDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_purchaseOrderDetail)
				End If
				' Without forceFetch the collection is not cleared first, so fetched rows are
				' added to what it already holds. With forceFetch its current content, including
				' unsaved changes, is discarded.
				_purchaseOrderDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_purchaseOrderDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me restricts the details to this order, and Filter narrows them further. Filter
				' may be Nothing.
				_purchaseOrderDetail.GetMultiManyToOne(Nothing, Me, Filter)
				' The flag is reset so that later GetMulti calls on this collection clear it as
				' usual.
				_purchaseOrderDetail.SuppressClearInGetMulti = False
				_alreadyFetchedPurchaseOrderDetail = True
			End If
			Return _purchaseOrderDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'PurchaseOrderDetail'. These settings will be taken into account
		''' when the property PurchaseOrderDetail is requested or GetMultiPurchaseOrderDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return. When set to 0 this parameter is ignored</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (null), no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersPurchaseOrderDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_purchaseOrderDetail.SortClauses = sortClauses
			_purchaseOrderDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'InventoryItemEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <returns>Filled collection with all related entities of type 'InventoryItemEntity'</returns>
		Public Function GetMultiInventoryItemCollectionViaPurchaseOrderDetail(ByVal forceFetch As Boolean) As InventoryItemCollection
			Return GetMultiInventoryItemCollectionViaPurchaseOrderDetail(forceFetch, _inventoryItemCollectionViaPurchaseOrderDetail.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves all related entities of type 'InventoryItemEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti() routine.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Overridable Function GetMultiInventoryItemCollectionViaPurchaseOrderDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As InventoryItemCollection
			If ( Not _alreadyFetchedInventoryItemCollectionViaPurchaseOrderDetail Or forceFetch Or _alwaysFetchInventoryItemCollectionViaPurchaseOrderDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _inventoryItemCollectionViaPurchaseOrderDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_inventoryItemCollectionViaPurchaseOrderDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' This alias must match the one given to the purchase order in
				' GetRelationsForField. Otherwise the filter would not bind to the joined purchase
				' order.
				filter.Add(New FieldCompareValuePredicate(PurchaseOrderFields.StrPurchaseOrderId, ComparisonOperator.Equal, Me.StrPurchaseOrderId, "PurchaseOrderEntity__"))
				_inventoryItemCollectionViaPurchaseOrderDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_inventoryItemCollectionViaPurchaseOrderDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' This uses the two-hop path from GetRelationsForField together with the aliased
				' filter built above.
				_inventoryItemCollectionViaPurchaseOrderDetail.GetMulti(filter, GetRelationsForField("InventoryItemCollectionViaPurchaseOrderDetail"))
				_inventoryItemCollectionViaPurchaseOrderDetail.SuppressClearInGetMulti = False
				_alreadyFetchedInventoryItemCollectionViaPurchaseOrderDetail = True
			End If
			Return _inventoryItemCollectionViaPurchaseOrderDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'InventoryItemCollectionViaPurchaseOrderDetail'. These settings will be taken into account
		''' when the property InventoryItemCollectionViaPurchaseOrderDetail is requested or GetMultiInventoryItemCollectionViaPurchaseOrderDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return. When set to 0 this parameter is ignored</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (null), no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersInventoryItemCollectionViaPurchaseOrderDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			_inventoryItemCollectionViaPurchaseOrderDetail.SortClauses = sortClauses
			_inventoryItemCollectionViaPurchaseOrderDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency() As CurrencyEntity
			Return GetSingleCurrency(False)
		End Function

		''' <summary>Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency(ByVal forceFetch As Boolean) As CurrencyEntity
			' Nothing is fetched while serializing, deserializing or in design mode. In those
			' cases the held value, possibly Nothing, is returned as is.
			If ( Not _alreadyFetchedCurrency Or forceFetch Or _alwaysFetchCurrency) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As CurrencyEntity
				' When lazy loading should not occur, no query runs and fetchResult stays False,
				' so the not-found branch decides the result.
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId)
				' The entity is created even when no query will run. It is the placeholder
				' returned when nothing is found and CurrencyReturnsNewIfNotFound is True.
				newEntity = New CurrencyEntity()
				' The entity joins the transaction before the fetch, so the read runs inside this
				' entity's transaction.
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrCurrencyId)
				End If
				If fetchResult Then
					' This swaps in the context's instance for this currency, so entities in one
					' context share one object per key.
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), CurrencyEntity)
					End If
					Me.Currency = newEntity
				Else
					If _currencyReturnsNewIfNotFound Then
						' With lazy loading active, an unfound currency is replaced by the empty
						' entity. With lazy loading off, an existing _currency is kept, and the
						' empty entity is used only when none is held.
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _currency Is Nothing) Then
							Me.Currency = newEntity
						End If
					Else
						Me.Currency = Nothing
					End If
				End If
				' The fetched flag follows the fetch result only. A failed or skipped fetch leaves
				' it False, so the next read of Currency queries again and may replace the
				' placeholder returned now. For example, with an unknown StrCurrencyId, two reads
				' of Currency run two queries and return two different empty entities.
				_alreadyFetchedCurrency = fetchResult
				' An entity that was not fetched leaves the transaction again, so the empty
				' placeholder is not kept in it.
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _currency
		End Function

		''' <summary>Retrieves the related entity of type 'VendorEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'VendorEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleVendor() As VendorEntity
			Return GetSingleVendor(False)
		End Function

		''' <summary>Retrieves the related entity of type 'VendorEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'VendorEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleVendor(ByVal forceFetch As Boolean) As VendorEntity
			' This follows the same rules as GetSingleCurrency, keyed by StrVendorId and governed
			' by the vendor flags.
			If ( Not _alreadyFetchedVendor Or forceFetch Or _alwaysFetchVendor) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As VendorEntity
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.VendorEntityUsingStrVendorId)
				newEntity = New VendorEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrVendorId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), VendorEntity)
					End If
					Me.Vendor = newEntity
				Else
					If _vendorReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _vendor Is Nothing) Then
							Me.Vendor = newEntity
						End If
					Else
						Me.Vendor = Nothing
					End If
				End If
				_alreadyFetchedVendor = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _vendor
		End Function

		''' <summary>Retrieves the related entity of type 'WarehouseEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleWarehouse() As WarehouseEntity
			Return GetSingleWarehouse(False)
		End Function

		''' <summary>Retrieves the related entity of type 'WarehouseEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleWarehouse(ByVal forceFetch As Boolean) As WarehouseEntity
			' This follows the same rules as GetSingleCurrency, keyed by StrWarehouseId and
			' governed by the warehouse flags.
			If ( Not _alreadyFetchedWarehouse Or forceFetch Or _alwaysFetchWarehouse) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As WarehouseEntity
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.WarehouseEntityUsingStrWarehouseId)
				newEntity = New WarehouseEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrWarehouseId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), WarehouseEntity)
					End If
					Me.Warehouse = newEntity
				Else
					If _warehouseReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _warehouse Is Nothing) Then
							Me.Warehouse = newEntity
						End If
					Else
						Me.Warehouse = Nothing
					End If
				End If
				_alreadyFetchedWarehouse = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _warehouse
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			_purchaseOrderDetail.ActiveContext = MyBase.ActiveContext
			_inventoryItemCollectionViaPurchaseOrderDetail.ActiveContext = MyBase.ActiveContext
			If Not _currency Is Nothing Then
				_currency.ActiveContext = MyBase.ActiveContext
			End If
			If Not _vendor Is Nothing Then
				_vendor.ActiveContext = MyBase.ActiveContext
			End If
			If Not _warehouse Is Nothing Then
				_warehouse.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Performs the insert action of a new Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As PurchaseOrderDAO = CType(CreateDAOInstance(), PurchaseOrderDAO)
			Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As PurchaseOrderDAO = CType(CreateDAOInstance(), PurchaseOrderDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As PurchaseOrderDAO = CType(CreateDAOInstance(), PurchaseOrderDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' The entity is new and nothing is fetched. The fields are created before the members
			' are initialized.
			OnInitializing()
			MyBase.Fields = CreateFields()
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseOrderEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			toReturn.Add("Currency", _currency)
			toReturn.Add("Vendor", _vendor)
			toReturn.Add("Warehouse", _warehouse)
			toReturn.Add("PurchaseOrderDetail", _purchaseOrderDetail)
			toReturn.Add("InventoryItemCollectionViaPurchaseOrderDetail", _inventoryItemCollectionViaPurchaseOrderDetail)
			Return toReturn
		End Function

		''' <summary>Initializes the the entity and fetches the data related to the entity in this entity.</summary>
		''' <param name="strPurchaseOrderId">PK value for PurchaseOrder which data should be fetched into this PurchaseOrder object</param>
		''' <param name="validator">The validator object for this PurchaseOrderEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(ByVal strPurchaseOrderId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			MyBase.Validator = validator
			InitClassMembers()
			' The fields must exist before Fetch, which writes the key into Fields(1). Here the
			' members are initialized before the fields are created, the reverse of
			' InitClassEmpty.
			MyBase.Fields = CreateFields()
			Dim wasSuccesful As Boolean = Fetch(strPurchaseOrderId, prefetchPathToUse, Nothing, Nothing)
			' A key with no matching row leaves the entity marked new, so a later save inserts it
			' rather than updating it. A found row makes it an existing entity.
			MyBase.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			' The detail collection is linked to this order under the PurchaseOrder member. The
			' inventory item collection below gets no such link.
			_purchaseOrderDetail = New PurchaseOrderDetailCollection(New PurchaseOrderDetailEntityFactory())
			_purchaseOrderDetail.SetContainingEntityInfo(Me, "PurchaseOrder")
			_alwaysFetchPurchaseOrderDetail = False
			_alreadyFetchedPurchaseOrderDetail = False
			_inventoryItemCollectionViaPurchaseOrderDetail = New InventoryItemCollection(New InventoryItemEntityFactory())
			_alwaysFetchInventoryItemCollectionViaPurchaseOrderDetail = False
			_alreadyFetchedInventoryItemCollectionViaPurchaseOrderDetail = False
			_currency = Nothing
			' All three n:1 getters default to returning an empty new entity, not Nothing, when no
			' row matches the FK.
			_currencyReturnsNewIfNotFound = True
			_alwaysFetchCurrency = False
			_alreadyFetchedCurrency = False
			_vendor = Nothing
			_vendorReturnsNewIfNotFound = True
			_alwaysFetchVendor = False
			_alreadyFetchedVendor = False
			_warehouse = Nothing
			_warehouseReturnsNewIfNotFound = True
			_alwaysFetchWarehouse = False
			_alreadyFetchedWarehouse = False

			' This runs after all members have their defaults, so injected values are not
			' overwritten. OnInitClassMembersComplete comes last.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

#Region "Custom Property Hashtable Setup"
		''' <summary> Fills the custom properties hashtables. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = new Dictionary(Of String, String)()
			_fieldsCustomProperties = new Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPurchaseOrderId", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVendorId", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocument", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocumentType", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecExchangeRate", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrWarehouseId", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVendorPurchaseNumber", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecOtherExpenses", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecTransactionDiscount", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)
		End Sub
#End Region


#Region "RelationInfoSetup"
		''' <summary> Desynchronizes member variable fields with a particual related entity member variable. Synchronizes the current use of the FK fields to the relation specified between this entity 
		''' and the related entity. If signalRelatedEntity is true, signals the related entities with a desync action as well. If resetFKFields is set to true, the current used FK fields are
		''' reset to their original value as stored in the fields.ORIGINALVALUE elements. </summary>
		''' <param name="signalRelatedEntity">if set to true the related object gets a DesyncMemberFields() call as well, to desync an entity from itself.</param>
		''' <param name="resetFKFields">if set to true, the FK fields are reset to their original value as stored in the fields.ORIGINALVALUE elements.</param>
		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(_currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", PurchaseOrderEntity.Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "PurchaseOrder", resetFKFields, New Integer() { CInt(PurchaseOrderFieldIndex.StrCurrencyId) } )
			Me._currency = Nothing
		End Sub
		
		''' <summary> Synchronizes member variable fields with a particular related entity member variable. Synchronizes the current use of the FK fields to the relation specified between this entity  
		''' and the related entity</summary>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
			' Setting the same instance again does nothing. Otherwise the old currency is detached
			' and signalled, and its FK field reset, before the new one is attached.
			If Not Object.ReferenceEquals(Me._currency, relatedEntity) Then
				DesetupSyncCurrency(True, True)
				Me._currency = CType(relatedEntity, CurrencyEntity)
				' _alreadyFetchedCurrency is passed on here. SetRelatedEntityProperty sets that
				' flag before assigning Currency, so it is already True when reached from there.
				MyBase.PerformSetupSyncRelatedEntity(_currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", PurchaseOrderEntity.Relations.CurrencyEntityUsingStrCurrencyId, True, _alreadyFetchedCurrency, New String() {})	
			End If
		End Sub
		
		''' <summary> Handles property changed events of a related entity.</summary>
		''' <param name="sender">The sender of the eventhandler</param>
		''' <param name="e">The PropertyChangedEventArgs instance containing the event data</param>
		Private Sub OnCurrencyPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			' No property change of the related currency needs handling. The handler is passed to
			' the sync calls.
			Select Case e.PropertyName
				Case Else
					' No action
			End Select
		End Sub		 
		
		
		''' <summary> Desynchronizes member variable fields with a particual related entity member variable. Synchronizes the current use of the FK fields to the relation specified between this entity 
		''' and the related entity. If signalRelatedEntity is true, signals the related entities with a desync action as well. If resetFKFields is set to true, the current used FK fields are
		''' reset to their original value as stored in the fields.ORIGINALVALUE elements. </summary>
		''' <param name="signalRelatedEntity">if set to true the related object gets a DesyncMemberFields() call as well, to desync an entity from itself.</param>
		''' <param name="resetFKFields">if set to true, the FK fields are reset to their original value as stored in the fields.ORIGINALVALUE elements.</param>
		Private Sub DesetupSyncVendor(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(_vendor, New PropertyChangedEventHandler(AddressOf OnVendorPropertyChanged), "Vendor", PurchaseOrderEntity.Relations.VendorEntityUsingStrVendorId, True, signalRelatedEntity, "PurchaseOrder", resetFKFields, New Integer() { CInt(PurchaseOrderFieldIndex.StrVendorId) } )
			Me._vendor = Nothing
		End Sub
		
		''' <summary> Synchronizes member variable fields with a particular related entity member variable. Synchronizes the current use of the FK fields to the relation specified between this entity  
		''' and the related entity</summary>
		Private Sub SetupSyncVendor(ByVal relatedEntity As IEntity)
			If Not Object.ReferenceEquals(Me._vendor, relatedEntity) Then
				DesetupSyncVendor(True, True)
				Me._vendor = CType(relatedEntity, VendorEntity)
				MyBase.PerformSetupSyncRelatedEntity(_vendor, New PropertyChangedEventHandler(AddressOf OnVendorPropertyChanged), "Vendor", PurchaseOrderEntity.Relations.VendorEntityUsingStrVendorId, True, _alreadyFetchedVendor, New String() {})	
			End If
		End Sub
		
		''' <summary> Handles property changed events of a related entity.</summary>
		''' <param name="sender">The sender of the eventhandler</param>
		''' <param name="e">The PropertyChangedEventArgs instance containing the event data</param>
		Private Sub OnVendorPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' No action
			End Select
		End Sub		 
		
		
		''' <summary> Desynchronizes member variable fields with a particual related entity member variable. Synchronizes the current use of the FK fields to the relation specified between this entity 
		''' and the related entity. If signalRelatedEntity is true, signals the related entities with a desync action as well. If resetFKFields is set to true, the current used FK fields are
		''' reset to their original value as stored in the fields.ORIGINALVALUE elements. </summary>
		''' <param name="signalRelatedEntity">if set to true the related object gets a DesyncMemberFields() call as well, to desync an entity from itself.</param>
		''' <param name="resetFKFields">if set to true, the FK fields are reset to their original value as stored in the fields.ORIGINALVALUE elements.</param>
		Private Sub DesetupSyncWarehouse(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity(_warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", PurchaseOrderEntity.Relations.WarehouseEntityUsingStrWarehouseId, True, signalRelatedEntity, "PurchaseOrder", resetFKFields, New Integer() { CInt(PurchaseOrderFieldIndex.StrWarehouseId) } )
			Me._warehouse = Nothing
		End Sub
		
		''' <summary> Synchronizes member variable fields with a particular related entity member variable. Synchronizes the current use of the FK fields to the relation specified between this entity  
		''' and the related entity</summary>
		Private Sub SetupSyncWarehouse(ByVal relatedEntity As IEntity)
			If Not Object.ReferenceEquals(Me._warehouse, relatedEntity) Then
				DesetupSyncWarehouse(True, True)
				Me._warehouse = CType(relatedEntity, WarehouseEntity)
				MyBase.PerformSetupSyncRelatedEntity(_warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", PurchaseOrderEntity.Relations.WarehouseEntityUsingStrWarehouseId, True, _alreadyFetchedWarehouse, New String() {})	
			End If
		End Sub
		
		''' <summary> Handles property changed events of a related entity.</summary>
		''' <param name="sender">The sender of the eventhandler</param>
		''' <param name="e">The PropertyChangedEventArgs instance containing the event data</param>
		Private Sub OnWarehousePropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' No action
			End Select
		End Sub		 
		
		
#End Region

#Region "Fetch dependent on FKs of this entity"
		''' <summary> Performs the fetch action of this entity. Will fill the fields of this object with the values of the passed
		''' strPurchaseOrderId parameter
		''' </summary>
		''' <param name="strPurchaseOrderId">strPurchaseOrderId</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for this fetch</param>
		''' <param name="excludedIncludedFields">The excludedIncludedFields object to use for this fetch</param>
		Private Function Fetch(ByVal strPurchaseOrderId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) as Boolean
			Try
				OnFetch()
			
				Dim dao as IDao = CreateDAOInstance()
				' Index 1 is written directly rather than through PurchaseOrderFieldIndex, so it
				' must stay the StrPurchaseOrderId position. FetchExisting gets only Me, not the
				' key, so it reads the key to look up from this field. The value is stored through
				' ForcedCurrentValueWrite instead of SetValue.
				Me.Fields(1).ForcedCurrentValueWrite(strPurchaseOrderId)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
			Finally
				' OnFetchComplete sits in Finally, so it runs even when the DAO throws. The
				' exception still reaches the caller.
				OnFetchComplete()
			End Try
			' Success is judged by the field state, not by a value returned from FetchExisting.
			' When no row matches the key the state is not Fetched, and the result is False.
			return (Me.Fields.State = EntityState.Fetched)
		End Function

#End Region


		''' <summary> Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>the requested DAO object</returns>		
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreatePurchaseOrderDAO()
		End Function

		''' <summary> Creates a new entity collection factory so code which is in the base class can still use the proper EntityFactory object.</summary>
		''' <returns>the requested factory</returns>		
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return new PurchaseOrderEntityFactory()
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns the relation information.</summary>
		Public Overloads Shared ReadOnly Property Relations() As PurchaseOrderRelations
			Get
				' A new PurchaseOrderRelations is created on every access.
				Return New PurchaseOrderRelations()
			End Get
		End Property

		''' <summary>Hashtable containing the PLURAL and SINGULAR name of all getter routines for class properties.</summary>
		Public Overloads Shared ReadOnly Property CustomProperties As Dictionary(Of string, string)
			Get
				return _customProperties
			End Get
		End Property
		
		''' <summary> Gets the prefetch path element for the property of name 'PurchaseOrderDetail', which will set up the correct information for fetching related entity/entities
		'''  with the entity fetch.</summary>
		Public Shared ReadOnly Property PrefetchPathPurchaseOrderDetail() As IPrefetchPathElement
			Get
				' Item (0) relies on GetRelationsForField returning exactly one relation for this
				' name.
				return new PrefetchPathElement(new PurchaseOrderDetailCollection(), CType(PurchaseOrderEntity.GetRelationsForField("PurchaseOrderDetail")(0), IEntityRelation),CType(EntityType.PurchaseOrderEntity, Integer), CType(EntityType.PurchaseOrderDetailEntity, Integer), 0, Nothing, Nothing, Nothing, "PurchaseOrderDetail",SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property
		
		''' <summary> Gets the prefetch path element for the property of name 'InventoryItemCollectionViaPurchaseOrderDetail', which will set up the correct information for fetching related entity/entities
		'''  with the entity fetch.</summary>
		Public Shared ReadOnly Property PrefetchPathInventoryItemCollectionViaPurchaseOrderDetail() As IPrefetchPathElement
			Get
				Dim relation as IEntityRelation = PurchaseOrderEntity.Relations.PurchaseOrderDetailEntityUsingStrPurchaseOrderId
				' The detail side gets the same PurchaseOrderDetail_ alias as the second hop in
				' GetRelationsForField, which the prefetch element receives as its full relation
				' path.
				relation.SetAliases(String.Empty, "PurchaseOrderDetail_")
				return new PrefetchPathElement(new InventoryItemCollection(), _
					relation, _
					CType(EntityType.PurchaseOrderEntity, Integer), _
					CType(EntityType.InventoryItemEntity, Integer), 0, nothing, nothing, PurchaseOrderEntity.GetRelationsForField("InventoryItemCollectionViaPurchaseOrderDetail"), "InventoryItemCollectionViaPurchaseOrderDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		
		''' <summary> Gets the prefetch path element for the property of name 'Currency', which will set up the correct information for fetching related entity/entities
		'''  with the entity fetch.</summary>
		Public Shared ReadOnly Property PrefetchPathCurrency() As IPrefetchPathElement
			Get
				return new PrefetchPathElement(new CurrencyCollection(), CType(PurchaseOrderEntity.GetRelationsForField("Currency")(0), IEntityRelation),CType(EntityType.PurchaseOrderEntity, Integer), CType(EntityType.CurrencyEntity, Integer), 0, Nothing, Nothing, Nothing, "Currency",SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
		
		''' <summary> Gets the prefetch path element for the property of name 'Vendor', which will set up the correct information for fetching related entity/entities
		'''  with the entity fetch.</summary>
		Public Shared ReadOnly Property PrefetchPathVendor() As IPrefetchPathElement
			Get
				return new PrefetchPathElement(new VendorCollection(), CType(PurchaseOrderEntity.GetRelationsForField("Vendor")(0), IEntityRelation),CType(EntityType.PurchaseOrderEntity, Integer), CType(EntityType.VendorEntity, Integer), 0, Nothing, Nothing, Nothing, "Vendor",SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
		
		''' <summary> Gets the prefetch path element for the property of name 'Warehouse', which will set up the correct information for fetching related entity/entities
		'''  with the entity fetch.</summary>
		Public Shared ReadOnly Property PrefetchPathWarehouse() As IPrefetchPathElement
			Get
				return new PrefetchPathElement(new WarehouseCollection(), CType(PurchaseOrderEntity.GetRelationsForField("Warehouse")(0), IEntityRelation),CType(EntityType.PurchaseOrderEntity, Integer), CType(EntityType.WarehouseEntity, Integer), 0, Nothing, Nothing, Nothing, "Warehouse",SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
		

		''' <summary>The entityName of this entity.</summary>
		<Browsable(false), XmlIgnore() > _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String 
			Get
				Return "PurchaseOrderEntity"
			End Get
		End Property

		''' <summary>Hashtable containing the PLURAL and SINGULAR name of all getter routines for class properties.</summary>
		<Browsable(false), XmlIgnore() > _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of string, string)
			Get
				return CustomProperties
			End Get
		End Property
		
		''' <summary>Returns the hashtable with hashtables of the custom properties for the fields for this entity</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the hashtable with hashtables of the custom properties for the fields for this entity</summary>
		<Browsable(false), XmlIgnore() > _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the value of the CntId field<br/><br/></summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' This property has no setter.
				Return CType(Me.GetValue((CInt(PurchaseOrderFieldIndex.CntId)), True), System.Int32)
			End Get
		End Property

		''' <summary>Gets or sets the value of the StrPurchaseOrderId field<br/><br/></summary>
		Public Overridable Property StrPurchaseOrderId() As System.String
			Get
				Return CType(Me.GetValue((CInt(PurchaseOrderFieldIndex.StrPurchaseOrderId)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue((CInt(PurchaseOrderFieldIndex.StrPurchaseOrderId)), value, True)
			End Set
		End Property

		''' <summary>Gets or sets the value of the DtmDate field<br/><br/></summary>
		Public Overridable Property DtmDate() As System.DateTime
			Get
				Return CType(Me.GetValue((CInt(PurchaseOrderFieldIndex.DtmDate)), True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				Me.SetValue((CInt(PurchaseOrderFieldIndex.DtmDate)), value, True)
			End Set
		End Property

		''' <summary>Gets or sets the value of the StrVendorId field<br/><br/></summary>
		Public Overridable Property StrVendorId() As System.String
			Get
				Return CType(Me.GetValue((CInt(PurchaseOrderFieldIndex.StrVendorId)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue((CInt(PurchaseOrderFieldIndex.StrVendorId)), value, True)
			End Set
		End Property

		''' <summary>Gets or sets the value of the StrOriginalDocument field<br/><br/></summary>
		Public Overridable Property StrOriginalDocument() As System.String
			Get
				Return CType(Me.GetValue((CInt(PurchaseOrderFieldIndex.StrOriginalDocument)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue((CInt(PurchaseOrderFieldIndex.StrOriginalDocument)), value, True)
			End Set
		End Property

		''' <summary>Gets or sets the value of the StrOriginalDocumentType field<br/><br/></summary>
		Public Overridable Property StrOriginalDocumentType() As System.String
			Get
				Return CType(Me.GetValue((CInt(PurchaseOrderFieldIndex.StrOriginalDocumentType)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue((CInt(PurchaseOrderFieldIndex.StrOriginalDocumentType)), value, True)
			End Set
		End Property

		''' <summary>Gets or sets the value of the StrCurrencyId field<br/><br/></summary>
		Public Overridable Property StrCurrencyId() As System.String
			Get
				Return CType(Me.GetValue((CInt(PurchaseOrderFieldIndex.StrCurrencyId)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue((CInt(PurchaseOrderFieldIndex.StrCurrencyId)), value, True)
			End Set
		End Property

		''' <summary>Gets or sets the value of the DecExchangeRate field<br/><br/></summary>
		Public Overridable Property DecExchangeRate() As System.Double
			Get
				' The value is held as Double, so it is binary floating point. For example, a rate
				' of 0.1 is not stored exactly.
				Return CType(Me.GetValue((CInt(PurchaseOrderFieldIndex.DecExchangeRate)), True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				Me.SetValue((CInt(PurchaseOrderFieldIndex.DecExchangeRate)), value, True)
			End Set
		End Property

		''' <summary>Gets or sets the value of the StrRemarks field<br/><br/></summary>
		Public Overridable Property StrRemarks() As System.String
			Get
				Return CType(Me.GetValue((CInt(PurchaseOrderFieldIndex.StrRemarks)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue((CInt(PurchaseOrderFieldIndex.StrRemarks)), value, True)
			End Set
		End Property

		''' <summary>Gets or sets the value of the StrWarehouseId field<br/><br/></summary>
		Public Overridable Property StrWarehouseId() As System.String
			Get
				Return CType(Me.GetValue((CInt(PurchaseOrderFieldIndex.StrWarehouseId)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue((CInt(PurchaseOrderFieldIndex.StrWarehouseId)), value, True)
			End Set
		End Property

		''' <summary>Gets or sets the value of the StrVendorPurchaseNumber field<br/><br/></summary>
		Public Overridable Property StrVendorPurchaseNumber() As System.String
			Get
				Return CType(Me.GetValue((CInt(PurchaseOrderFieldIndex.StrVendorPurchaseNumber)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue((CInt(PurchaseOrderFieldIndex.StrVendorPurchaseNumber)), value, True)
			End Set
		End Property

		''' <summary>Gets or sets the value of the DecOtherExpenses field<br/><br/></summary>
		Public Overridable Property DecOtherExpenses() As System.Double
			Get
				Return CType(Me.GetValue((CInt(PurchaseOrderFieldIndex.DecOtherExpenses)), True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				Me.SetValue((CInt(PurchaseOrderFieldIndex.DecOtherExpenses)), value, True)
			End Set
		End Property

		''' <summary>Gets or sets the value of the DecTransactionDiscount field<br/><br/></summary>
		Public Overridable Property DecTransactionDiscount() As System.Double
			Get
				Return CType(Me.GetValue((CInt(PurchaseOrderFieldIndex.DecTransactionDiscount)), True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				Me.SetValue((CInt(PurchaseOrderFieldIndex.DecTransactionDiscount)), value, True)
			End Set
		End Property

		''' <summary>Gets or sets the value of the SintRecVer field<br/><br/></summary>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				' Int16 holds -32768 to 32767, so a SintRecVer above 32767 cannot be represented.
				Return CType(Me.GetValue((CInt(PurchaseOrderFieldIndex.SintRecVer)), True), System.Int16)
			End Get
			Set(ByVal value As System.Int16)
				Me.SetValue((CInt(PurchaseOrderFieldIndex.SintRecVer)), value, True)
			End Set
		End Property

		''' <summary>Gets or sets the value of the DtmDateEntered field<br/><br/></summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CType(Me.GetValue((CInt(PurchaseOrderFieldIndex.DtmDateEntered)), True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				Me.SetValue((CInt(PurchaseOrderFieldIndex.DtmDateEntered)), value, True)
			End Set
		End Property

		''' <summary>Gets or sets the value of the StrUserName field<br/><br/></summary>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CType(Me.GetValue((CInt(PurchaseOrderFieldIndex.StrUserName)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue((CInt(PurchaseOrderFieldIndex.StrUserName)), value, True)
			End Set
		End Property

		''' <summary>Gets or sets the value of the StrTerminalName field<br/><br/></summary>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CType(Me.GetValue((CInt(PurchaseOrderFieldIndex.StrTerminalName)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue((CInt(PurchaseOrderFieldIndex.StrTerminalName)), value, True)
			End Set
		End Property

		''' <summary>Gets or sets the value of the StrVer field<br/><br/></summary>
		Public Overridable Property StrVer() As System.String
			Get
				Return CType(Me.GetValue((CInt(PurchaseOrderFieldIndex.StrVer)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue((CInt(PurchaseOrderFieldIndex.StrVer)), value, True)
			End Set
		End Property

		''' <summary>Gets the collection of PurchaseOrderDetailEntity objects related to this entity by means of the 1:n relation PurchaseOrderDetail.</summary>
		Public Overridable ReadOnly Property PurchaseOrderDetail As PurchaseOrderDetailCollection 
			Get
				' Reading this property can run a query, under the rules of
				' GetMultiPurchaseOrderDetail.
				Return GetMultiPurchaseOrderDetail(False)
			End Get
		End Property

		''' <summary>Specifies whether the related entities for property 'PurchaseOrderDetail' will always be (re-)fetched from the database, thus by-passing the in-memory cache.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseOrderDetail() As Boolean
			Get
				Return _alwaysFetchPurchaseOrderDetail
			End Get
			Set(ByVal Value As Boolean)
				_alwaysFetchPurchaseOrderDetail = Value
			End Set
		End Property

		''' <summary>Specifies whether the related entities for property 'PurchaseOrderDetail' are already retrieved, and available in the in-memory cache. If not the property will return an empty collection.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseOrderDetail() As Boolean
			Get
				Return _alreadyFetchedPurchaseOrderDetail
			End Get
			Set
				' Turning the flag from True to False empties the collection, so the next access
				' refetches. Setting it True fetches nothing and keeps the current content.
				If _alreadyFetchedPurchaseOrderDetail = True AND value = False AND Not _purchaseOrderDetail Is Nothing Then
					_purchaseOrderDetail.Clear()
				End If
				_alreadyFetchedPurchaseOrderDetail = Value
			End Set
		End Property

		''' <summary>Gets the collection of InventoryItemEntity objects related to this entity by means of the m:n relation via PurchaseOrderDetail.</summary>
		Public Overridable ReadOnly Property InventoryItemCollectionViaPurchaseOrderDetail As InventoryItemCollection 
			Get
				Return GetMultiInventoryItemCollectionViaPurchaseOrderDetail(False)
			End Get
		End Property
		
		''' <summary>Specifies whether the related entities for property 'InventoryItemCollectionViaPurchaseOrderDetail' will always be (re-)fetched from the database, thus by-passing the in-memory cache.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchInventoryItemCollectionViaPurchaseOrderDetail() As Boolean
			Get
				Return _alwaysFetchInventoryItemCollectionViaPurchaseOrderDetail
			End Get
			Set(ByVal Value As Boolean)
				_alwaysFetchInventoryItemCollectionViaPurchaseOrderDetail = Value
			End Set
		End Property

		''' <summary>Specifies whether the related entities for property 'InventoryItemCollectionViaPurchaseOrderDetail' are already retrieved, and available in the in-memory cache. If not the property will return an empty collection.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedInventoryItemCollectionViaPurchaseOrderDetail() As Boolean
			Get
				Return _alreadyFetchedInventoryItemCollectionViaPurchaseOrderDetail
			End Get
			Set
				' Turning the flag from True to False empties the collection, so the next access
				' refetches.
				If _alreadyFetchedInventoryItemCollectionViaPurchaseOrderDetail = True AND value = False AND Not _inventoryItemCollectionViaPurchaseOrderDetail Is Nothing Then
					_inventoryItemCollectionViaPurchaseOrderDetail.Clear()
				End If
				_alreadyFetchedInventoryItemCollectionViaPurchaseOrderDetail = Value
			End Set
		End Property

		''' <summary>Gets / sets the related entity of type 'CurrencyEntity' (n:1 relation).</summary>
		<Browsable(False)> _
		Public Overridable Property Currency() As CurrencyEntity
			Get
				' Reading Currency may query the database unless the currency is already fetched
				' and AlwaysFetchCurrency is False.
				Return GetSingleCurrency(False)
			End Get
			Set
				' While deserializing, the member is synced directly. Otherwise the related
				' currency is asked to relate itself to this order under its PurchaseOrder member,
				' and _currency is not assigned here.
				If Me.IsDeserializing Then
					SetupSyncCurrency(value)
				Else
					' Assigning Nothing when no currency is held does nothing.
					If value Is Nothing
						If Not Me._currency Is Nothing Then
							Me._currency.UnsetRelatedEntity(Me, "PurchaseOrder")
						End If
					Else
						' Reassigning the currency already held does nothing.
						If Not Me._currency Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "PurchaseOrder")
						End If
					End If
				End If				
			End Set
		End Property
		
		''' <summary>Specifies whether the related entities for property 'Currency' will always be (re-)fetched from the database, thus by-passing the in-memory cache.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCurrency() As Boolean
			Get
				Return _alwaysFetchCurrency
			End Get
			Set(ByVal Value As Boolean)
				_alwaysFetchCurrency = Value
			End Set
		End Property

		''' <summary>Specifies whether the related entities for property 'Currency' are already retrieved, and available in the in-memory cache.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrency() As Boolean
			Get
				Return _alreadyFetchedCurrency
			End Get
			Set
				' Turning the flag from True to False drops the held currency, so the next read of
				' Currency fetches it again.
				If _alreadyFetchedCurrency = True AND value = False Then
					Me._currency = Nothing
				End If
				_alreadyFetchedCurrency = Value
			End Set
		End Property

		''' <summary>Gets / sets property which controls the behavior of the property 'Currency' when no related entity could be found (related entity is null)
		''' When this property is set to false, the property value will remain null. When it's set to true, a new entity will be created.</summary>
		<Browsable(False)> _
		Public Property CurrencyReturnsNewIfNotFound() As Boolean
			Get
				Return _currencyReturnsNewIfNotFound
			End Get
			Set
				_currencyReturnsNewIfNotFound = Value
			End Set
		End Property

		''' <summary>Gets / sets the related entity of type 'VendorEntity' (n:1 relation).</summary>
		<Browsable(False)> _
		Public Overridable Property Vendor() As VendorEntity
			Get
				Return GetSingleVendor(False)
			End Get
			Set
				' This follows the same rules as the Currency setter, using the vendor's
				' PurchaseOrder member.
				If Me.IsDeserializing Then
					SetupSyncVendor(value)
				Else
					If value Is Nothing
						If Not Me._vendor Is Nothing Then
							Me._vendor.UnsetRelatedEntity(Me, "PurchaseOrder")
						End If
					Else
						If Not Me._vendor Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "PurchaseOrder")
						End If
					End If
				End If				
			End Set
		End Property
		
		''' <summary>Specifies whether the related entities for property 'Vendor' will always be (re-)fetched from the database, thus by-passing the in-memory cache.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchVendor() As Boolean
			Get
				Return _alwaysFetchVendor
			End Get
			Set(ByVal Value As Boolean)
				_alwaysFetchVendor = Value
			End Set
		End Property

		''' <summary>Specifies whether the related entities for property 'Vendor' are already retrieved, and available in the in-memory cache.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedVendor() As Boolean
			Get
				Return _alreadyFetchedVendor
			End Get
			Set
				' Turning the flag from True to False drops the held vendor, so the next read
				' fetches it again.
				If _alreadyFetchedVendor = True AND value = False Then
					Me._vendor = Nothing
				End If
				_alreadyFetchedVendor = Value
			End Set
		End Property

		''' <summary>Gets / sets property which controls the behavior of the property 'Vendor' when no related entity could be found (related entity is null)
		''' When this property is set to false, the property value will remain null. When it's set to true, a new entity will be created.</summary>
		<Browsable(False)> _
		Public Property VendorReturnsNewIfNotFound() As Boolean
			Get
				Return _vendorReturnsNewIfNotFound
			End Get
			Set
				_vendorReturnsNewIfNotFound = Value
			End Set
		End Property

		''' <summary>Gets / sets the related entity of type 'WarehouseEntity' (n:1 relation).</summary>
		<Browsable(False)> _
		Public Overridable Property Warehouse() As WarehouseEntity
			Get
				Return GetSingleWarehouse(False)
			End Get
			Set
				' This follows the same rules as the Currency setter, using the warehouse's
				' PurchaseOrder member.
				If Me.IsDeserializing Then
					SetupSyncWarehouse(value)
				Else
					If value Is Nothing
						If Not Me._warehouse Is Nothing Then
							Me._warehouse.UnsetRelatedEntity(Me, "PurchaseOrder")
						End If
					Else
						If Not Me._warehouse Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "PurchaseOrder")
						End If
					End If
				End If				
			End Set
		End Property
		
		''' <summary>Specifies whether the related entities for property 'Warehouse' will always be (re-)fetched from the database, thus by-passing the in-memory cache.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchWarehouse() As Boolean
			Get
				Return _alwaysFetchWarehouse
			End Get
			Set(ByVal Value As Boolean)
				_alwaysFetchWarehouse = Value
			End Set
		End Property

		''' <summary>Specifies whether the related entities for property 'Warehouse' are already retrieved, and available in the in-memory cache.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedWarehouse() As Boolean
			Get
				Return _alreadyFetchedWarehouse
			End Get
			Set
				' Turning the flag from True to False drops the held warehouse, so the next read
				' fetches it again.
				If _alreadyFetchedWarehouse = True AND value = False Then
					Me._warehouse = Nothing
				End If
				_alreadyFetchedWarehouse = Value
			End Set
		End Property

		''' <summary>Gets / sets property which controls the behavior of the property 'Warehouse' when no related entity could be found (related entity is null)
		''' When this property is set to false, the property value will remain null. When it's set to true, a new entity will be created.</summary>
		<Browsable(False)> _
		Public Property WarehouseReturnsNewIfNotFound() As Boolean
			Get
				Return _warehouseReturnsNewIfNotFound
			End Get
			Set
				_warehouseReturnsNewIfNotFound = Value
			End Set
		End Property


		''' <summary>Indicates in which entity hierarchy this entity is participating in. Not in a hierarchy by default.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType 
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Indicates that this entity is a subtype entity of a hierarchy.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean 
			Get
				Return False
			End Get
		End Property
		
		''' <summary>Returns the value which represents this object's type, used with inheritance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CType(EntityType.PurchaseOrderEntity, Integer)
			End Get
		End Property

#End Region

		''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the names used in GetRelationsForField,
			''' SetRelatedEntityProperty, SetRelatedEntity, UnsetRelatedEntity and GetRelatedData.
			''' </summary>
			Public Shared ReadOnly Currency As String = "Currency"
			Public Shared ReadOnly Vendor As String = "Vendor"
			Public Shared ReadOnly Warehouse As String = "Warehouse"
			Public Shared ReadOnly PurchaseOrderDetail As String = "PurchaseOrderDetail"
			Public Shared ReadOnly InventoryItemCollectionViaPurchaseOrderDetail As String = "InventoryItemCollectionViaPurchaseOrderDetail"

			''' <summary>
			''' The constructor is private, so the class only holds the names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
