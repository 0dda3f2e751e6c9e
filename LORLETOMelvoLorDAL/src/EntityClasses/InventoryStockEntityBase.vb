Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml
Imports System.Xml.Serialization

Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses


Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity 'InventoryStock'.<br/><br/>
	''' 
	''' </summary>
	<Serializable()> _
	Public MustInherit Class InventoryStockEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
        Private WithEvents _inventoryItem As InventoryItemEntity
        Private _alwaysFetchInventoryItem, _alreadyFetchedInventoryItem, _inventoryItemReturnsNewIfNotFound As Boolean
        Private WithEvents _warehouse As WarehouseEntity
        Private _alwaysFetchWarehouse, _alreadyFetchedWarehouse, _warehouseReturnsNewIfNotFound As Boolean
        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region



		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class, or a derived class, is constructed. </summary>
		Shared Sub New()
			' The shared constructor fills the dictionaries before any instance exists, so
			' CustomProperties and FieldsCustomProperties are never Nothing.
			SetupCustomPropertyHashtables()
		End Sub 'New


		''' <summary> CTor</summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub	 'New


		''' <summary> CTor</summary>
		Public Sub New(ByVal strWarehouseId As System.String, ByVal strProductId As System.String)
			Me.InitClassFetch(strWarehouseId, strProductId, Nothing, Nothing)
		End Sub	 'New

		''' <summary> CTor</summary>
		Public Sub New(ByVal strWarehouseId As System.String, ByVal strProductId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strWarehouseId, strProductId, Nothing, prefetchPathToUse)
		End Sub	 'New

		''' <summary> CTor</summary>
		Public Sub New(ByVal strWarehouseId As System.String, ByVal strProductId As System.String, ByVal validator as IValidator)
			Me.InitClassFetch(strWarehouseId, strProductId, validator, Nothing)
		End Sub	 'New

		''' <summary>Protected Constructor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			
			' __LLBLGENPRO_USER_CODE_REGION_END
			_inventoryItem = CType(info.GetValue("_inventoryItem", GetType(InventoryItemEntity)), InventoryItemEntity)
			If Not _inventoryItem Is Nothing Then
				' Re-attaches this entity's AfterSave handler to the restored related entity.
				AddHandler _inventoryItem.AfterSave, AddressOf OnEntityAfterSave
			End If
			_inventoryItemReturnsNewIfNotFound = info.GetBoolean("_inventoryItemReturnsNewIfNotFound")
			_alwaysFetchInventoryItem = info.GetBoolean("_alwaysFetchInventoryItem")
			_alreadyFetchedInventoryItem = info.GetBoolean("_alreadyFetchedInventoryItem")
					
			_warehouse = CType(info.GetValue("_warehouse", GetType(WarehouseEntity)), WarehouseEntity)
			If Not _warehouse Is Nothing Then
				AddHandler _warehouse.AfterSave, AddressOf OnEntityAfterSave
			End If
			_warehouseReturnsNewIfNotFound = info.GetBoolean("_warehouseReturnsNewIfNotFound")
			_alwaysFetchWarehouse = info.GetBoolean("_alwaysFetchWarehouse")
			_alreadyFetchedWarehouse = info.GetBoolean("_alreadyFetchedWarehouse")

			' This runs last, after every related entity and flag has been restored.
			FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub


		''' <summary>Performs the desync setup when a FK field has been changed. The related entity is unset, removed from an entity collection
		''' if applicable, the entity is marked dirty, and if the related entity is directly coupled, the directly coupled entity field is reset.</summary>
		''' <param name="fieldIndex">The field which was changed</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Index 1 is StrWarehouseId and index 2 is StrProductId, matching Fetch. Changing a
			' key detaches the linked entity and tells it to drop this one. The key field is not
			' reset, so the new value just set stays. Clearing the fetched flag makes the next
			' read load the entity for the new key.
			Select Case fieldIndex
				Case 1
					DesetupSyncWarehouse(True, False)
					_alreadyFetchedWarehouse = False
				Case 2
					DesetupSyncInventoryItem(True, False)
					_alreadyFetchedInventoryItem = False
				Case Else
					' Other fields fall through to the base handling.
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets an instance of the InheritanceInfoProvider singleton, and returns that to the caller.</summary>
		''' <returns>Instance of the InheritanceInfoProvider singleton.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Sets the fetched flags of the related entities after the entity has been read from XML.</summary>
		Protected Overrides Sub PostReadXmlFixups()
            ' After an XML read, a related entity that is present counts as fetched, so the getter
            ' will not replace it with a lazy load.
            _alreadyFetchedInventoryItem = Not (Me._inventoryItem Is Nothing)
            _alreadyFetchedWarehouse = Not (Me._warehouse Is Nothing)
		End Sub

		
		''' <summary>Returns a new RelationCollection object with all relations for the field with the name specified</summary>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Returns a new RelationCollection object with all relations for the field with the name specified</summary>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			' An unknown name returns an empty collection. The prefetch path properties take
			' element (0), so "InventoryItem" and "Warehouse" must each keep exactly one relation.
			Select Case fieldName
				Case "InventoryItem"
					toReturn.Add(Relations.InventoryItemEntityUsingStrProductId)
				Case "Warehouse"
					toReturn.Add(Relations.WarehouseEntityUsingStrWarehouseId)

				Case Else
					' __LLBLGENPRO_USER_CODE_REGION_START GetRelationsForField
					' __LLBLGENPRO_USER_CODE_REGION_END
			End Select
			Return toReturn
		End Function

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "InventoryItem"
					' The flag is set before the assignment so the prefetched entity is synced as
					' already fetched and later reads do not load it again.
					_alreadyFetchedInventoryItem = True
					Me.InventoryItem = DirectCast(entity, InventoryItemEntity)
				Case "Warehouse"
					_alreadyFetchedWarehouse = True
					Me.Warehouse = DirectCast(entity, WarehouseEntity)

				Case Else
					' __LLBLGENPRO_USER_CODE_REGION_START SetRelatedEntityProperty
					' __LLBLGENPRO_USER_CODE_REGION_END
			End Select
		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection. This overload is used when
		''' moving changes from transaction-entity to actual entity, the related entity in the transaction entity can be of a different actual type, so the parameter relatedEntity has to be of type IEntity so it can
		''' be any of the possible related entities and fieldName is passed in to identify what field we have to consider here.</summary>
		''' <remarks>Used by transaction logic to move changes from an entity in a transaction to an entity outside the transaction, which has to be of the actual type as well.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "InventoryItem"
					SetupSyncInventoryItem(relatedEntity)
				Case "Warehouse"
					SetupSyncWarehouse(relatedEntity)

				Case Else
					' __LLBLGENPRO_USER_CODE_REGION_START SetRelatedEntity
					' __LLBLGENPRO_USER_CODE_REGION_END
			End Select
		End Sub

		''' <summary> Unsets the related entity property/collection which matches the entity specified. Will also set fields on this entity to null if the
		''' fieldname specified points to a field and not to a property.</summary>
		''' <remarks>Used by transaction logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "InventoryItem"
					' The related entity is not signalled back, and the key field pointing at it
					' is reset.
					DesetupSyncInventoryItem(False, True)
				Case "Warehouse"
					DesetupSyncWarehouse(False, True)

				Case Else
					' __LLBLGENPRO_USER_CODE_REGION_START UnsetRelatedEntity
					' __LLBLGENPRO_USER_CODE_REGION_END
			End Select
		End Sub

		''' <summary>Gets all related data objects of this entity.</summary>
		''' <remarks>Not recursive, so only entities directly related to this entity are included.</remarks>
		''' <returns>A Dictionary(Of String, object) with following name-key / value: objects implementing IEntity or ICollection, which represents the related entities/collections and the 
		''' key corresponds with the name of the referring property in this object.</returns>
		''' <example>The Dictionary which is returned contains the following objects:
		''' - InventoryItem (EntityClasses.InventoryItemEntity)
		''' - Warehouse (EntityClasses.WarehouseEntity)
		''' </example>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
            ' Both keys are always added, even when the related entity is Nothing.
            toReturn.Add("InventoryItem", _inventoryItem)
            toReturn.Add("Warehouse", _warehouse)
			Return toReturn
		End Function
		
		''' <summary>Serializes this entity into the SerializationInfo specified</summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            Dim entityToSerialize As IEntity = Nothing
            Dim collectionToSerialize As IEntityCollection = Nothing
            entityToSerialize = Nothing
            entityToSerialize = Nothing
            ' When this entity is marked for deletion, its related entities are written as
            ' Nothing. Their flags are still written, so the keys read back by the deserialization
            ' constructor are always present.
            If Not MarkedForDeletion Then
                entityToSerialize = _inventoryItem
            End If
            info.AddValue("_inventoryItem", entityToSerialize)
            info.AddValue("_inventoryItemReturnsNewIfNotFound", _inventoryItemReturnsNewIfNotFound)
            info.AddValue("_alwaysFetchInventoryItem", _alwaysFetchInventoryItem)
            info.AddValue("_alreadyFetchedInventoryItem", _alreadyFetchedInventoryItem)
            entityToSerialize = Nothing
            If Not MarkedForDeletion Then
                entityToSerialize = _warehouse
            End If
            info.AddValue("_warehouse", entityToSerialize)
            info.AddValue("_warehouseReturnsNewIfNotFound", _warehouseReturnsNewIfNotFound)
            info.AddValue("_alwaysFetchWarehouse", _alwaysFetchWarehouse)
            info.AddValue("_alreadyFetchedWarehouse", _alreadyFetchedWarehouse)

		
			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
			' __LLBLGENPRO_USER_CODE_REGION_END
			MyBase.GetObjectData(info, context)		

		End Sub

		''' <summary>Gets all related entity objects of type EntityCollection(of T) where T implements IEntity which are related to this entity, but are contained in entity fields of this entity.</summary>
		''' <remarks>Not recursive, so only entity collections which are directly referred by this entity are returned.</remarks>
		''' <returns>List of all related IEntityCollection objects which are referred to by this Entity object.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Stays empty, since no related entity is held here that refers back through this
			' entity's fields.
			Dim toReturn As New List(Of IEntity)()


			Return toReturn
		End Function

		''' <summary>Gets all related entity objects of type EntityCollection(of T) where T implements IEntity which are referring to this entity, which have fields of this entity.</summary>
		''' <remarks>Not recursive, so only entities which directly refer to this entity are returned.</remarks>
		''' <returns>List of all related IEntity objects which points to this Entity object.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
            ' Both links are included when set, because this entity's StrProductId and
            ' StrWarehouseId point at them.
            If Not _inventoryItem Is Nothing Then
                toReturn.Add(_inventoryItem)
            End If
            If Not _warehouse Is Nothing Then
                toReturn.Add(_warehouse)
            End If

			Return toReturn
		End Function

		''' <summary>Gets all related entity objects of type EntityCollection(of T) where T implements IEntity which are referred to by this entity.</summary>
		''' <remarks>Not recursive, so only collections which are directly referred by this entity are returned.</remarks>
		''' <returns>List of IEntityCollection objects which are referred to by this Entity object.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()

		
			' __LLBLGENPRO_USER_CODE_REGION_START GetMemberEntityCollections
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function


		''' <summary>Fetches the entity using the primary key specified.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(ByVal strWarehouseId As System.String, ByVal strProductId As System.String) As Boolean
			Return FetchUsingPK(strWarehouseId, strProductId, Nothing, Nothing, Nothing)
		End Function
		
		''' <summary>Fetches the entity using the primary key specified.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(ByVal strWarehouseId As System.String, ByVal strProductId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strWarehouseId, strProductId, prefetchPathToUse, Nothing, Nothing)
		End Function
		
		''' <summary>Fetches the entity using the primary key specified.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(ByVal strWarehouseId As System.String, ByVal strProductId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strWarehouseId, strProductId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the entity using the primary key specified.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(ByVal strWarehouseId As System.String, ByVal strProductId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strWarehouseId, strProductId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches this entity from the persistent storage</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' The current key values are used, so after a key change this loads the row for the
			' new keys, not the row originally read.
			Return Fetch(Me.StrWarehouseId, Me.StrProductId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Tests if a field is null  (or NULL in the database) </summary>
		''' <param name="fieldIndex">Index of the field which is to be tested on NULL</param>
		''' <returns>True if the field currently points to a null value or if it's a NULL value in the persistent storage, false otherwise.</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As InventoryStockFieldIndex) As Boolean
			' This reflects the field's value as read from storage, not a value assigned since
			' then.
			Return CType(Fields(fieldIndex), IEntityFieldCore).IsNull
		End Function

		''' <summary>Tests if a field currently contains a null value. If the field is null, it can still contain a non-null value, which is a different
		''' situation then checking if the new field is NULL in the database (<seealso cref="TestOriginalFieldValueForNull"/>. </summary>
		''' <param name="fieldIndex">Index of the field which is to be tested on NULL</param>
		''' <returns>True if the field currently points to a null value, false otherwise.</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As InventoryStockFieldIndex) As Boolean
			' This checks the value currently held, which may differ from the stored one.
			Return MyBase.CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

		''' <summary>Gets all relations of the InventoryStock entity.</summary>
		''' <returns>A list with all relations of this entity.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New RelationClasses.InventoryStockRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves the related entity of type 'InventoryItemEntity', using a relation of type '1:1'</summary>
		''' <returns>A fetched entity of type 'InventoryItemEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleInventoryItem() As InventoryItemEntity
			Return GetSingleInventoryItem(False)
		End Function

		''' <summary>Retrieves the related entity of type 'InventoryItemEntity', using a relation of type '1:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'InventoryItemEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleInventoryItem(ByVal forceFetch As Boolean) As InventoryItemEntity
			' A load runs only when the link is not yet fetched, a refetch is forced, or
			' always-fetch is on. It never runs while serializing, deserializing or in design
			' mode, so those paths only ever see the cached _inventoryItem.
			If ( (Not _alreadyFetchedInventoryItem) Or forceFetch Or _alwaysFetchInventoryItem) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.InventoryItemEntityUsingStrProductId)
				Dim newEntity As InventoryItemEntity = New InventoryItemEntity()
				' The new entity joins this entity's transaction before the fetch so the lookup
				' runs in the same transaction. It is taken out again below when nothing was
				' loaded, so no empty entity stays enlisted.
				If ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				Dim wasSuccesful As Boolean = False
				If performLazyLoading Then
					wasSuccesful = newEntity.FetchUsingPK(Me.StrProductId)
				End If

				If wasSuccesful Then
					If Not ActiveContext Is Nothing Then
						' With an active context, the instance the context already holds for that
						' key is used, so one context keeps a single object per product row.
						newEntity = DirectCast(ActiveContext.[Get](newEntity), InventoryItemEntity)
					End If
					Me.InventoryItem = newEntity
				Else
					' When the row is not found and ReturnsNewIfNotFound is set, an empty new
					' entity replaces the link only if a load was attempted or nothing was linked.
					' If lazy loading was skipped, an existing linked entity is kept as it is.
					If _inventoryItemReturnsNewIfNotFound Then
						If performLazyLoading OrElse _inventoryItem Is Nothing Then
							Me.InventoryItem = newEntity
						End If
					Else
						Me.InventoryItem = Nothing
					End If
				End If
				' The flag reflects only a successful load, so a miss or a skipped load is retried
				' on the next read of InventoryItem.
				_alreadyFetchedInventoryItem = wasSuccesful
				If ParticipatesInTransaction AndAlso Not wasSuccesful Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If

			Return _inventoryItem
		End Function

		''' <summary>Retrieves the related entity of type 'WarehouseEntity', using a relation of type '1:1'</summary>
		''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleWarehouse() As WarehouseEntity
			Return GetSingleWarehouse(False)
		End Function

		''' <summary>Retrieves the related entity of type 'WarehouseEntity', using a relation of type '1:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleWarehouse(ByVal forceFetch As Boolean) As WarehouseEntity
			' Same rules as GetSingleInventoryItem: load only when not fetched, forced or
			' always-fetch, and never while serializing, deserializing or in design mode.
			If ( (Not _alreadyFetchedWarehouse) Or forceFetch Or _alwaysFetchWarehouse) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.WarehouseEntityUsingStrWarehouseId)
				Dim newEntity As WarehouseEntity = New WarehouseEntity()
				If ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				Dim wasSuccesful As Boolean = False
				If performLazyLoading Then
					wasSuccesful = newEntity.FetchUsingPK(Me.StrWarehouseId)
				End If

				If wasSuccesful Then
					If Not ActiveContext Is Nothing Then
						newEntity = DirectCast(ActiveContext.[Get](newEntity), WarehouseEntity)
					End If
					Me.Warehouse = newEntity
				Else
					' When the row is missing, an empty new warehouse is linked only if a load was
					' attempted or nothing was linked. Otherwise the link is cleared.
					If _warehouseReturnsNewIfNotFound Then
						If performLazyLoading OrElse _warehouse Is Nothing Then
							Me.Warehouse = newEntity
						End If
					Else
						Me.Warehouse = Nothing
					End If
				End If
				' Only a successful load counts as fetched, so a missing warehouse is looked up
				' again on the next read.
				_alreadyFetchedWarehouse = wasSuccesful
				If ParticipatesInTransaction AndAlso Not wasSuccesful Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If

			Return _warehouse
		End Function

		''' <summary>Adds the related entities to the active context of this entity.</summary>
		Protected Overrides Sub AddInternalsToContext()

			If Not _inventoryItem Is Nothing Then
				' Related entities join this entity's context so uniquing covers them too.
				_inventoryItem.ActiveContext = Me.ActiveContext
			End If
			If Not _warehouse Is Nothing Then
				_warehouse.ActiveContext = Me.ActiveContext
			End If

		End Sub

		''' <summary>Inserts the current entity into the database. </summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As InventoryStockDAO = CType(CreateDAOInstance(), InventoryStockDAO)
			' The fields are inserted within the current transaction, if any.
			Return dao.AddNew(Fields, Transaction)
		End Function

		''' <summary>Saves the current entity in the database. Used for save cascading for some sort of 1:1 relations and their reflective foreign keys.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As InventoryStockDAO = CType(CreateDAOInstance(), InventoryStockDAO)
			Return dao.UpdateExisting(Fields, Transaction)
		End Function

		''' <summary>Saves the current entity in the database, using the predicate expression specified.</summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As InventoryStockDAO = CType(CreateDAOInstance(), InventoryStockDAO)
			Return dao.UpdateExisting(Fields, Transaction, updateRestriction)
		End Function

		''' <summary> Initializes the class members</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
            OnInitializing()
			Fields = CreateFields()
			IsNew = True
			Validator = validatorToUse
            
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			InitClassMembers()
            OnInitialized()
		End Sub

		''' <summary> Creates the Fields object for this type. </summary>
		''' <remarks>Used in InitClass and CTor's</remarks>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.InventoryStockEntity)
		End Function

		''' <summary>Creates a new Transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function
		
		''' <summary>Creates the ITypeDefaultValue object based on the current adapter being set in frameworksetup. </summary>
		''' <returns>ITypeDefaultValue implementation</returns>
		''' <remarks>Should always be in sync with the ITypeDefaultValue implementation injected into the DAO class</remarks>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Initializes the class and fetches the entity with the primary key specified.</summary>
		''' <param name="strWarehouseId">PK value for InventoryStock which data should be fetched into this InventoryStock object</param>
		''' <param name="strProductId">PK value for InventoryStock which data should be fetched into this InventoryStock object</param>
		''' <param name="validator">The validator object for this InventoryStockEntity</param>
		Protected Overridable Sub InitClassFetch(ByVal strWarehouseId As System.String, ByVal strProductId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
            OnInitializing()
			MyBase.Validator = validator
			' Here the members are initialised before Fields is created, whereas InitClassEmpty
			' creates Fields first.
			InitClassMembers()
			Fields = CreateFields()
			Dim wasSuccessful As Boolean = Fetch(strWarehouseId, strProductId, prefetchPathToUse, Nothing, Nothing)
			' If no row exists, the entity stays new while still holding the requested key values.
			IsNew = Not wasSuccessful
		
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END
            OnInitialized()
		End Sub

		''' <summary> Initializes the member collections of the class.</summary>
		Private Sub InitClassMembers()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers 
			' __LLBLGENPRO_USER_CODE_REGION_END
			_inventoryItem = Nothing
			' Defaults to returning an empty new entity instead of Nothing when the related row is
			' missing.
			_inventoryItemReturnsNewIfNotFound = True
			_alwaysFetchInventoryItem = False
			_alreadyFetchedInventoryItem = False
			_warehouse = Nothing
			' Defaults to returning an empty new warehouse instead of Nothing when the row is
			' missing.
			_warehouseReturnsNewIfNotFound = True
			_alwaysFetchWarehouse = False
			_alreadyFetchedWarehouse = False

            PerformDependencyInjection()

            OnInitClassMembersComplete()
		End Sub

		''' <summary>Method which initializes all the custom property hashtables during class construction</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable as Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Each field gets its own empty dictionary, keyed by the field name exactly as the
			' properties below use it.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrWarehouseId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrProductId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecQty", fieldHashtable)
		End Sub

		''' <summary>Removes the sync logic for member _inventoryItem</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncInventoryItem(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Field index 2 is StrProductId, the same index Fetch writes the product key to. With
			' resetFKFields set, that key field is reset when the link is removed.
			Me.PerformDesetupSyncRelatedEntity(_inventoryItem, New PropertyChangedEventHandler(AddressOf OnInventoryItemPropertyChanged), "InventoryItem", Relations.InventoryItemEntityUsingStrProductId, True, signalRelatedEntity, "InventoryStock", resetFKFields, New Integer() { 2 } )
			_inventoryItem = Nothing
		End Sub

		''' <summary>setups the sync logic for member _inventoryItem</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncInventoryItem(ByVal relatedEntity As IEntity)
			' The identity check makes re-linking the same instance a no-op. The old link must be
			' torn down while _inventoryItem still points at it, and only then overwritten;
			' reversing the order would leave the old entity still synced to this one.
			If Not _inventoryItem Is relatedEntity Then
				DesetupSyncInventoryItem(True, True)
				_inventoryItem = CType(relatedEntity, InventoryItemEntity)
				Me.PerformSetupSyncRelatedEntity( _inventoryItem, New PropertyChangedEventHandler( AddressOf OnInventoryItemPropertyChanged ), "InventoryItem", Relations.InventoryItemEntityUsingStrProductId, True, _alreadyFetchedInventoryItem, New String() { }) 
			End If
		End Sub

		''' <summary>Handles property changed events of a related entity of type InventoryItemEntity</summary>
		''' <param name="sender">The InventoryItemEntity instance which raised the property changed event.</param>
		''' <param name="e">PropertyChanged event-args instance, containing the property name of the property which has changed.</param>
        Private Sub OnInventoryItemPropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            Select Case e.PropertyName
                Case Else
                    ' no action
            End Select
        End Sub

		''' <summary>Removes the sync logic for member _warehouse</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncWarehouse(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Field index 1 is StrWarehouseId, the same index Fetch writes the warehouse key to.
			Me.PerformDesetupSyncRelatedEntity(_warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", Relations.WarehouseEntityUsingStrWarehouseId, True, signalRelatedEntity, "InventoryStock", resetFKFields, New Integer() { 1 } )
			_warehouse = Nothing
		End Sub

		''' <summary>setups the sync logic for member _warehouse</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncWarehouse(ByVal relatedEntity As IEntity)
			' Same order as SetupSyncInventoryItem: tear down the old warehouse while _warehouse
			' still refers to it, then assign and sync the new one.
			If Not _warehouse Is relatedEntity Then
				DesetupSyncWarehouse(True, True)
				_warehouse = CType(relatedEntity, WarehouseEntity)
				Me.PerformSetupSyncRelatedEntity( _warehouse, New PropertyChangedEventHandler( AddressOf OnWarehousePropertyChanged ), "Warehouse", Relations.WarehouseEntityUsingStrWarehouseId, True, _alreadyFetchedWarehouse, New String() { }) 
			End If
		End Sub

		''' <summary>Handles property changed events of a related entity of type WarehouseEntity</summary>
		''' <param name="sender">The WarehouseEntity instance which raised the property changed event.</param>
		''' <param name="e">PropertyChanged event-args instance, containing the property name of the property which has changed.</param>
        Private Sub OnWarehousePropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            Select Case e.PropertyName
                Case Else
                    ' no action
            End Select
        End Sub


		''' <summary>Fetches the entity with the primary key specified.</summary>
		''' <param name="strWarehouseId">PK value for InventoryStock which data should be fetched into this InventoryStock object</param>
		''' <param name="strProductId">PK value for InventoryStock which data should be fetched into this InventoryStock object</param>
		''' <param name="excludedIncludedFields">The (possible) list of (external) fields to exclude from the fetch to take account of or to include from the fetch. If not present, all fields of the entity which aren't mapped onto another entity's field are fetched</param>
		''' <returns>True if succeeded, false otherwise</returns>
        Private Function Fetch(ByVal strWarehouseId As System.String, ByVal strProductId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
            Dim toReturn As Boolean
            Try
                OnFetch()
                Dim dao As IDao = CreateDAOInstance()

                ' The keys are written straight into the fields, so the property setters and their
                ' key-change desync logic do not run during a fetch.
                CType(Fields(1), IEntityFieldCore).ForcedCurrentValueWrite(strWarehouseId)
                CType(Fields(2), IEntityFieldCore).ForcedCurrentValueWrite(strProductId)
                dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
                ' A missing row is reported as False rather than as an exception. OnFetchComplete
                ' below runs even if the DAO throws.
                toReturn = (Fields.State = EntityState.Fetched)
            Finally
                OnFetchComplete()
            End Try
            ' __LLBLGENPRO_USER_CODE_REGION_START Fetch
            ' __LLBLGENPRO_USER_CODE_REGION_END
            Return toReturn
        End Function
		
		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Fully initialized DAO Instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateInventoryStockDAO()
		End Function

		''' <summary>Creates a new Entity factory</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New InventoryStockEntityFactory()
		End Function


#Region "Class Property Declarations"
		Public Shared ReadOnly Property Relations() as InventoryStockRelations
			Get
				' A new instance is returned on each call.
				return New InventoryStockRelations()
			End Get
		End Property

		''' <summary>Returns the custom properties of the InventoryStock entity type.</summary>
		Public Shared Shadows ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns the prefetch path element for the related InventoryItem entity</summary>
		Public Shared ReadOnly Property PrefetchPathInventoryItem() as IPrefetchPathElement
			Get
				' The first entity type is the one LLBLGenProEntityTypeValue returns for this entity.
				return New PrefetchPathElement(New InventoryItemCollection(), CType(GetRelationsForField("InventoryItem")(0), IEntityRelation), CInt(EntityType.InventoryStockEntity), CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing, Nothing, "InventoryItem", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns the prefetch path element for the related Warehouse entity</summary>
		Public Shared ReadOnly Property PrefetchPathWarehouse() as IPrefetchPathElement
			Get
				' InventoryStockEntity is this entity's type, as returned by LLBLGenProEntityTypeValue.
				return New PrefetchPathElement(New WarehouseCollection(), CType(GetRelationsForField("Warehouse")(0), IEntityRelation), CInt(EntityType.InventoryStockEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, Nothing, "Warehouse", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property


		''' <summary>
		'''  The LLBLGenProEntityName property. This property is only in the base class for informational purposes and is completely ignored by the
		''' runtime library. DO NOT USE THIS PROPERTY IN YOUR CODE.
		''' </summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return  "InventoryStockEntity"
			End Get
		End Property	

		''' <summary>
		'''  The CustomProperties property of the Entity InventoryStock<br/><br/>
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute(), System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Returns the custom properties of the fields of the InventoryStock entity type.</summary>
		Public Shared Shadows ReadOnly Property FieldsCustomProperties() as Dictionary(Of String, Dictionary(Of String, String))
			Get
				return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>
		'''  The FieldsCustomProperties property of the Entity InventoryStock<br/><br/>
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute(), System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary> The CntId property of the Entity InventoryStock<br/><br/></summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' There is no setter, so this value is only ever read.
				Return CType(GetValue(InventoryStockFieldIndex.CntId, True), System.Int32)
            End Get
		End Property

		''' <summary> The StrWarehouseId property of the Entity InventoryStock<br/><br/></summary>
		Public Overridable Property StrWarehouseId() As System.String
			Get
				Return CType(GetValue(InventoryStockFieldIndex.StrWarehouseId, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(InventoryStockFieldIndex.StrWarehouseId, value, True)
			End Set
		End Property

		''' <summary> The StrProductId property of the Entity InventoryStock<br/><br/></summary>
		Public Overridable Property StrProductId() As System.String
			Get
				Return CType(GetValue(InventoryStockFieldIndex.StrProductId, True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue(InventoryStockFieldIndex.StrProductId, value, True)
			End Set
		End Property

		''' <summary> The DecQty property of the Entity InventoryStock<br/><br/></summary>
		Public Overridable Property DecQty() As System.Double
			Get
				Return CType(GetValue(InventoryStockFieldIndex.DecQty, True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				SetValue(InventoryStockFieldIndex.DecQty, value, True)
			End Set
		End Property


		''' <summary>Represents the navigator which is mapped onto the association related field InventoryItem</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property InventoryItem() As InventoryItemEntity
			Get
				return GetSingleInventoryItem(False)
			End Get
			Set(value As InventoryItemEntity)
                ' During deserialization the link is set up directly, because the object graph is
                ' still being rebuilt.
                If Me.IsDeserializing Then
                    SetupSyncInventoryItem(value)
                Else
                    ' Outside deserialization the field is not written here. The change is routed
                    ' through the related entity with this entity's role name "InventoryStock",
                    ' and _inventoryItem itself changes only in the sync methods below. Assigning
                    ' the instance already linked does nothing.
                    If value Is Nothing Then
                        If Not _inventoryItem Is Nothing Then
                            _inventoryItem.UnsetRelatedEntity(Me, "InventoryStock")
                        End If
                    ElseIf Not _inventoryItem Is value Then
                        value.SetRelatedEntity(Me, "InventoryStock")
                    End If
                End If
			End Set
		End Property

		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchInventoryItem() as Boolean
			Get
				Return _alwaysFetchInventoryItem
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchInventoryItem = value
			End Set
		End Property

		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedInventoryItem() as Boolean
			Get
				Return _alreadyFetchedInventoryItem
			End Get
			Set(ByVal value As Boolean)
				' Clearing the flag drops the cached entity without any desync, so the next read
				' loads it again. Setting the flag does not load anything.
				If _alreadyFetchedInventoryItem AndAlso Not value Then
					' reset the InventoryItem object.
					_inventoryItem = Nothing
				End If

				_alreadyFetchedInventoryItem = value
			End Set
		End Property

		<System.ComponentModel.Browsable(false)> _
		Public Property InventoryItemReturnsNewIfNotFound() as Boolean
			Get
				Return _inventoryItemReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_inventoryItemReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Represents the navigator which is mapped onto the association related field Warehouse</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Warehouse() As WarehouseEntity
			Get
				return GetSingleWarehouse(False)
			End Get
			Set(value As WarehouseEntity)
                ' During deserialization the warehouse link is wired directly. Otherwise the
                ' change goes through the warehouse entity, and assigning the current instance is
                ' a no-op.
                If Me.IsDeserializing Then
                    SetupSyncWarehouse(value)
                Else
                    If value Is Nothing Then
                        If Not _warehouse Is Nothing Then
                            _warehouse.UnsetRelatedEntity(Me, "InventoryStock")
                        End If
                    ElseIf Not _warehouse Is value Then
                        value.SetRelatedEntity(Me, "InventoryStock")
                    End If
                End If
			End Set
		End Property

		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchWarehouse() as Boolean
			Get
				Return _alwaysFetchWarehouse
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchWarehouse = value
			End Set
		End Property

		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedWarehouse() as Boolean
			Get
				Return _alreadyFetchedWarehouse
			End Get
			Set(ByVal value As Boolean)
				' Clearing the flag drops the cached warehouse, so the next read loads it again.
				' Setting it to True does not load anything.
				If _alreadyFetchedWarehouse AndAlso Not value Then
					' reset the Warehouse object.
					_warehouse = Nothing
				End If

				_alreadyFetchedWarehouse = value
			End Set
		End Property

		<System.ComponentModel.Browsable(false)> _
		Public Property WarehouseReturnsNewIfNotFound() as Boolean
			Get
				Return _warehouseReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_warehouseReturnsNewIfNotFound = value
			End Set
		End Property

		<System.Xml.Serialization.XmlIgnoreAttribute(), System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnoreAttribute()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.InventoryStockEntity)
			End Get
		End Property

#End Region


		''' <summary>Names of the navigable members of this entity.</summary>
		Public NotInheritable Class MemberNames
			Private Sub New()
			End Sub

			''' <summary>
			''' These strings must stay equal to the names used in GetRelationsForField,
			''' SetRelatedEntityProperty and GetRelatedData.
			''' </summary>
			Public Shared ReadOnly InventoryItem as string = "InventoryItem"

			Public Shared ReadOnly Warehouse as string = "Warehouse"

		End Class

	End Class 'Entity Class

End Namespace
