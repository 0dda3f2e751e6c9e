Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace EntityClasses

	'''<summary>
	''' Base class for the CustomerDeliveryNoteEntity class which is mapped onto the 'CustomerDeliveryNote' table.
	''' </summary><remarks></remarks>
	<Serializable()> _
	Public MustInherit Class CustomerDeliveryNoteEntityBase
		Inherits CommonEntityBase

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#Region "Class Member Declarations"
		Private WithEvents _customerDeliveryNoteDetail As CustomerDeliveryNoteDetailCollection
		Private _alwaysFetchCustomerDeliveryNoteDetail, _alreadyFetchedCustomerDeliveryNoteDetail As Boolean
		Private WithEvents _inventoryItemCollectionViaCustomerDeliveryNoteDetail As InventoryItemCollection
		Private _alwaysFetchInventoryItemCollectionViaCustomerDeliveryNoteDetail, _alreadyFetchedInventoryItemCollectionViaCustomerDeliveryNoteDetail As Boolean
		Private WithEvents _customer As CustomerEntity
		Private _alwaysFetchCustomer, _alreadyFetchedCustomer, _customerReturnsNewIfNotFound As Boolean
		Private WithEvents _warehouse As WarehouseEntity
		Private _alwaysFetchWarehouse, _alreadyFetchedWarehouse, _warehouseReturnsNewIfNotFound As Boolean
#End Region

		''' <summary>
		''' Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or a derived class is constructed. 
		''' </summary>
		Shared Sub New()
			' Runs once per application domain before first use. The dictionaries are shared by
			' every instance of this class and its subclasses.
			SetupCustomPropertyHashtables()
		End Sub 

		''' <summary>
		''' CTor
		''' </summary>
		Public Sub New()
			InitClassEmpty(Nothing)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strCustomerDeliveryNoteId"></param>
		Public Sub New(ByVal strCustomerDeliveryNoteId As String)
			InitClassFetch(strCustomerDeliveryNoteId, Nothing, Nothing)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strCustomerDeliveryNoteId"></param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strCustomerDeliveryNoteId As String, ByVal prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strCustomerDeliveryNoteId, Nothing, prefetchPathToUse)
		End Sub
		
		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strCustomerDeliveryNoteId"></param>
		''' <param name="validator">The custom validator object for this CustomerDeliveryNoteEntity</param>
		Public Sub New(ByVal strCustomerDeliveryNoteId As String, ByVal validator As IValidator)
			InitClassFetch(strCustomerDeliveryNoteId, validator, Nothing)
		End Sub

		''' <summary>
		''' Protected CTor for deserialization
		''' </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
						
			' get collections and other member objects.
			Me._customerDeliveryNoteDetail = CType(info.GetValue("_customerDeliveryNoteDetail", GetType(CustomerDeliveryNoteDetailCollection)), CustomerDeliveryNoteDetailCollection)
			Me._alwaysFetchCustomerDeliveryNoteDetail = info.GetBoolean("_alwaysFetchCustomerDeliveryNoteDetail")
			Me._alreadyFetchedCustomerDeliveryNoteDetail = info.GetBoolean("_alreadyFetchedCustomerDeliveryNoteDetail")
			Me._inventoryItemCollectionViaCustomerDeliveryNoteDetail = CType(info.GetValue("_inventoryItemCollectionViaCustomerDeliveryNoteDetail", GetType(InventoryItemCollection)), InventoryItemCollection)
			Me._alwaysFetchInventoryItemCollectionViaCustomerDeliveryNoteDetail = info.GetBoolean("_alwaysFetchInventoryItemCollectionViaCustomerDeliveryNoteDetail")
			Me._alreadyFetchedInventoryItemCollectionViaCustomerDeliveryNoteDetail = info.GetBoolean("_alreadyFetchedInventoryItemCollectionViaCustomerDeliveryNoteDetail")
			Me._customer = CType(info.GetValue("_customer", GetType(CustomerEntity)), CustomerEntity)
			' Only a restored, non-null customer gets the AfterSave handler attached.
			If (Not Me._customer Is Nothing) Then
				AddHandler Me._customer.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._customerReturnsNewIfNotFound = info.GetBoolean("_customerReturnsNewIfNotFound")
			Me._alwaysFetchCustomer = info.GetBoolean("_alwaysFetchCustomer")
			Me._alreadyFetchedCustomer = info.GetBoolean("_alreadyFetchedCustomer")
			Me._warehouse = CType(info.GetValue("_warehouse", GetType(WarehouseEntity)), WarehouseEntity)
			' Only a restored, non-null warehouse gets the AfterSave handler attached.
			If (Not Me._warehouse Is Nothing) Then
				AddHandler Me._warehouse.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._warehouseReturnsNewIfNotFound = info.GetBoolean("_warehouseReturnsNewIfNotFound")
			Me._alwaysFetchWarehouse = info.GetBoolean("_alwaysFetchWarehouse")
			Me._alreadyFetchedWarehouse = info.GetBoolean("_alreadyFetchedWarehouse")
			
			' call FixupDeserialization so the object graph is fully repaired. This especially needed for deserializing entity
			' fields which didn't get serialized because the object they point to was already in the object graph. To fix these
			' fields, their object pointer is set here again to the already deserialized object.
			FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>
		''' Removes the sync logic of the related entity whose foreign key field changed.
		''' </summary>
		''' <param name="fieldIndex">The index of the field which changed.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' A changed customer id means the loaded customer no longer matches. The link is
			' dropped, the customer is told, and the FK keeps its new value. The fetched flag is
			' cleared, so the next read loads the customer for the new id.
			Select Case CType(fieldIndex, CustomerDeliveryNoteFieldIndex)
				Case CustomerDeliveryNoteFieldIndex.StrCustomerId
					DesetupSyncCustomer(True, False)
					Me._alreadyFetchedCustomer = False
				' Same handling for a changed warehouse id.
				Case CustomerDeliveryNoteFieldIndex.StrWarehouseId
					DesetupSyncWarehouse(True, False)
					Me._alreadyFetchedWarehouse = False
				' Changes to other fields go to the base handling.
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub
		
		''' <summary>
		''' Returns the object which will act as meta-data and inheritance info provider for this entity object.
		''' </summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>
		''' Will be called from within the base class' ReadXml member. This makes it possible to perform fixups for older
		''' versions of generated entites.
		''' </summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read the flags are derived from content. An empty collection or a
			' missing entity counts as not fetched, so the next read queries the database.
			Me._alreadyFetchedCustomerDeliveryNoteDetail = (Me._customerDeliveryNoteDetail.Count > 0)
			Me._alreadyFetchedInventoryItemCollectionViaCustomerDeliveryNoteDetail = (Me._inventoryItemCollectionViaCustomerDeliveryNoteDetail.Count > 0)
			Me._alreadyFetchedCustomer = (Not Me._customer Is Nothing)
			Me._alreadyFetchedWarehouse = (Not Me._warehouse Is Nothing)
		End Sub

		''' <summary>
		''' Gets the relations for the field passed, for a related entity of this entity.
		''' </summary>
		''' <param name="fieldName">Name of the field which is of complex type</param>
		''' <returns>The relations to walk from this entity to the related entity.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			' Delegates to the shared lookup, so instance and static callers get the same
			' relations.
			Return CustomerDeliveryNoteEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary> Gets the relations for the field passed for a 1:1 or m:1 related entity of type CustomerDeliveryNoteEntity</summary>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As New RelationCollection()
			' An unknown field name matches no case and returns an empty collection instead of
			' raising an error.
			Select Case fieldName
				Case "Customer"
					toReturn.Add(Relations.CustomerEntityUsingStrCustomerId)

				Case "Warehouse"
					toReturn.Add(Relations.WarehouseEntityUsingStrWarehouseId)

				Case "CustomerDeliveryNoteDetail"
					toReturn.Add(Relations.CustomerDeliveryNoteDetailEntityUsingStrCustomerDeliveryNoteId)

				Case "InventoryItemCollectionViaCustomerDeliveryNoteDetail"
					' The note side is aliased "CustomerDeliveryNoteEntity__" and the detail side
					' "CustomerDeliveryNoteDetail_". The m:n fetch filters on the first alias and
					' the prefetch path sets the second, so all three places must use the same
					' strings.
					toReturn.Add(Relations.CustomerDeliveryNoteDetailEntityUsingStrCustomerDeliveryNoteId, "CustomerDeliveryNoteEntity__", "CustomerDeliveryNoteDetail_", JoinHint.None)
					' The second hop runs from the aliased detail to the inventory item with no
					' alias, because the item is the entity being fetched. The join order is note
					' to detail, then detail to item.
					toReturn.Add(CustomerDeliveryNoteDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "CustomerDeliveryNoteDetail_", String.Empty, JoinHint.None)

			End Select

			return toReturn
		End Function

		''' <summary>Overriden method of CommonEntityBase. Makes sure no collections will be serialized which should not be repopulated on deserialization.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			Dim toReturn As IEntity = Nothing
			Dim toReturnCollection As IEntityCollection = Nothing
			toReturn = Nothing
			toReturnCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toReturnCollection = Me._customerDeliveryNoteDetail
			End If
			' When this entity is marked for deletion, related collections and entities are
			' written as Nothing, but the flags are always written. Keys must match the names read
			' back in the deserialization constructor.
			info.AddValue("_customerDeliveryNoteDetail", toReturnCollection)
			info.AddValue("_alwaysFetchCustomerDeliveryNoteDetail", Me._alwaysFetchCustomerDeliveryNoteDetail)
			info.AddValue("_alreadyFetchedCustomerDeliveryNoteDetail", Me._alreadyFetchedCustomerDeliveryNoteDetail)

			toReturnCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toReturnCollection = Me._inventoryItemCollectionViaCustomerDeliveryNoteDetail
			End If
			info.AddValue("_inventoryItemCollectionViaCustomerDeliveryNoteDetail", toReturnCollection)
			info.AddValue("_alwaysFetchInventoryItemCollectionViaCustomerDeliveryNoteDetail", Me._alwaysFetchInventoryItemCollectionViaCustomerDeliveryNoteDetail)
			info.AddValue("_alreadyFetchedInventoryItemCollectionViaCustomerDeliveryNoteDetail", Me._alreadyFetchedInventoryItemCollectionViaCustomerDeliveryNoteDetail)
			toReturn = Nothing
			If Not Me.MarkedForDeletion Then
				toReturn = Me._customer
			End If
			info.AddValue("_customer", toReturn)
			info.AddValue("_customerReturnsNewIfNotFound", Me._customerReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCustomer", Me._alwaysFetchCustomer)
			info.AddValue("_alreadyFetchedCustomer", Me._alreadyFetchedCustomer)
			toReturn = Nothing
			If Not Me.MarkedForDeletion Then
				toReturn = Me._warehouse
			End If
			info.AddValue("_warehouse", toReturn)
			info.AddValue("_warehouseReturnsNewIfNotFound", Me._warehouseReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchWarehouse", Me._alwaysFetchWarehouse)
			info.AddValue("_alreadyFetchedWarehouse", Me._alreadyFetchedWarehouse)

			' The base data is added after the members of this class.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Customer"
					' The flag is set before the assignment, so the relation counts as loaded and
					' later reads return this entity without a query.
					Me._alreadyFetchedCustomer = True
					Me.Customer = CType(entity, CustomerEntity)
				Case "Warehouse"
					Me._alreadyFetchedWarehouse = True
					Me.Warehouse = CType(entity, WarehouseEntity)
				Case "CustomerDeliveryNoteDetail"
					' The flag must be set first: the CustomerDeliveryNoteDetail getter queries
					' the database while it is False, so adding through it would start a load. A
					' Nothing entity still marks the collection as loaded.
					Me._alreadyFetchedCustomerDeliveryNoteDetail = True
					If Not entity Is Nothing Then
						Me.CustomerDeliveryNoteDetail.Add(CType(entity, CustomerDeliveryNoteDetailEntity))
					End If
				Case "InventoryItemCollectionViaCustomerDeliveryNoteDetail"
					' Same ordering for the inventory items: the flag stops the getter from
					' running the m:n query.
					Me._alreadyFetchedInventoryItemCollectionViaCustomerDeliveryNoteDetail = True
					If Not entity Is Nothing Then
						Me.InventoryItemCollectionViaCustomerDeliveryNoteDetail.Add(CType(entity, InventoryItemEntity))
					End If
			End Select
		End Sub
		
		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Customer"
					' Customer and Warehouse are wired through their sync setup. A detail is added
					' to the field directly, bypassing the lazy-loading getter. Other names,
					' including the m:n inventory items, are ignored.
					SetupSyncCustomer(relatedEntity)
				Case "Warehouse"
					SetupSyncWarehouse(relatedEntity)
				Case "CustomerDeliveryNoteDetail"
					Me._customerDeliveryNoteDetail.Add(CType(relatedEntity, CustomerDeliveryNoteDetailEntity))
			End Select
		End Sub

		''' <summary> Unsets the related entity property to the entity specified.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Customer"
					' The related side started the removal, so it is not signalled back, and the
					' FK field is reset.
					DesetupSyncCustomer(False, True)
				Case "Warehouse"
					DesetupSyncWarehouse(False, True)
				Case "CustomerDeliveryNoteDetail"
					' Removal from the detail collection goes through the base, which is told
					' whether to signal the detail.
					MyBase.PerformRelatedEntityRemoval(Me._customerDeliveryNoteDetail, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub
		

		''' <summary> Gets a list of all directly depending related entities, which have to be saved before this entity (e.g. via a m:1 relation).</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			return toReturn
		End Function

		''' <summary> Gets a list of all directly depending related entities, which have to be saved after this entity (e.g. via a 1:1 relation).</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Customer and Warehouse, when set, are reported as dependents; the list of entities
			' to save before this one is always empty.
			Dim toReturn As New List(Of IEntity)()
			If Not Me._customer Is Nothing Then
				toReturn.Add(Me._customer)
			End If
			If Not Me._warehouse Is Nothing Then
				toReturn.Add(Me._warehouse)
			End If
			return toReturn
		End Function

		''' <summary> Gets a list of all member entity collections, which are collections containing entities (e.g. 1:n related entities).</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			' Only the detail collection is reported; the m:n inventory item collection is not
			' listed.
			toReturn.Add(Me._customerDeliveryNoteDetail)
			return toReturn
		End Function
		

		''' <summary> Retrieves the related entity of type 'CustomerEntity' using a relation of type '1:1 or n:1'. Uses caching if the related entity is already fetched and caching is enabled.</summary>
		''' <returns>A fetched entity of type 'CustomerEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCustomer() As CustomerEntity
			Return GetSingleCustomer(False)
		End Function

		''' <summary> Retrieves the related entity of type 'CustomerEntity' using a relation of type '1:1 or n:1'. The cache can be explicitly bypassed by specifying forceFetch to true.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch it from the database.</param>
		''' <returns>A fetched entity of type 'CustomerEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCustomer(forceFetch As Boolean) As CustomerEntity
			' Loads only when the customer is not yet loaded, when forced, or when always-fetch is
			' on. It never loads while serializing, deserializing or in design mode, so those
			' phases cannot start a database query.
			If ( (Not _alreadyFetchedCustomer) Or forceFetch Or _alwaysFetchCustomer) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				Dim newEntity As CustomerEntity
				' When lazy loading is ruled out for this relation, no query runs and fetchResult
				' stays False, which sends control into the not-found branch below.
				Dim doCount As Boolean = CheckIfLazyLoadingShouldOccur(CustomerDeliveryNoteEntityBase.Relations.CustomerEntityUsingStrCustomerId)
				newEntity = New CustomerEntity()
				' The probe entity joins this note's transaction so its fetch runs in the same
				' transaction as the note. It is removed again below if nothing was fetched.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If doCount Then
					fetchResult = newEntity.FetchUsingPK(Me.StrCustomerId)
				End If

				If (fetchResult) Then
					' With an active context, the context's instance for this customer replaces
					' the freshly fetched one, so one row maps to one object within that context.
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), CustomerEntity)
					End If
					' Assignment goes through the Customer setter, which hands the link to the
					' customer's SetRelatedEntity instead of writing the field directly.
					Me.Customer = newEntity
				Else
					' With the default True, a missing customer yields an empty new CustomerEntity
					' instead of Nothing. When the query was skipped, an attached customer is
					' kept, and a new one only replaces Nothing.
					If _customerReturnsNewIfNotFound Then
						If doCount OrElse (Not doCount AndAlso Me._customer Is Nothing) Then
							Me.Customer = newEntity
						End If
					Else
						Me.Customer = Nothing
					End If
				End If
				' The flag follows the query result, so a customer that was not found or not
				' queried is looked up again on the next read.
				_alreadyFetchedCustomer = fetchResult
				' Only a probe that found nothing is taken out of the transaction; a fetched
				' customer stays enlisted.
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			return _customer
		End Function

		''' <summary> Retrieves the related entity of type 'WarehouseEntity' using a relation of type '1:1 or n:1'. Uses caching if the related entity is already fetched and caching is enabled.</summary>
		''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleWarehouse() As WarehouseEntity
			Return GetSingleWarehouse(False)
		End Function

		''' <summary> Retrieves the related entity of type 'WarehouseEntity' using a relation of type '1:1 or n:1'. The cache can be explicitly bypassed by specifying forceFetch to true.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch it from the database.</param>
		''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleWarehouse(forceFetch As Boolean) As WarehouseEntity
			' Same rules as GetSingleCustomer, applied to the warehouse reached through
			' StrWarehouseId.
			If ( (Not _alreadyFetchedWarehouse) Or forceFetch Or _alwaysFetchWarehouse) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				Dim newEntity As WarehouseEntity
				Dim doCount As Boolean = CheckIfLazyLoadingShouldOccur(CustomerDeliveryNoteEntityBase.Relations.WarehouseEntityUsingStrWarehouseId)
				newEntity = New WarehouseEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If doCount Then
					fetchResult = newEntity.FetchUsingPK(Me.StrWarehouseId)
				End If

				If (fetchResult) Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), WarehouseEntity)
					End If
					Me.Warehouse = newEntity
				Else
					' Default True: a missing warehouse gives an empty new WarehouseEntity. When
					' no query ran, an existing warehouse is left in place.
					If _warehouseReturnsNewIfNotFound Then
						If doCount OrElse (Not doCount AndAlso Me._warehouse Is Nothing) Then
							Me.Warehouse = newEntity
						End If
					Else
						Me.Warehouse = Nothing
					End If
				End If
				' A failed or skipped lookup keeps the flag False, so the next read queries again.
				_alreadyFetchedWarehouse = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			return _warehouse
		End Function


		''' <summary> Sets the ActiveContext property to the context passed and to all child related objects.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Both collections are created in InitClassMembers and are assumed non-null; the
			' single related entities are updated only when set.
			Me._customerDeliveryNoteDetail.ActiveContext = Me.ActiveContext
			Me._inventoryItemCollectionViaCustomerDeliveryNoteDetail.ActiveContext = Me.ActiveContext
			If Not Me._customer Is Nothing Then
				Me._customer.ActiveContext = Me.ActiveContext
			End If
			If Not Me._warehouse Is Nothing Then
				Me._warehouse.ActiveContext = Me.ActiveContext
			End If
		End Sub

		''' <summary> Saves the current entity by inserting it into the datasource. It will also takecare of all relations set to cascade to target entities e.g. 1:1 relations.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As CustomerDeliveryNoteDAO = DirectCast(CreateDAOInstance(), CustomerDeliveryNoteDAO)
			' Inserts only this note's fields within its transaction; no related entities are
			' passed to the DAO.
			Return dao.AddNew(MyBase.Fields, Me.Transaction) 
		End Function

		''' <summary> Updates the current entity in the datasource. It will also take care of all relations set to cascade to target entities e.g. 1:1 relations.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As CustomerDeliveryNoteDAO = DirectCast(CreateDAOInstance(), CustomerDeliveryNoteDAO)
			Return dao.UpdateExisting(MyBase.Fields, Me.Transaction) 
		End Function

		''' <summary> Updates the current entity in the datasource, restricted by the predicate passed.</summary>
		''' <param name="updateRestriction">The restriction to apply to the update.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			' Like UpdateEntity, with the predicate further restricting which row is updated.
			Dim dao    As CustomerDeliveryNoteDAO = DirectCast(CreateDAOInstance(), CustomerDeliveryNoteDAO)
			Return dao.UpdateExisting(MyBase.Fields, Me.Transaction, updateRestriction) 
		End Function

		''' <summary> Initializes the class with empty data, as if it is a new database row.</summary>
		''' <param name="validatorToUse">The custom validator object for this CustomerDeliveryNoteEntity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			Me.Fields = CreateFields()
			Me.IsNew = True
			Me.Validator = validatorToUse
			InitClassMembers()


			OnInitialized()
		End Sub


		''' <summary> Creates new inited fields for this entity with default values from the model.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerDeliveryNoteEntity)
		End Function

		''' <summary> Creates a new Transaction object</summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As string) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary> Creates the ITypeDefaultValue implementation to use to retrieve type default values.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			return new TypeDefaultValue()
		End Function

		''' <summary>Returns the datasource to be used when a related entity of this entity has to be persisted</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
			toReturn.Add("Customer", Me._customer)
			toReturn.Add("Warehouse", Me._warehouse)
			toReturn.Add("CustomerDeliveryNoteDetail", Me._customerDeliveryNoteDetail)
			toReturn.Add("InventoryItemCollectionViaCustomerDeliveryNoteDetail", Me._inventoryItemCollectionViaCustomerDeliveryNoteDetail)
			Return toReturn
		End Function

		''' <summary> Initializes the class members and fetches the entity with the primary key passed.</summary>
		Protected Overridable Sub InitClassFetch(ByVal strCustomerDeliveryNoteId As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath) 
			OnInitializing()
			Me.Validator = validator
			' Members are set up before the fields are created here, the reverse of
			' InitClassEmpty; the fetch below needs both.
			InitClassMembers()
			' ---------------------------------------------------------------------
			' Init fields
			' ---------------------------------------------------------------------
			Me.Fields = CreateFields()
			
			' Fetch object using the PK fields.
			Dim success As Boolean = Fetch(strCustomerDeliveryNoteId, prefetchPathToUse, Nothing, Nothing)
			' When no row matched, the entity stays marked as new.
			Me.IsNew = Not success

		
			OnInitialized()
		End Sub

		''' <summary> Initializes the member collections and elements of this class.</summary>
		Private Sub InitClassMembers()
			_customerDeliveryNoteDetail = New CustomerDeliveryNoteDetailCollection(New CustomerDeliveryNoteDetailEntityFactory())
			' Ties the detail collection to this note under the name "CustomerDeliveryNote"; the
			' m:n inventory item collection is not tied to the note this way.
			_customerDeliveryNoteDetail.SetContainingEntityInfo(Me, "CustomerDeliveryNote")
			_alwaysFetchCustomerDeliveryNoteDetail = False
			_alreadyFetchedCustomerDeliveryNoteDetail = False
			_inventoryItemCollectionViaCustomerDeliveryNoteDetail = New InventoryItemCollection(New InventoryItemEntityFactory())
			_alwaysFetchInventoryItemCollectionViaCustomerDeliveryNoteDetail = False
			_alreadyFetchedInventoryItemCollectionViaCustomerDeliveryNoteDetail = False
			_customer = Nothing
			' Default True for both single relations: a missing customer or warehouse yields an
			' empty new entity instead of Nothing.
			_customerReturnsNewIfNotFound = True
			_alwaysFetchCustomer = False
			_alreadyFetchedCustomer = False
			_warehouse = Nothing
			_warehouseReturnsNewIfNotFound = True
			_alwaysFetchWarehouse = False
			_alreadyFetchedWarehouse = False


			' Runs after all defaults are set, so the resets above do not overwrite injected
			' values.
			PerformDependencyInjection()
			OnInitClassMembersComplete()

		End Sub

		''' <summary> Creates a collection of Custom Property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Each field gets its own empty dictionary, keyed by the field's property name.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerDeliveryNoteId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrReference", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDeliverTo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocument", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocumentType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrWarehouseId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecTransactionDiscount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntMaxLineNoDetail", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnVoid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnProcessed", fieldHashtable)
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
		
		
		''' <summary>Removes the sync logic for member _customer</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCustomer(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Passes StrCustomerId as the FK field to reset when resetFKFields is True; the field
			' is set to Nothing afterwards in every case.
			Me.PerformDesetupSyncRelatedEntity( _
				Me._customer, New PropertyChangedEventHandler(AddressOf OnCustomerPropertyChanged), "Customer", CustomerDeliveryNoteEntityBase.Relations.CustomerEntityUsingStrCustomerId, _
				True, signalRelatedEntity, "CustomerDeliveryNote", resetFKFields, New Integer() { CInt(CustomerDeliveryNoteFieldIndex.StrCustomerId) } )		
			Me._customer = Nothing
		End Sub

		''' <summary>setups the sync logic for member _customer</summary>
		Private Sub SetupSyncCustomer(ByVal relatedEntity As IEntity)
			' Assigning the same instance again does nothing. Otherwise the old customer is
			' unlinked and signalled, and its FK field reset, before the new one is wired.
			If me._customer IsNot relatedEntity Then
			
				DesetupSyncCustomer(True, True)
				Me._customer = DirectCast(relatedEntity, CustomerEntity)
				' The handler here and in DesetupSyncCustomer is a new delegate each time. .NET
				' delegates compare equal when target and method match, so the teardown matches
				' the one added here.
				Me.PerformSetupSyncRelatedEntity( _
					Me._customer, New PropertyChangedEventHandler(AddressOf OnCustomerPropertyChanged), "Customer", CustomerDeliveryNoteEntityBase.Relations.CustomerEntityUsingStrCustomerId, _
					True, Me._alreadyFetchedCustomer, New String() { })
			End If
		End Sub

		''' <summary>event handler for receiving a notification from _customer when a property changed</summary>
		Private Sub OnCustomerPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			' No customer property change needs handling; the method exists to be registered with
			' the sync logic.
			Select Case e.PropertyName

				Case Else
					' do nothing.
			End Select
		End Sub
				
		''' <summary>Removes the sync logic for member _warehouse</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncWarehouse(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _
				Me._warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", CustomerDeliveryNoteEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, _
				True, signalRelatedEntity, "CustomerDeliveryNote", resetFKFields, New Integer() { CInt(CustomerDeliveryNoteFieldIndex.StrWarehouseId) } )		
			Me._warehouse = Nothing
		End Sub

		''' <summary>setups the sync logic for member _warehouse</summary>
		Private Sub SetupSyncWarehouse(ByVal relatedEntity As IEntity)
			' Same rules as SetupSyncCustomer, applied to the warehouse.
			If me._warehouse IsNot relatedEntity Then
			
				DesetupSyncWarehouse(True, True)
				Me._warehouse = DirectCast(relatedEntity, WarehouseEntity)
				Me.PerformSetupSyncRelatedEntity( _
					Me._warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", CustomerDeliveryNoteEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, _
					True, Me._alreadyFetchedWarehouse, New String() { })
			End If
		End Sub

		''' <summary>event handler for receiving a notification from _warehouse when a property changed</summary>
		Private Sub OnWarehousePropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			' No warehouse property change needs handling; the method exists to be registered with
			' the sync logic.
			Select Case e.PropertyName

				Case Else
					' do nothing.
			End Select
		End Sub
				

		''' <summary> Private Sub to fetch data and init the object with the fetched data.</summary>
		Private Overloads Function Fetch(ByVal strCustomerDeliveryNoteId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
				' The key reaches the DAO only through this field, so it is written before the
				' query, without going through SetValue.
				Me.Fields(CustomerDeliveryNoteFieldIndex.StrCustomerDeliveryNoteId).ForcedCurrentValueWrite(strCustomerDeliveryNoteId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is judged from the field state after the query, not from a return value.
				return (MyBase.Fields.State = EntityState.Fetched)
			Finally
				' Runs whether the fetch succeeds, finds nothing or throws.
				OnFetchComplete()
			End Try
		End Function

		''' <summary> Creates the DAO instance responsible for fetching and saving this entity.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateCustomerDeliveryNoteDAO()
		End Function

		''' <summary> Creates the entity factory instance which produces entity objects used with this dao.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New CustomerDeliveryNoteEntityFactory()
		End Function


		''' <summary>
		''' Builds a new relations object on every access.
		''' </summary>
		Public Shared ReadOnly Property Relations() As CustomerDeliveryNoteRelations
			Get
				Return New CustomerDeliveryNoteRelations()
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information to prefetch the related entities of type 'CustomerDeliveryNoteDetail' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerDeliveryNoteDetail() As IPrefetchPathElement
			Get
				' Index 0 is the single relation registered for this name in GetRelationsForField;
				' the string must match a Case label there.
				Return New PrefetchPathElement(New CustomerDeliveryNoteDetailCollection(), CType(CustomerDeliveryNoteEntityBase.GetRelationsForField("CustomerDeliveryNoteDetail")(0), IEntityRelation), CInt(EntityType.CustomerDeliveryNoteEntity), CInt(EntityType.CustomerDeliveryNoteDetailEntity), 0, Nothing, Nothing, Nothing, "CustomerDeliveryNoteDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information to prefetch the related entities of type 'InventoryItem' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathInventoryItemCollectionViaCustomerDeliveryNoteDetail() As IPrefetchPathElement
			Get
				Dim relation as IEntityRelation = CustomerDeliveryNoteEntityBase.Relations.CustomerDeliveryNoteDetailEntityUsingStrCustomerDeliveryNoteId
				' These aliases must equal the detail alias used in GetRelationsForField, since
				' the prefetch joins through that chain. Relations builds a new relations object
				' on each access.
				relation.SetAliases(String.Empty, "CustomerDeliveryNoteDetail_")

				' For an m:n prefetch the element carries the full two-hop relation chain in
				' addition to the first relation.
				Return new PrefetchPathElement(New InventoryItemCollection(), relation, CInt(EntityType.CustomerDeliveryNoteEntity), CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing, CustomerDeliveryNoteEntityBase.GetRelationsForField("InventoryItemCollectionViaCustomerDeliveryNoteDetail"), "InventoryItemCollectionViaCustomerDeliveryNoteDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information to prefetch the related entities of type 'Customer' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomer() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CustomerCollection(), CType(CustomerDeliveryNoteEntityBase.GetRelationsForField("Customer")(0), IEntityRelation), CInt(EntityType.CustomerDeliveryNoteEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, Nothing, "Customer", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information to prefetch the related entities of type 'Warehouse' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathWarehouse() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New WarehouseCollection(), CType(CustomerDeliveryNoteEntityBase.GetRelationsForField("Warehouse")(0), IEntityRelation), CInt(EntityType.CustomerDeliveryNoteEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, Nothing, "Warehouse", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		<System.Xml.Serialization.XmlIgnore, Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "CustomerDeliveryNoteEntity"
			End Get
		End Property

		<System.Xml.Serialization.XmlIgnore, Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomerDeliveryNoteEntityBase.CustomProperties
			End Get
		End Property

		<System.Xml.Serialization.XmlIgnore, Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return CustomerDeliveryNoteEntityBase.FieldsCustomProperties
			End Get
		End Property

		<System.Xml.Serialization.XmlIgnore, Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property

		<System.Xml.Serialization.XmlIgnore, Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				return False
			End Get
		End Property

		<System.Xml.Serialization.XmlIgnore, Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				return CInt(EntityType.CustomerDeliveryNoteEntity)
			End Get
		End Property

		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

#Region "Custom Properties"
		''' <summary> The CntId property of the Entity CustomerDeliveryNote<br/><br/></summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				Return CInt(GetValue(CustomerDeliveryNoteFieldIndex.CntId, True))
			End Get
		End Property


		''' <summary> The StrCustomerDeliveryNoteId property of the Entity CustomerDeliveryNote<br/><br/></summary>
		Public Overridable Property StrCustomerDeliveryNoteId() As String
			Get
				Return CStr(GetValue(CustomerDeliveryNoteFieldIndex.StrCustomerDeliveryNoteId, True))
			End Get
			Set(ByVal value As String)
				SetValue(CustomerDeliveryNoteFieldIndex.StrCustomerDeliveryNoteId, value, True)
			End Set
		End Property


		''' <summary> The DtmDate property of the Entity CustomerDeliveryNote<br/><br/></summary>
		Public Overridable Property DtmDate() As Date
			Get
				Return CDate(GetValue(CustomerDeliveryNoteFieldIndex.DtmDate, True))
			End Get
			Set(ByVal value As Date)
				SetValue(CustomerDeliveryNoteFieldIndex.DtmDate, value, True)
			End Set
		End Property


		''' <summary> The StrReference property of the Entity CustomerDeliveryNote<br/><br/></summary>
		Public Overridable Property StrReference() As String
			Get
				Return CStr(GetValue(CustomerDeliveryNoteFieldIndex.StrReference, True))
			End Get
			Set(ByVal value As String)
				SetValue(CustomerDeliveryNoteFieldIndex.StrReference, value, True)
			End Set
		End Property


		''' <summary> The StrCustomerId property of the Entity CustomerDeliveryNote<br/><br/></summary>
		Public Overridable Property StrCustomerId() As String
			Get
				Return CStr(GetValue(CustomerDeliveryNoteFieldIndex.StrCustomerId, True))
			End Get
			Set(ByVal value As String)
				SetValue(CustomerDeliveryNoteFieldIndex.StrCustomerId, value, True)
			End Set
		End Property


		''' <summary> The StrDeliverTo property of the Entity CustomerDeliveryNote<br/><br/></summary>
		Public Overridable Property StrDeliverTo() As String
			Get
				Return CStr(GetValue(CustomerDeliveryNoteFieldIndex.StrDeliverTo, True))
			End Get
			Set(ByVal value As String)
				SetValue(CustomerDeliveryNoteFieldIndex.StrDeliverTo, value, True)
			End Set
		End Property


		''' <summary> The StrOriginalDocument property of the Entity CustomerDeliveryNote<br/><br/></summary>
		Public Overridable Property StrOriginalDocument() As String
			Get
				Return CStr(GetValue(CustomerDeliveryNoteFieldIndex.StrOriginalDocument, True))
			End Get
			Set(ByVal value As String)
				SetValue(CustomerDeliveryNoteFieldIndex.StrOriginalDocument, value, True)
			End Set
		End Property


		''' <summary> The StrOriginalDocumentType property of the Entity CustomerDeliveryNote<br/><br/></summary>
		Public Overridable Property StrOriginalDocumentType() As String
			Get
				Return CStr(GetValue(CustomerDeliveryNoteFieldIndex.StrOriginalDocumentType, True))
			End Get
			Set(ByVal value As String)
				SetValue(CustomerDeliveryNoteFieldIndex.StrOriginalDocumentType, value, True)
			End Set
		End Property


		''' <summary> The StrWarehouseId property of the Entity CustomerDeliveryNote<br/><br/></summary>
		Public Overridable Property StrWarehouseId() As String
			Get
				Return CStr(GetValue(CustomerDeliveryNoteFieldIndex.StrWarehouseId, True))
			End Get
			Set(ByVal value As String)
				SetValue(CustomerDeliveryNoteFieldIndex.StrWarehouseId, value, True)
			End Set
		End Property


		''' <summary> The StrRemarks property of the Entity CustomerDeliveryNote<br/><br/></summary>
		Public Overridable Property StrRemarks() As String
			Get
				Return CStr(GetValue(CustomerDeliveryNoteFieldIndex.StrRemarks, True))
			End Get
			Set(ByVal value As String)
				SetValue(CustomerDeliveryNoteFieldIndex.StrRemarks, value, True)
			End Set
		End Property


		''' <summary> The DecTransactionDiscount property of the Entity CustomerDeliveryNote<br/><br/></summary>
		Public Overridable Property DecTransactionDiscount() As Double
			Get
				Return CDbl(GetValue(CustomerDeliveryNoteFieldIndex.DecTransactionDiscount, True))
			End Get
			Set(ByVal value As Double)
				SetValue(CustomerDeliveryNoteFieldIndex.DecTransactionDiscount, value, True)
			End Set
		End Property


		''' <summary> The IntMaxLineNoDetail property of the Entity CustomerDeliveryNote<br/><br/></summary>
		Public Overridable Property IntMaxLineNoDetail() As Integer
			Get
				Return CInt(GetValue(CustomerDeliveryNoteFieldIndex.IntMaxLineNoDetail, True))
			End Get
			Set(ByVal value As Integer)
				SetValue(CustomerDeliveryNoteFieldIndex.IntMaxLineNoDetail, value, True)
			End Set
		End Property


		''' <summary> The BlnVoid property of the Entity CustomerDeliveryNote<br/><br/></summary>
		Public Overridable Property BlnVoid() As Boolean
			Get
				Return CBool(GetValue(CustomerDeliveryNoteFieldIndex.BlnVoid, True))
			End Get
			Set(ByVal value As Boolean)
				SetValue(CustomerDeliveryNoteFieldIndex.BlnVoid, value, True)
			End Set
		End Property


		''' <summary> The BlnProcessed property of the Entity CustomerDeliveryNote<br/><br/></summary>
		Public Overridable Property BlnProcessed() As Boolean
			Get
				Return CBool(GetValue(CustomerDeliveryNoteFieldIndex.BlnProcessed, True))
			End Get
			Set(ByVal value As Boolean)
				SetValue(CustomerDeliveryNoteFieldIndex.BlnProcessed, value, True)
			End Set
		End Property


		''' <summary> The SintRecVer property of the Entity CustomerDeliveryNote<br/><br/></summary>
		Public Overridable Property SintRecVer() As Short
			Get
				Return CShort(GetValue(CustomerDeliveryNoteFieldIndex.SintRecVer, True))
			End Get
			Set(ByVal value As Short)
				SetValue(CustomerDeliveryNoteFieldIndex.SintRecVer, value, True)
			End Set
		End Property


		''' <summary> The DtmDateEntered property of the Entity CustomerDeliveryNote<br/><br/></summary>
		Public Overridable Property DtmDateEntered() As Date
			Get
				Return CDate(GetValue(CustomerDeliveryNoteFieldIndex.DtmDateEntered, True))
			End Get
			Set(ByVal value As Date)
				SetValue(CustomerDeliveryNoteFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property


		''' <summary> The StrUserName property of the Entity CustomerDeliveryNote<br/><br/></summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CStr(GetValue(CustomerDeliveryNoteFieldIndex.StrUserName, True))
			End Get
			Set(ByVal value As String)
				SetValue(CustomerDeliveryNoteFieldIndex.StrUserName, value, True)
			End Set
		End Property


		''' <summary> The StrTerminalName property of the Entity CustomerDeliveryNote<br/><br/></summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CStr(GetValue(CustomerDeliveryNoteFieldIndex.StrTerminalName, True))
			End Get
			Set(ByVal value As String)
				SetValue(CustomerDeliveryNoteFieldIndex.StrTerminalName, value, True)
			End Set
		End Property


		''' <summary> The StrVer property of the Entity CustomerDeliveryNote<br/><br/></summary>
		Public Overridable Property StrVer() As String
			Get
				Return CStr(GetValue(CustomerDeliveryNoteFieldIndex.StrVer, True))
			End Get
			Set(ByVal value As String)
				SetValue(CustomerDeliveryNoteFieldIndex.StrVer, value, True)
			End Set
		End Property


		''' <summary> Retrieves all related entities of type 'CustomerDeliveryNoteDetailEntity' using a relation of type '1:n'. </summary>
		''' <returns>A collection of fetched entities of type 'CustomerDeliveryNoteDetailEntity' </returns>
		Public Overridable ReadOnly Property CustomerDeliveryNoteDetail() As CustomerDeliveryNoteDetailCollection
			Get
				Return GetMultiCustomerDeliveryNoteDetail(False)
			End Get
		End Property
		''' <summary>Gets or sets a value indicating whether the collection to which this IEntity points to is to be always fetched. If not set and the collection is empty, a refetch is issued on every call. Should not be used by users.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerDeliveryNoteDetail() As Boolean
			Get
				return _alwaysFetchCustomerDeliveryNoteDetail
			End Get
			Set(Byval value As Boolean)
				_alwaysFetchCustomerDeliveryNoteDetail = value
			End Set
		End Property
	
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerDeliveryNoteDetail() As Boolean
			Get
				return _alreadyFetchedCustomerDeliveryNoteDetail
			End Get
			Set(Byval value As Boolean)
				' Dropping the flag from True to False empties the collection, so the next read
				' reloads from the database instead of adding to stale rows.
				If _alreadyFetchedCustomerDeliveryNoteDetail AndAlso Not value AndAlso Not (_customerDeliveryNoteDetail Is Nothing) Then
					_customerDeliveryNoteDetail.Clear()
				End If
				_alreadyFetchedCustomerDeliveryNoteDetail = value
			End Set
		End Property


		''' <summary> Retrieves all related entities of type 'InventoryItemEntity' using a relation of type 'm:n'. </summary>
		''' <returns>A collection of fetched entities of type 'InventoryItemEntity' </returns>
		Public Overridable ReadOnly Property InventoryItemCollectionViaCustomerDeliveryNoteDetail() As InventoryItemCollection
			Get
				Return GetMultiInventoryItemCollectionViaCustomerDeliveryNoteDetail(False)
			End Get
		End Property
		''' <summary>Gets or sets a value indicating whether the collection to which this IEntity points to is to be always fetched. If not set and the collection is empty, a refetch is issued on every call. Should not be used by users.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchInventoryItemCollectionViaCustomerDeliveryNoteDetail() As Boolean
			Get
				return _alwaysFetchInventoryItemCollectionViaCustomerDeliveryNoteDetail
			End Get
			Set(Byval value As Boolean)
				_alwaysFetchInventoryItemCollectionViaCustomerDeliveryNoteDetail = value
			End Set
		End Property
	
		<Browsable(False)> _
		Public Property AlreadyFetchedInventoryItemCollectionViaCustomerDeliveryNoteDetail() As Boolean
			Get
				return _alreadyFetchedInventoryItemCollectionViaCustomerDeliveryNoteDetail
			End Get
			Set(Byval value As Boolean)
				' As with the details, resetting the flag clears the cached items.
				If _alreadyFetchedInventoryItemCollectionViaCustomerDeliveryNoteDetail AndAlso Not value AndAlso Not (_inventoryItemCollectionViaCustomerDeliveryNoteDetail Is Nothing) Then
					_inventoryItemCollectionViaCustomerDeliveryNoteDetail.Clear()
				End If
				_alreadyFetchedInventoryItemCollectionViaCustomerDeliveryNoteDetail = value
			End Set
		End Property


		''' <summary> Retrieves the related entity of type 'CustomerEntity', using a relation of type 'n:1' and returns it.</summary>
		''' <returns>CustomerEntity</returns>
		<Browsable(False)> _
		Public Overridable Property Customer() As CustomerEntity
			Get
				Return GetSingleCustomer(False)
			End Get
			Set(Byval value As CustomerEntity)
				' During deserialization the link is wired locally through SetupSyncCustomer,
				' without calling into the customer object.
				If Me.IsDeserializing Then
					SetupSyncCustomer(value)
				Else
					' Assigning Nothing asks the current customer to unlink this note; with no
					' current customer nothing happens.
					If value Is Nothing Then
						If Not Me._customer Is Nothing Then
							Me._customer.UnsetRelatedEntity(Me, "CustomerDeliveryNote")
						End If
					Else
						' Reassigning the same instance does nothing, which avoids tearing down
						' and rebuilding the same link.
						If Not Me._customer Is value Then
							value.SetRelatedEntity(Me, "CustomerDeliveryNote")
						End If
					End If
				End If
			End Set
		End Property
		''' <summary>Gets or sets a value indicating whether the entity object pointed to by the 1:1 or m:1 related property is to be always fetched. If not set and the entity object is Nothing or not points to a valid entity object, a refetch is issued. Should not be used by users.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomer() As Boolean
			Get
				return _alwaysFetchCustomer
			End Get
			Set(Byval value As Boolean)
				_alwaysFetchCustomer = value
			End Set
		End Property
	
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomer() As Boolean
			Get
				return _alreadyFetchedCustomer
			End Get
			Set(value As Boolean)
				' Resetting the flag drops the cached customer reference, so the next Customer
				' read queries again. Only the field is cleared; no sync teardown runs here.
				If _alreadyFetchedCustomer AndAlso Not value Then
					Me._customer = Nothing
				End If
				_alreadyFetchedCustomer = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property CustomerReturnsNewIfNotFound() As Boolean
			Get
				return _customerReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_customerReturnsNewIfNotFound = value
			End Set
		End Property


		''' <summary> Retrieves the related entity of type 'WarehouseEntity', using a relation of type 'n:1' and returns it.</summary>
		''' <returns>WarehouseEntity</returns>
		<Browsable(False)> _
		Public Overridable Property Warehouse() As WarehouseEntity
			Get
				Return GetSingleWarehouse(False)
			End Get
			Set(Byval value As WarehouseEntity)
				' During deserialization the warehouse link is wired locally, without calling into
				' the warehouse object.
				If Me.IsDeserializing Then
					SetupSyncWarehouse(value)
				Else
					' Nothing unlinks through the current warehouse; reassigning the same instance
					' is a no-op below.
					If value Is Nothing Then
						If Not Me._warehouse Is Nothing Then
							Me._warehouse.UnsetRelatedEntity(Me, "CustomerDeliveryNote")
						End If
					Else
						If Not Me._warehouse Is value Then
							value.SetRelatedEntity(Me, "CustomerDeliveryNote")
						End If
					End If
				End If
			End Set
		End Property
		''' <summary>Gets or sets a value indicating whether the entity object pointed to by the 1:1 or m:1 related property is to be always fetched. If not set and the entity object is Nothing or not points to a valid entity object, a refetch is issued. Should not be used by users.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchWarehouse() As Boolean
			Get
				return _alwaysFetchWarehouse
			End Get
			Set(Byval value As Boolean)
				_alwaysFetchWarehouse = value
			End Set
		End Property
	
		<Browsable(False)> _
		Public Property AlreadyFetchedWarehouse() As Boolean
			Get
				return _alreadyFetchedWarehouse
			End Get
			Set(value As Boolean)
				' Resetting the flag drops the cached warehouse reference, so the next read
				' queries again.
				If _alreadyFetchedWarehouse AndAlso Not value Then
					Me._warehouse = Nothing
				End If
				_alreadyFetchedWarehouse = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property WarehouseReturnsNewIfNotFound() As Boolean
			Get
				return _warehouseReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_warehouseReturnsNewIfNotFound = value
			End Set
		End Property


#End Region

#Region "Custom Methods"

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strCustomerDeliveryNoteId As String) As Boolean
			' All FetchUsingPK overloads end in Fetch, with unset arguments passed as Nothing.
			Return FetchUsingPK (strCustomerDeliveryNoteId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="prefetchPathToUse">The prefetch path to use for fetching the entity.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strCustomerDeliveryNoteId As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK (strCustomerDeliveryNoteId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="prefetchPathToUse">The prefetch path to use for fetching the entity.</param>
		''' <param name="contextToUse">The context to use for fetching the entity.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strCustomerDeliveryNoteId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strCustomerDeliveryNoteId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="prefetchPathToUse">The prefetch path to use for fetching the entity.</param>
		''' <param name="contextToUse">The context to use for fetching the entity.</param>
		''' <param name="excludedIncludedFields">The list of fields to exclude or include from fetching, depending on the setting in the ExcludeIncludeFieldsList instance</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strCustomerDeliveryNoteId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strCustomerDeliveryNoteId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function


		''' <summary>Refetches this entity from the persistent storage</summary>
		''' <returns>True if refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Refetches with the key currently held in memory, so a changed
			' StrCustomerDeliveryNoteId loads a different row.
			Return Fetch(Me.StrCustomerDeliveryNoteId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Reads IsNull from the field object; the current-value check below goes through the base
		''' class instead.
		''' </summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As CustomerDeliveryNoteFieldIndex) As Boolean
			Return Me.Fields(fieldIndex).IsNull
		End Function

		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As CustomerDeliveryNoteFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

		''' <summary> Creates a collection of relations that are used to navigate from this entity to other entity directly related to this entity or entities depending on this entity.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New CustomerDeliveryNoteRelations().GetAllRelations()
		End Function

		''' <summary> Retrieves all related entities of type 'CustomerDeliveryNoteDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entities and will refetch them from the database.</param>
		Public Function GetMultiCustomerDeliveryNoteDetail(ByVal forceFetch As Boolean) As CustomerDeliveryNoteDetailCollection
			' With the collection's own factory and no filter, all details of this note are
			' loaded.
			Return GetMultiCustomerDeliveryNoteDetail(forceFetch, Me._customerDeliveryNoteDetail.EntityFactoryToUse, Nothing)
		End Function
		
		''' <summary> Performs the fetch of related 1:n entities, related to this entity. Will add the related entities retrieved, to the instance passed.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch it from the database.</param>
		''' <param name="entityFactoryToUse">The entityFactoryToUse to use during fetch</param>
		Public Function GetMultiCustomerDeliveryNoteDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerDeliveryNoteDetailCollection
			Return GetMultiCustomerDeliveryNoteDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary> Performs the fetch of related 1:n entities, related to this entity. Will add the related entities retrieved, to the instance passed.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch it from the database.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		Public Function GetMultiCustomerDeliveryNoteDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerDeliveryNoteDetailCollection
			Return GetMultiCustomerDeliveryNoteDetail(forceFetch, Me._customerDeliveryNoteDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Performs the fetch of related 1:n entities, related to this entity. Will add the related entities retrieved, to the instance passed.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch it from the database.</param>
		''' <param name="entityFactoryToUse">The entityFactoryToUse to use during fetch</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		Public Overridable Function GetMultiCustomerDeliveryNoteDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerDeliveryNoteDetailCollection
			' only execute query if not already done.
			If ((Not Me._alreadyFetchedCustomerDeliveryNoteDetail) Or forceFetch Or _alwaysFetchCustomerDeliveryNoteDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted in the note's transaction at most once; the check
				' avoids adding it twice.
				If Me.ParticipatesInTransaction AndAlso Not Me._customerDeliveryNoteDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._customerDeliveryNoteDetail)
				End If
				' Without forceFetch the existing contents are not cleared before the query, so
				' unsaved additions stay and fetched rows are added alongside them. With
				' forceFetch the collection is cleared first.
				Me._customerDeliveryNoteDetail.SuppressClearInGetMulti=Not forceFetch
				' A Nothing factory keeps the collection's current factory.
				If (Not entityFactoryToUse Is Nothing) Then
					Me._customerDeliveryNoteDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Selects the details whose foreign key points at this note; Filter, when given,
				' narrows that set further.
				Me._customerDeliveryNoteDetail.GetMultiManyToOne(Me, Nothing, Filter)
				' Reset so that a later GetMulti called directly on the collection clears it as
				' usual.
				Me._customerDeliveryNoteDetail.SuppressClearInGetMulti=False
				' Set after any completed query, including one that returned no rows, so an empty
				' detail list is not queried again unless forced or always-fetch is on.
				Me._alreadyFetchedCustomerDeliveryNoteDetail = True
			End If
			Return Me._customerDeliveryNoteDetail
		End Function

		''' <summary> Sets a collection parameter instance on the 1:n referenced entity collection objects which are in this entity. These can't be changed after they're set until they're reset to Nothing.</summary>
		Public Overridable Sub SetCollectionParametersCustomerDeliveryNoteDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' These settings apply to the next detail fetch; they do not reorder or trim what is
			' already loaded.
			Me._customerDeliveryNoteDetail.SortClauses=(sortClauses)
			Me._customerDeliveryNoteDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the collection referenced by this entity (<see cref="InventoryItemCollectionViaCustomerDeliveryNoteDetail"/>) using an m:n relation.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded collection and will refetch it from the database.</param>
		Public Function GetMultiInventoryItemCollectionViaCustomerDeliveryNoteDetail(ByVal forceFetch As Boolean) As InventoryItemCollection
			' Passes the collection's own factory, so the factory stays unchanged.
			Return GetMultiInventoryItemCollectionViaCustomerDeliveryNoteDetail(forceFetch, _inventoryItemCollectionViaCustomerDeliveryNoteDetail.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the collection referenced by this entity (<see cref="InventoryItemCollectionViaCustomerDeliveryNoteDetail"/>) using an m:n relation. When multiple m:n relations are present, use this one.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded collection and will refetch it from the database.</param>
		''' <param name="entityFactoryToUse">The EntityFactoryToUse to use during the fetch.</param>
		Public Overridable Function GetMultiInventoryItemCollectionViaCustomerDeliveryNoteDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As InventoryItemCollection
			If ((Not Me._alreadyFetchedInventoryItemCollectionViaCustomerDeliveryNoteDetail) Or forceFetch Or Me._alwaysFetchInventoryItemCollectionViaCustomerDeliveryNoteDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._inventoryItemCollectionViaCustomerDeliveryNoteDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._inventoryItemCollectionViaCustomerDeliveryNoteDetail)
				End If
				Dim filter As IPredicateExpression = new PredicateExpression()
				' The predicate names the note alias used in GetRelationsForField, so it applies
				' to the joined note table. It matches on this note's current key value.
				filter.Add(New FieldCompareValuePredicate(CustomerDeliveryNoteFields.StrCustomerDeliveryNoteId, ComparisonOperator.Equal, Me.StrCustomerDeliveryNoteId, "CustomerDeliveryNoteEntity__"))
				' Same rule as for the details: contents are cleared before the query only when
				' forceFetch is True.
				Me._inventoryItemCollectionViaCustomerDeliveryNoteDetail.SuppressClearInGetMulti=Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					Me._inventoryItemCollectionViaCustomerDeliveryNoteDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relation chain supplies the joins from inventory item back through the
				' details to this note.
				Me._inventoryItemCollectionViaCustomerDeliveryNoteDetail.GetMulti(filter, GetRelationsForField("InventoryItemCollectionViaCustomerDeliveryNoteDetail"))
				Me._inventoryItemCollectionViaCustomerDeliveryNoteDetail.SuppressClearInGetMulti=False
				' The flag is set even when no item matched.
				Me._alreadyFetchedInventoryItemCollectionViaCustomerDeliveryNoteDetail = True
			End If
			return Me._inventoryItemCollectionViaCustomerDeliveryNoteDetail
		End Function

		''' <summary> Sets a collection parameter instance on the m:n referenced entity collection objects which are in this entity. These can't be changed after they're set until they're reset to Nothing.</summary>
		Public Overridable Sub SetCollectionParametersInventoryItemCollectionViaCustomerDeliveryNoteDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' These settings apply to the next inventory item fetch only.
			Me._inventoryItemCollectionViaCustomerDeliveryNoteDetail.SortClauses=(sortClauses)
			Me._inventoryItemCollectionViaCustomerDeliveryNoteDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

#End Region

		''' <summary>
		''' Member names class specialized for this Entity class. Use instances of this class to specify members in a Property or Field. 
		''' </summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name Customer.</summary>
			Public Shared ReadOnly Customer As String = "Customer"
			''' <summary>Member name Warehouse.</summary>
			Public Shared ReadOnly Warehouse As String = "Warehouse"
			''' <summary>Member name CustomerDeliveryNoteDetail.</summary>
			Public Shared ReadOnly CustomerDeliveryNoteDetail As String = "CustomerDeliveryNoteDetail"
			''' <summary>Member name InventoryItemCollectionViaCustomerDeliveryNoteDetail.</summary>
			Public Shared ReadOnly InventoryItemCollectionViaCustomerDeliveryNoteDetail As String = "InventoryItemCollectionViaCustomerDeliveryNoteDetail"
			''' <summary>private as this is a static class</summary>
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
