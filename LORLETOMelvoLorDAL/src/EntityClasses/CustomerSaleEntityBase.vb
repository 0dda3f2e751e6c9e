Option Strict On
Option Explicit On

Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the CustomerSaleEntity class.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class CustomerSaleEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		Private WithEvents _customerSaleDetail As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection
		Private _alwaysFetchCustomerSaleDetail, _alreadyFetchedCustomerSaleDetail As Boolean
		Private WithEvents _inventoryItemCollectionViaCustomerSaleDetail As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection
		Private _alwaysFetchInventoryItemCollectionViaCustomerSaleDetail, _alreadyFetchedInventoryItemCollectionViaCustomerSaleDetail As Boolean
		Private WithEvents _cashAccount As CashAccountEntity
		Private _alwaysFetchCashAccount, _alreadyFetchedCashAccount, _cashAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _customer As CustomerEntity
		Private _alwaysFetchCustomer, _alreadyFetchedCustomer, _customerReturnsNewIfNotFound As Boolean
		Private WithEvents _employee As EmployeeEntity
		Private _alwaysFetchEmployee, _alreadyFetchedEmployee, _employeeReturnsNewIfNotFound As Boolean
		Private WithEvents _warehouse As WarehouseEntity
		Private _alwaysFetchWarehouse, _alreadyFetchedWarehouse, _warehouseReturnsNewIfNotFound As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance creation of this entity type.</summary>
		Shared Sub New()
			' This runs once, before the type is first used, so both dictionaries exist before any
			' instance or shared property reads them.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strCustomerSaleId">PK value for CustomerSale which data should be fetched into this CustomerSale object</param>
		Public Sub New(ByVal strCustomerSaleId As System.String)
			InitClassFetch(strCustomerSaleId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strCustomerSaleId">PK value for CustomerSale which data should be fetched into this CustomerSale object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strCustomerSaleId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strCustomerSaleId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strCustomerSaleId">PK value for CustomerSale which data should be fetched into this CustomerSale object</param>
		''' <param name="validator">The custom validator object for this CustomerSaleEntity</param>
		Public Sub New(ByVal strCustomerSaleId As System.String, ByVal validator As IValidator)
			InitClassFetch(strCustomerSaleId, validator, Nothing)
		End Sub

		''' <summary> Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' Keys must match the names written in GetObjectData. Event handlers are not
			' serialized, so AfterSave is wired again below for each related entity that came
			' back.
			_customerSaleDetail = CType(info.GetValue("_customerSaleDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection)
			_alwaysFetchCustomerSaleDetail = info.GetBoolean("_alwaysFetchCustomerSaleDetail")
			_alreadyFetchedCustomerSaleDetail = info.GetBoolean("_alreadyFetchedCustomerSaleDetail")
			_inventoryItemCollectionViaCustomerSaleDetail = CType(info.GetValue("_inventoryItemCollectionViaCustomerSaleDetail", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection)
			_alwaysFetchInventoryItemCollectionViaCustomerSaleDetail = info.GetBoolean("_alwaysFetchInventoryItemCollectionViaCustomerSaleDetail")
			_alreadyFetchedInventoryItemCollectionViaCustomerSaleDetail = info.GetBoolean("_alreadyFetchedInventoryItemCollectionViaCustomerSaleDetail")
			_cashAccount = CType(info.GetValue("_cashAccount", GetType(CashAccountEntity)), CashAccountEntity)
			If Not _cashAccount Is Nothing Then
				AddHandler _cashAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			_cashAccountReturnsNewIfNotFound = info.GetBoolean("_cashAccountReturnsNewIfNotFound")
			_alwaysFetchCashAccount = info.GetBoolean("_alwaysFetchCashAccount")
			_alreadyFetchedCashAccount = info.GetBoolean("_alreadyFetchedCashAccount")

			_customer = CType(info.GetValue("_customer", GetType(CustomerEntity)), CustomerEntity)
			If Not _customer Is Nothing Then
				AddHandler _customer.AfterSave, AddressOf OnEntityAfterSave
			End If
			_customerReturnsNewIfNotFound = info.GetBoolean("_customerReturnsNewIfNotFound")
			_alwaysFetchCustomer = info.GetBoolean("_alwaysFetchCustomer")
			_alreadyFetchedCustomer = info.GetBoolean("_alreadyFetchedCustomer")

			_employee = CType(info.GetValue("_employee", GetType(EmployeeEntity)), EmployeeEntity)
			If Not _employee Is Nothing Then
				AddHandler _employee.AfterSave, AddressOf OnEntityAfterSave
			End If
			_employeeReturnsNewIfNotFound = info.GetBoolean("_employeeReturnsNewIfNotFound")
			_alwaysFetchEmployee = info.GetBoolean("_alwaysFetchEmployee")
			_alreadyFetchedEmployee = info.GetBoolean("_alreadyFetchedEmployee")

			_warehouse = CType(info.GetValue("_warehouse", GetType(WarehouseEntity)), WarehouseEntity)
			If Not _warehouse Is Nothing Then
				AddHandler _warehouse.AfterSave, AddressOf OnEntityAfterSave
			End If
			_warehouseReturnsNewIfNotFound = info.GetBoolean("_warehouseReturnsNewIfNotFound")
			_alwaysFetchWarehouse = info.GetBoolean("_alwaysFetchWarehouse")
			_alreadyFetchedWarehouse = info.GetBoolean("_alreadyFetchedWarehouse")

			' This runs only after every member has been restored, using the project's field and
			' persistence info providers.
			FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>Performs the desync setup when an FK field has been changed. The entity referenced based on the FK field will be dereferenced and sync info will be removed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' After an FK field changes, the loaded related entity still belongs to the old key.
			' It is detached and its fetched flag cleared, so the next read loads the entity for
			' the new key. resetFKFields is False because the FK field already holds the new
			' value, which must be kept.
			Select Case CType(fieldIndex, CustomerSaleFieldIndex)
				Case CustomerSaleFieldIndex.StrCashAccountId
					DesetupSyncCashAccount(True, False)
					_alreadyFetchedCashAccount = False
				Case CustomerSaleFieldIndex.StrCustomerId
					DesetupSyncCustomer(True, False)
					_alreadyFetchedCustomer = False
				Case CustomerSaleFieldIndex.StrWarehouseId
					DesetupSyncWarehouse(True, False)
					_alreadyFetchedWarehouse = False
				' The salesperson FK is StrSalesEmployeeId, and it backs the Employee reference,
				' not a field named after Employee.
				Case CustomerSaleFieldIndex.StrSalesEmployeeId
					DesetupSyncEmployee(True, False)
					_alreadyFetchedEmployee = False
				Case Else
					' Fields that are not FKs of this entity are left to the base handling.
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in. </summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Will perform post-ReadXml actions</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After ReadXml a collection counts as fetched only if the XML held rows, so an empty
			' one is queried on its next read. A single reference counts as fetched when it is
			' present. Both collections must be non-Nothing here.
			_alreadyFetchedCustomerSaleDetail = (_customerSaleDetail.Count > 0)
			_alreadyFetchedInventoryItemCollectionViaCustomerSaleDetail = (_inventoryItemCollectionViaCustomerSaleDetail.Count > 0)
			_alreadyFetchedCashAccount = (Not _cashAccount Is Nothing)
			_alreadyFetchedCustomer = (Not _customer Is Nothing)
			_alreadyFetchedEmployee = (Not _employee Is Nothing)
			_alreadyFetchedWarehouse = (Not _warehouse Is Nothing)
		End Sub

#Region "Class Property Declarations"
		''' <summary>For Property mapping and property meta-data</summary>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>for Property mapping and property meta-data</summary>
		Public Overloads Shared Function GetRelationsForField(ByVal fieldName As System.String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			' An unknown name, including a misspelling, gives an empty collection rather than an
			' error. A new RelationCollection is built on every call, so callers may change it.
			Select Case fieldName
				Case "CashAccount"
					toReturn.Add(Relations.CashAccountEntityUsingStrCashAccountId)
				Case "Customer"
					toReturn.Add(Relations.CustomerEntityUsingStrCustomerId)
				Case "Employee"
					toReturn.Add(Relations.EmployeeEntityUsingStrSalesEmployeeId)
				Case "Warehouse"
					toReturn.Add(Relations.WarehouseEntityUsingStrWarehouseId)
				Case "CustomerSaleDetail"
					toReturn.Add(Relations.CustomerSaleDetailEntityUsingStrCustomerSaleId)
				Case "InventoryItemCollectionViaCustomerSaleDetail"
					' a multi-join relationset, which consists of more than one relation, so the filters for the intermediate fields
					' have to be set explicitly when related entities are being fetched. After that, they have to be fetched using a multi-step
					' fetch, so the relationset is walked (using Joins, for filtering) and all entities are fetched in the right way.
					toReturn.Add(Relations.CustomerSaleDetailEntityUsingStrCustomerSaleId, "CustomerSaleEntity__", "CustomerSaleDetail_", JoinHint.None)
					' The second hop starts from the detail alias of the first hop and leaves the
					' inventory item unaliased.
					toReturn.Add(CustomerSaleDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "CustomerSaleDetail_", String.Empty, JoinHint.None)
			End Select
			Return toReturn
		End Function

#End Region

#Region "ISerializable Members"
		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized. Serializes members of this entity class and uses the base class' implementation to 
		''' serialize the rest.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim entityToSerialize As IEntity
			Dim collectionToSerialize As IEntityCollection = Nothing
			entityToSerialize = Nothing
			collectionToSerialize = Nothing
			' only serialize if the related entity is in the graph of this entity, otherwise it will be re-fetched
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = _customerSaleDetail
			End If
			info.AddValue("_customerSaleDetail", collectionToSerialize)
			info.AddValue("_alwaysFetchCustomerSaleDetail", _alwaysFetchCustomerSaleDetail)
			info.AddValue("_alreadyFetchedCustomerSaleDetail", _alreadyFetchedCustomerSaleDetail)
			' only serialize if the related entity is in the graph of this entity, otherwise it will be re-fetched
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = _inventoryItemCollectionViaCustomerSaleDetail
			End If
			info.AddValue("_inventoryItemCollectionViaCustomerSaleDetail", collectionToSerialize)
			info.AddValue("_alwaysFetchInventoryItemCollectionViaCustomerSaleDetail", _alwaysFetchInventoryItemCollectionViaCustomerSaleDetail)
			info.AddValue("_alreadyFetchedInventoryItemCollectionViaCustomerSaleDetail", _alreadyFetchedInventoryItemCollectionViaCustomerSaleDetail)
			' only serialize if the related entity is in the graph of this entity, otherwise it will be re-fetched
			entityToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				entityToSerialize = _cashAccount
			End If
			info.AddValue("_cashAccount", entityToSerialize)
			info.AddValue("_cashAccountReturnsNewIfNotFound", _cashAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCashAccount", _alwaysFetchCashAccount)
			info.AddValue("_alreadyFetchedCashAccount", _alreadyFetchedCashAccount)
			' only serialize if the related entity is in the graph of this entity, otherwise it will be re-fetched
			entityToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				entityToSerialize = _customer
			End If
			info.AddValue("_customer", entityToSerialize)
			info.AddValue("_customerReturnsNewIfNotFound", _customerReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCustomer", _alwaysFetchCustomer)
			info.AddValue("_alreadyFetchedCustomer", _alreadyFetchedCustomer)
			' only serialize if the related entity is in the graph of this entity, otherwise it will be re-fetched
			entityToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				entityToSerialize = _employee
			End If
			info.AddValue("_employee", entityToSerialize)
			info.AddValue("_employeeReturnsNewIfNotFound", _employeeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchEmployee", _alwaysFetchEmployee)
			info.AddValue("_alreadyFetchedEmployee", _alreadyFetchedEmployee)
			' only serialize if the related entity is in the graph of this entity, otherwise it will be re-fetched
			entityToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				entityToSerialize = _warehouse
			End If
			info.AddValue("_warehouse", entityToSerialize)
			info.AddValue("_warehouseReturnsNewIfNotFound", _warehouseReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchWarehouse", _alwaysFetchWarehouse)
			info.AddValue("_alreadyFetchedWarehouse", _alreadyFetchedWarehouse)

			MyBase.GetObjectData(info, context)
		End Sub
#End Region

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity)
			Select Case propertyName
				Case "CashAccount"
					' The flag is set before the assignment, so any sync the assignment triggers
					' already treats the reference as fetched. A prefetch that delivers Nothing
					' still marks it fetched and assigns Nothing, so no lazy load follows.
					_alreadyFetchedCashAccount = True
					Me.CashAccount = CType(entity, CashAccountEntity)
				Case "Customer"
					_alreadyFetchedCustomer = True
					Me.Customer = CType(entity, CustomerEntity)
				Case "Employee"
					_alreadyFetchedEmployee = True
					Me.Employee = CType(entity, EmployeeEntity)
				Case "Warehouse"
					_alreadyFetchedWarehouse = True
					Me.Warehouse = CType(entity, WarehouseEntity)
				Case "CustomerSaleDetail"
					_alreadyFetchedCustomerSaleDetail = True
					' An empty prefetch result still sets the flag. The collection then counts as
					' fetched and stays empty without a lazy query.
					If Not entity Is Nothing Then
						Me.CustomerSaleDetail.Add(CType(entity, CustomerSaleDetailEntity))
					End If
				Case "InventoryItemCollectionViaCustomerSaleDetail"
					_alreadyFetchedInventoryItemCollectionViaCustomerSaleDetail = True
					If Not entity Is Nothing Then
						Me.InventoryItemCollectionViaCustomerSaleDetail.Add(CType(entity, InventoryItemEntity))
					End If
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="relatedEntity">Entity to set as a related entity</param>
		''' <param name="fieldName">Name of field mapping onto the related entity to set related entity property for.</param>
		''' <remarks>Used by data-binding.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As System.String)
			Select Case fieldName
				Case "CashAccount"
					Me.SetupSyncCashAccount(relatedEntity)
				Case "Customer"
					Me.SetupSyncCustomer(relatedEntity)
				Case "Employee"
					Me.SetupSyncEmployee(relatedEntity)
				Case "Warehouse"
					Me.SetupSyncWarehouse(relatedEntity)
				Case "CustomerSaleDetail"
					' The entity is added to the member directly, not through the property, so no
					' lazy fetch of the details runs first. Names not listed here are ignored.
					_customerSaleDetail.Add(CType(relatedEntity, CustomerSaleDetailEntity))
			End Select
		End Sub

		''' <summary>Unsets the related entity property to the entity specified. If the property is a collection, it will remove the entity specified from that collection.</summary>
		''' <remarks>Used by data-binding.</remarks>
		''' <param name="relatedEntity">Entity to unset as a related entity</param>
		''' <param name="fieldName">Name of field mapping onto the related entity to unset related entity property for.</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As System.String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "CashAccount"
					' The related entity started this removal, so it is not signalled back
					' (False). The FK field is reset (True), so the sale no longer points at the
					' removed entity.
					DesetupSyncCashAccount(False, True)
				Case "Customer"
					DesetupSyncCustomer(False, True)
				Case "Employee"
					DesetupSyncEmployee(False, True)
				Case "Warehouse"
					DesetupSyncWarehouse(False, True)
				Case "CustomerSaleDetail"
					' Removal from the detail collection goes through the base, and
					' signalRelatedEntityManyToOne decides whether the detail line is told.
					MyBase.PerformRelatedEntityRemoval(_customerSaleDetail, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Gets a list of all entities this entity has a dependency on. This method is needed to assure that all entities with circular references can be saved and deleted properly. During delete or save, the returned entities will be saved or deleted prior to this entity.</summary>
		''' <returns>List of entities this entity has a dependency on.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			Return toReturn

		End Function

		''' <summary>Gets a list of all entities this entity has a dependency of, i.e. which are dependent on this entity. During delete or save, the returned entities will be saved or deleted after this entity.</summary>
		''' <returns>List of entities this entity has a dependency of.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' The fields are read instead of the properties, so building this list never triggers
			' a lazy load. References that are not loaded are left out.
			If Not _cashAccount Is Nothing Then
				toReturn.Add(_cashAccount)
			End If
			If Not _customer Is Nothing Then
				toReturn.Add(_customer)
			End If
			If Not _employee Is Nothing Then
				toReturn.Add(_employee)
			End If
			If Not _warehouse Is Nothing Then
				toReturn.Add(_warehouse)
			End If

			Return toReturn

		End Function

		''' <summary>Gets a list of all entity collections which store data related to this entity, which should be persisted when this entity is persisted. This method is needed to assure that all entities with circular references can be saved and deleted properly.</summary>
		''' <returns>List of entity collections which should be saved if this entity is saved.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			' Only the detail collection is listed here; the inventory items reached through it
			' are not.
			toReturn.Add(_customerSaleDetail)
			Return toReturn

		End Function

		''' <summary>Fetches the entity from the persistent storage, using the primary key fields in the fields of this entity.</summary>
		Public Overloads Function FetchUsingPK(ByVal strCustomerSaleId As System.String) As Boolean

			Return FetchUsingPK(strCustomerSaleId, Nothing, Nothing, Nothing)

		End Function

		''' <summary>Fetches the entity from the persistent storage, using the primary key fields in the fields of this entity.</summary>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Overloads Function FetchUsingPK(ByVal strCustomerSaleId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Return FetchUsingPK(strCustomerSaleId, prefetchPathToUse, Nothing, Nothing)

		End Function

		''' <summary>Fetches the entity from the persistent storage, using the primary key fields in the fields of this entity.</summary>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">Context to bind the objects fetched using this prefetch path to.</param>
		Public Overloads Function FetchUsingPK(ByVal strCustomerSaleId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean

			Return Fetch(strCustomerSaleId, prefetchPathToUse, contextToUse, Nothing)

		End Function

		''' <summary> Fetches the entity from the persistent storage, using the primary key fields in the fields of this entity.</summary>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">Context to bind the objects fetched using this prefetch path to.</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList instance which holds which fields to exclude or include.</param>
		Public Overloads Function FetchUsingPK(ByVal strCustomerSaleId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean

			Return Fetch(strCustomerSaleId, prefetchPathToUse, contextToUse, excludedIncludedFields)

		End Function

		''' <summary> Refetches this entity from the persistent storage</summary>
		Public Overrides Function Refetch() As Boolean

			' The key currently in StrCustomerSaleId is used, so if it was changed in memory, that
			' other row is loaded. No prefetch path is passed, so related members are not reloaded
			' here.
			Return Fetch(Me.StrCustomerSaleId, Nothing, Nothing, Nothing)

		End Function

		''' <summary>Tests the original field value for the field specified as DBNul.Value or null.</summary>
		''' <param name="fieldIndex">Index of field to test original value for.</param>
		''' <returns>True if fieldvalue is DBNull.Value or null, false otherwise</returns>
		''' <remarks>Used by generated code, but also by other code. </remarks>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As CustomerSaleFieldIndex) As Boolean
			Return Fields(CInt(fieldIndex)).IsNull
		End Function
		''' <summary>Tests the current field value for the field specified as DBNul.Value or null.</summary>
		''' <param name="fieldIndex">Index of field to test value for.</param>
		''' <returns>True if fieldvalue is DBNull.Value or null, false otherwise</returns>
		''' <remarks>Used by generated code, but also by other code.</remarks>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As CustomerSaleFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets the instance of the class of <see cref="CustomerSaleRelations"/> which instance has all relations to other class instances, publicly.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New CustomerSaleRelations()).GetAllRelations()
		End Function

		''' <summary>Retrieves all related entities of type 'CustomerSaleDetailEntity' using a relation of type '1:n'. Depending on forceFetch, it can either reuse persisted related entities, or it will load them from the persistent storage.</summary>
		Public Function GetMultiCustomerSaleDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection
			' The collection's current factory is passed, so a factory set by an earlier call
			' stays in use.
			Return GetMultiCustomerSaleDetail(forceFetch, _customerSaleDetail.EntityFactoryToUse, Nothing)
		End Function
		''' <summary>Retrieves all related entities of type 'CustomerSaleDetailEntity' using a relation of type '1:n'. Depending on forceFetch, it can either reuse persisted related entities, or it will load them from the persistent storage.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory graph of this object and will refetch all entities from the persistent storage, otherwise false</param>
		''' <param name="entityFactoryToUse">entityFactory to use when a new entity has to be allocated. This is used when the object graph needs a new entity to add to a collection.</param>
		Public Function GetMultiCustomerSaleDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection
			Return GetMultiCustomerSaleDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'CustomerSaleDetailEntity' using a relation of type '1:n'. Depending on forceFetch, it can either reuse persisted related entities, or it will load them from the persistent storage.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory graph of this object and will refetch all entities from the persistent storage, otherwise false</param>
		''' <param name="Filter">Extra filter to limit the number of entities returned.</param>
		Public Function GetMultiCustomerSaleDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection
			Return GetMultiCustomerSaleDetail(forceFetch, _customerSaleDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Retrieves all related entities of type 'CustomerSaleDetailEntity' using a relation of type '1:n'. Depending on forceFetch, it can either reuse persisted related entities, or it will load them from the persistent storage.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory graph of this object and will refetch all entities from the persistent storage, otherwise false</param>
		''' <param name="entityFactoryToUse">entityFactory to use when a new entity has to be allocated. This is used when the object graph needs a new entity to add to a collection.</param>
		''' <param name="Filter">Extra filter to limit the number of entities returned.</param>
		Public Overridable Function GetMultiCustomerSaleDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection
			' The same serializer, deserialization and designer guards apply as for the single
			' references. In those states the collection is returned without a query, possibly
			' still empty.
			If (Not _alreadyFetchedCustomerSaleDetail Or forceFetch Or _alwaysFetchCustomerSaleDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection joins this entity's transaction before fetching, so the detail
				' rows are read inside it.
				If Me.ParticipatesInTransaction AndAlso Not _customerSaleDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(_customerSaleDetail)
				End If
				' Without forceFetch the collection is not cleared before the fetch. Fetched rows
				' are then merged with what is already in memory, including unsaved additions.
				' With forceFetch it is cleared first. The flag is put back to False straight
				' after, so later direct GetMulti calls on the collection clear as usual. If
				' GetMultiManyToOne throws, neither the reset nor the fetched flag below is
				' reached.
				_customerSaleDetail.SuppressClearInGetMulti = Not forceFetch
				' Passing Nothing keeps whatever factory the collection already has.
				If Not entityFactoryToUse Is Nothing Then
					' put the entityFactoryToUse in the context of the DAO. It might be a specialized factory and the DAO believes the normal one.
					_customerSaleDetail.EntityFactoryToUse = entityFactoryToUse
				End If

				_customerSaleDetail.GetMultiManyToOne(Me, Nothing, Filter)
				_customerSaleDetail.SuppressClearInGetMulti = False
				' The flag is set even when a Filter narrowed the fetch. A later plain read of
				' CustomerSaleDetail then returns that narrowed set without a new query, unless
				' forceFetch or AlwaysFetchCustomerSaleDetail is used.
				_alreadyFetchedCustomerSaleDetail = True
			End If
			' The member itself is returned, not a copy, so every caller and the property share
			' the same collection.
			Return _customerSaleDetail
		End Function
		''' <summary>Sets the collection parameters for the collection for 'CustomerSaleDetail'. These settings will be taken into account
		''' when the property CustomerSaleDetail is requested or GetMultiCustomerSaleDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersCustomerSaleDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the parameters on the container collection class for CustomerSaleDetail
			_customerSaleDetail.SortClauses = sortClauses
			' This takes effect at the next actual fetch. Rows already loaded are not re-sorted or
			' trimmed, and while the fetched flag is True a plain read does not fetch again.
			_customerSaleDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves all related entities of type 'InventoryItemEntity' using a relation of type 'm:n' (via an intermediate relation). Depending on forceFetch, it can either reuse persisted related entities, or it will load them from the persistent storage.</summary>
		Public Function GetMultiInventoryItemCollectionViaCustomerSaleDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection
			Return GetMultiInventoryItemCollectionViaCustomerSaleDetail(forceFetch, _inventoryItemCollectionViaCustomerSaleDetail.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves all related entities of type 'InventoryItemEntity' using a relation of type 'm:n' (via an intermediate relation). Depending on forceFetch, it can either reuse persisted related entities, or it will load them from the persistent storage.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory graph of this object and will refetch all entities from the persistent storage, otherwise false</param>
		''' <param name="entityFactoryToUse">entityFactory to use when a new entity has to be allocated. This is used when the object graph needs a new entity to add to a collection.</param>
		Public Overridable Function GetMultiInventoryItemCollectionViaCustomerSaleDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection
			If (Not _alreadyFetchedInventoryItemCollectionViaCustomerSaleDetail Or forceFetch Or _alwaysFetchInventoryItemCollectionViaCustomerSaleDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _inventoryItemCollectionViaCustomerSaleDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(_inventoryItemCollectionViaCustomerSaleDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias "CustomerSaleEntity__" must match the start alias of the first hop in
				' GetRelationsForField("InventoryItemCollectionViaCustomerSaleDetail"). Otherwise
				' this key test does not apply to the joined sale.
				filter.Add(New FieldCompareValuePredicate(CustomerSaleFields.StrCustomerSaleId, ComparisonOperator.Equal, Me.StrCustomerSaleId, "CustomerSaleEntity__"))
				' Same merge rule as for the detail lines: without forceFetch, fetched items are
				' added to what is already held.
				_inventoryItemCollectionViaCustomerSaleDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					' put the entityFactoryToUse in the context of the DAO. It might be a specialized factory and the DAO believes the normal one.
					_inventoryItemCollectionViaCustomerSaleDetail.EntityFactoryToUse = entityFactoryToUse
				End If

				' The two-hop relation set joins sale, detail lines and inventory items. Only
				' items reached through a detail line of this sale match the filter.
				_inventoryItemCollectionViaCustomerSaleDetail.GetMulti(filter, GetRelationsForField("InventoryItemCollectionViaCustomerSaleDetail"))
				_inventoryItemCollectionViaCustomerSaleDetail.SuppressClearInGetMulti = False
				_alreadyFetchedInventoryItemCollectionViaCustomerSaleDetail = True
			End If
			Return _inventoryItemCollectionViaCustomerSaleDetail
		End Function
		''' <summary>Sets the collection parameters for the collection for 'InventoryItemCollectionViaCustomerSaleDetail'. These settings will be taken into account
		''' when the property InventoryItemCollectionViaCustomerSaleDetail is requested or GetMultiInventoryItemCollectionViaCustomerSaleDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersInventoryItemCollectionViaCustomerSaleDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the parameters on the container collection class for InventoryItemCollectionViaCustomerSaleDetail
			_inventoryItemCollectionViaCustomerSaleDetail.SortClauses = sortClauses
			' Same rule as for the detail lines: this applies only at the next real fetch of the
			' items.
			_inventoryItemCollectionViaCustomerSaleDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves a single related entity of type 'CashAccountEntity' using a relation of type 'm:1'.</summary>
		''' <returns>A fetched entity of type 'CashAccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCashAccount() As CashAccountEntity
			Return GetSingleCashAccount(False)
		End Function

		''' <summary>Retrieves a single related entity of type 'CashAccountEntity' using a relation of type 'm:1'. And will return it. Depending on forceFetch, it can either reuse a persisted related entity (even if it's not a new entity), or it will load it from the persistent storage.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory graph of this object and will refetch all entities from the persistent storage, otherwise false</param>
		''' <returns>Always a valid CashAccountEntity instance, though it can be an empty (new) instance</returns>
		Public Overridable Function GetSingleCashAccount(ByVal forceFetch As Boolean) As CashAccountEntity
			' The guards stop a read by the serializer, by deserialization or by a designer from
			' running a query. In those states the member is returned as it is, which can be
			' Nothing. Or here does not short-circuit, but every operand is a plain Boolean, so
			' nothing is evaluated twice.
			If (Not _alreadyFetchedCashAccount Or forceFetch Or _alwaysFetchCashAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim fetchResult As Boolean
				' When this is False no query runs and fetchResult stays False. The outcome then
				' depends only on CashAccountReturnsNewIfNotFound and on whether a reference is
				' already held.
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CashAccountEntityUsingStrCashAccountId)
				Dim newEntity As CashAccountEntity = New CashAccountEntity()
				If Me.ParticipatesInTransaction Then
					' The instance is enlisted before FetchUsingPK so the lookup runs inside this
					' entity's transaction.
					Me.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrCashAccountId)
				End If

				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						' With an active context, Get hands back the instance the context already
						' manages for the same key, if there is one. That instance, not the one
						' just fetched, becomes CashAccount, so one context keeps one object per
						' row.
						newEntity = CType(Me.ActiveContext.Get(newEntity), CashAccountEntity)
					End If
					Me.CashAccount = newEntity
				Else
					If _cashAccountReturnsNewIfNotFound Then
						' AndAlso binds tighter than OrElse, so this reads as "performLazyLoading
						' OrElse _cashAccount Is Nothing". When lazy loading ran and found no row,
						' the empty instance replaces whatever was held. When lazy loading was
						' skipped, an entity already held in memory is kept, and the empty
						' instance is used only if nothing is held. Example: lazy loading off and
						' a CashAccount assigned in code, so that account is kept. Lazy loading on
						' and StrCashAccountId not in storage, so it is replaced by a new empty
						' CashAccountEntity.
						If performLazyLoading OrElse Not performLazyLoading AndAlso _cashAccount Is Nothing Then
							Me.CashAccount = newEntity
						End If
					Else
						Me.CashAccount = Nothing
					End If
				End If
				' Only a successful fetch marks the reference as fetched. After a miss, or when
				' lazy loading was skipped, the flag stays False. Each later read of CashAccount
				' then runs this block again and, with lazy loading on, queries again.
				_alreadyFetchedCashAccount = fetchResult
				' The new instance was enlisted before it was known whether a row existed. When no
				' row was read it is taken out of the transaction again, even when it was just
				' assigned as the empty CashAccount.
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _cashAccount
		End Function


		''' <summary>Retrieves a single related entity of type 'CustomerEntity' using a relation of type 'm:1'.</summary>
		''' <returns>A fetched entity of type 'CustomerEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCustomer() As CustomerEntity
			Return GetSingleCustomer(False)
		End Function

		''' <summary>Retrieves a single related entity of type 'CustomerEntity' using a relation of type 'm:1'. And will return it. Depending on forceFetch, it can either reuse a persisted related entity (even if it's not a new entity), or it will load it from the persistent storage.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory graph of this object and will refetch all entities from the persistent storage, otherwise false</param>
		''' <returns>Always a valid CustomerEntity instance, though it can be an empty (new) instance</returns>
		Public Overridable Function GetSingleCustomer(ByVal forceFetch As Boolean) As CustomerEntity
			If (Not _alreadyFetchedCustomer Or forceFetch Or _alwaysFetchCustomer) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim fetchResult As Boolean
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CustomerEntityUsingStrCustomerId)
				Dim newEntity As CustomerEntity = New CustomerEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrCustomerId)
				End If

				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), CustomerEntity)
					End If
					Me.Customer = newEntity
				Else
					If _customerReturnsNewIfNotFound Then
						' Same rule as for CashAccount: this reads as "performLazyLoading OrElse
						' _customer Is Nothing". A customer already held is kept only when lazy
						' loading was skipped.
						If performLazyLoading OrElse Not performLazyLoading AndAlso _customer Is Nothing Then
							Me.Customer = newEntity
						End If
					Else
						Me.Customer = Nothing
					End If
				End If
				' As for CashAccount, a miss leaves the flag False, so every later read of
				' Customer tries again.
				_alreadyFetchedCustomer = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _customer
		End Function


		''' <summary>Retrieves a single related entity of type 'EmployeeEntity' using a relation of type 'm:1'.</summary>
		''' <returns>A fetched entity of type 'EmployeeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleEmployee() As EmployeeEntity
			Return GetSingleEmployee(False)
		End Function

		''' <summary>Retrieves a single related entity of type 'EmployeeEntity' using a relation of type 'm:1'. And will return it. Depending on forceFetch, it can either reuse a persisted related entity (even if it's not a new entity), or it will load it from the persistent storage.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory graph of this object and will refetch all entities from the persistent storage, otherwise false</param>
		''' <returns>Always a valid EmployeeEntity instance, though it can be an empty (new) instance</returns>
		Public Overridable Function GetSingleEmployee(ByVal forceFetch As Boolean) As EmployeeEntity
			If (Not _alreadyFetchedEmployee Or forceFetch Or _alwaysFetchEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim fetchResult As Boolean
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.EmployeeEntityUsingStrSalesEmployeeId)
				Dim newEntity As EmployeeEntity = New EmployeeEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrSalesEmployeeId)
				End If

				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), EmployeeEntity)
					End If
					Me.Employee = newEntity
				Else
					If _employeeReturnsNewIfNotFound Then
						' Same rule as for CashAccount: this reads as "performLazyLoading OrElse
						' _employee Is Nothing". A held salesperson is kept only when lazy loading
						' was skipped.
						If performLazyLoading OrElse Not performLazyLoading AndAlso _employee Is Nothing Then
							Me.Employee = newEntity
						End If
					Else
						Me.Employee = Nothing
					End If
				End If
				' As for CashAccount, a miss leaves the flag False, so every later read of
				' Employee tries again.
				_alreadyFetchedEmployee = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _employee
		End Function


		''' <summary>Retrieves a single related entity of type 'WarehouseEntity' using a relation of type 'm:1'.</summary>
		''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleWarehouse() As WarehouseEntity
			Return GetSingleWarehouse(False)
		End Function

		''' <summary>Retrieves a single related entity of type 'WarehouseEntity' using a relation of type 'm:1'. And will return it. Depending on forceFetch, it can either reuse a persisted related entity (even if it's not a new entity), or it will load it from the persistent storage.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory graph of this object and will refetch all entities from the persistent storage, otherwise false</param>
		''' <returns>Always a valid WarehouseEntity instance, though it can be an empty (new) instance</returns>
		Public Overridable Function GetSingleWarehouse(ByVal forceFetch As Boolean) As WarehouseEntity
			If (Not _alreadyFetchedWarehouse Or forceFetch Or _alwaysFetchWarehouse) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim fetchResult As Boolean
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.WarehouseEntityUsingStrWarehouseId)
				Dim newEntity As WarehouseEntity = New WarehouseEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrWarehouseId)
				End If

				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), WarehouseEntity)
					End If
					Me.Warehouse = newEntity
				Else
					If _warehouseReturnsNewIfNotFound Then
						' Same rule as for CashAccount: this reads as "performLazyLoading OrElse
						' _warehouse Is Nothing". A held warehouse is kept only when lazy loading
						' was skipped.
						If performLazyLoading OrElse Not performLazyLoading AndAlso _warehouse Is Nothing Then
							Me.Warehouse = newEntity
						End If
					Else
						Me.Warehouse = Nothing
					End If
				End If
				' As for CashAccount, a miss leaves the flag False, so every later read of
				' Warehouse tries again.
				_alreadyFetchedWarehouse = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _warehouse
		End Function

		''' <summary> Adds all internally referenced entities (which are currently in memory) to the Active Context supplied, if not already present. For all already present ones, it will call SetContext to make sure the entity is managed with the supplied context. </summary>
		Protected Overrides Sub AddInternalsToContext()
			' The two collections are assigned without a null check, while single references are
			' skipped when they are Nothing.
			_customerSaleDetail.ActiveContext = Me.ActiveContext
			_inventoryItemCollectionViaCustomerSaleDetail.ActiveContext = Me.ActiveContext
			If Not _cashAccount Is Nothing Then
				_cashAccount.ActiveContext = Me.ActiveContext
			End If
			If Not _customer Is Nothing Then
				_customer.ActiveContext = Me.ActiveContext
			End If
			If Not _employee Is Nothing Then
				_employee.ActiveContext = Me.ActiveContext
			End If
			If Not _warehouse Is Nothing Then
				_warehouse.ActiveContext = Me.ActiveContext
			End If

		End Sub

		''' <summary>Will insert the entity in the database using the Dao and using the passed transaction</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' DirectCast throws InvalidCastException if CreateDAOInstance returns anything other
			' than a CustomerSaleDAO, for example from an override.
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CustomerSaleDAO = DirectCast(CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.CustomerSaleDAO)
			Return dao.AddNew(Fields, Me.Transaction)
		End Function

		''' <summary>Will update the entity in the database using the Dao and using the passed transaction</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CustomerSaleDAO = DirectCast(CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.CustomerSaleDAO)
			Return dao.UpdateExisting(Fields, Me.Transaction)
		End Function

		''' <summary>Will update the entity in the database using the Dao and using the passed transaction and the wherePredicateList</summary>
		''' <param name="updateRestriction">The where predicate list to use for the update restriction, can be null</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CustomerSaleDAO = DirectCast(CreateDAOInstance(), LORLETO.MelvoLor.DAL.DaoClasses.CustomerSaleDAO)
			Return dao.UpdateExisting(Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			' In the empty path the fields exist before InitClassMembers runs. No fetch happens,
			' so IsNew is set to True outright.
			Me.Fields = CreateFields()
			Me.IsNew = True
			Me.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerSaleEntity)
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
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null/Nothing</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Built from the fields, so no lazy load runs, and references that are not loaded
			' appear as Nothing.
			Dim toReturn As New Dictionary(Of String, Object)()
			toReturn.Add("CashAccount", _cashAccount)
			toReturn.Add("Customer", _customer)
			toReturn.Add("Employee", _employee)
			toReturn.Add("Warehouse", _warehouse)
			toReturn.Add("CustomerSaleDetail", _customerSaleDetail)
			toReturn.Add("InventoryItemCollectionViaCustomerSaleDetail", _inventoryItemCollectionViaCustomerSaleDetail)
			Return toReturn
		End Function

		''' <summary> Initializes the the entity and fetches the data related to the entity in this entity.</summary>
		''' <param name="strCustomerSaleId">PK value for CustomerSale which data should be fetched into this CustomerSale object</param>
		''' <param name="validator">The validator object for this CustomerSaleEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(ByVal strCustomerSaleId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			' The members are created before the fetch because a prefetch path fills the detail
			' collection and the related references through SetRelatedEntityProperty during Fetch.
			InitClassMembers()
			Me.Fields = CreateFields()
			Dim wasSuccesful As Boolean = Fetch(strCustomerSaleId, prefetchPathToUse, Nothing, Nothing)
			' A key with no row leaves IsNew True, so a later Save inserts a row instead of
			' updating one.
			Me.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub

		''' <summary> Initializes the class members</summary>
		Private Sub InitClassMembers()
			_customerSaleDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection(New CustomerSaleDetailEntityFactory())
			_customerSaleDetail.SetContainingEntityInfo(Me, "CustomerSale")
			_alwaysFetchCustomerSaleDetail = False
			_alreadyFetchedCustomerSaleDetail = False
			_inventoryItemCollectionViaCustomerSaleDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection(New InventoryItemEntityFactory())
			_alwaysFetchInventoryItemCollectionViaCustomerSaleDetail = False
			_alreadyFetchedInventoryItemCollectionViaCustomerSaleDetail = False
			_cashAccount = Nothing
			_cashAccountReturnsNewIfNotFound = True
			_alwaysFetchCashAccount = False
			_alreadyFetchedCashAccount = False
			_customer = Nothing
			_customerReturnsNewIfNotFound = True
			_alwaysFetchCustomer = False
			_alreadyFetchedCustomer = False
			_employee = Nothing
			_employeeReturnsNewIfNotFound = True
			_alwaysFetchEmployee = False
			_alreadyFetchedEmployee = False
			_warehouse = Nothing
			_warehouseReturnsNewIfNotFound = True
			_alwaysFetchWarehouse = False
			_alreadyFetchedWarehouse = False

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
			' Each field gets its own dictionary instance, so entries added for one field never
			' show up under another. The keys must match the entity's field names.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerSaleId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnPaidFullInCash", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnDepositToCashAccount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCashAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrLpono", fieldHashtable)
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
			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmPostedDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrGeneralLedgerId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnPickingListComplete", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmExpectedPaymentDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnAllocated", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountAllocated", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnDeposited", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrBankDepositId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrSalesEmployeeId", fieldHashtable)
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

#Region "Related Entity fixup/desync code"
		''' <summary> Desynchronizes related entity and related entity's related entities, by nulling the FK fields and optionally setting the related entity member to Nothing.</summary>
		Private Overloads Sub DesetupSyncCashAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_cashAccount, New PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", Relations.CashAccountEntityUsingStrCashAccountId, True, signalRelatedEntity, "CustomerSale", resetFKFields, New Integer() {CInt(CustomerSaleFieldIndex.StrCashAccountId)})
			' The member is cleared here whatever the base call did, so after a desync the
			' reference is always Nothing.
			_cashAccount = Nothing
		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		Private Overloads Sub SetupSyncCashAccount(ByVal relatedEntity As IEntity)
			If Not _cashAccount Is relatedEntity Then
				' The old entity is detached first, with signalling and with its FK reset, and
				' then the new one is attached. The Is test compares references. Passing the
				' instance already held does nothing, so the FK is not reset and set again.
				DesetupSyncCashAccount(True, True)
				_cashAccount = CType(relatedEntity, CashAccountEntity)
				' _alreadyFetchedCashAccount is passed as it currently stands. This is why
				' SetRelatedEntityProperty sets the flag before assigning the property.
				Me.PerformSetupSyncRelatedEntity(_cashAccount, New PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", Relations.CashAccountEntityUsingStrCashAccountId, True, _alreadyFetchedCashAccount, New String() {})
			End If
		End Sub

		''' <summary> Handles property change notifications which are forwarded by the related entity associated through property 'CashAccount'.</summary>
		Private Sub OnCashAccountPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			' No forwarded property change is acted on; every name falls into the empty Case Else.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary> Desynchronizes related entity and related entity's related entities, by nulling the FK fields and optionally setting the related entity member to Nothing.</summary>
		Private Overloads Sub DesetupSyncCustomer(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_customer, New PropertyChangedEventHandler(AddressOf OnCustomerPropertyChanged), "Customer", Relations.CustomerEntityUsingStrCustomerId, True, signalRelatedEntity, "CustomerSale", resetFKFields, New Integer() {CInt(CustomerSaleFieldIndex.StrCustomerId)})
			_customer = Nothing
		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		Private Overloads Sub SetupSyncCustomer(ByVal relatedEntity As IEntity)
			If Not _customer Is relatedEntity Then
				DesetupSyncCustomer(True, True)
				_customer = CType(relatedEntity, CustomerEntity)
				Me.PerformSetupSyncRelatedEntity(_customer, New PropertyChangedEventHandler(AddressOf OnCustomerPropertyChanged), "Customer", Relations.CustomerEntityUsingStrCustomerId, True, _alreadyFetchedCustomer, New String() {})
			End If
		End Sub

		''' <summary> Handles property change notifications which are forwarded by the related entity associated through property 'Customer'.</summary>
		Private Sub OnCustomerPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary> Desynchronizes related entity and related entity's related entities, by nulling the FK fields and optionally setting the related entity member to Nothing.</summary>
		Private Overloads Sub DesetupSyncEmployee(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_employee, New PropertyChangedEventHandler(AddressOf OnEmployeePropertyChanged), "Employee", Relations.EmployeeEntityUsingStrSalesEmployeeId, True, signalRelatedEntity, "CustomerSale", resetFKFields, New Integer() {CInt(CustomerSaleFieldIndex.StrSalesEmployeeId)})
			_employee = Nothing
		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		Private Overloads Sub SetupSyncEmployee(ByVal relatedEntity As IEntity)
			If Not _employee Is relatedEntity Then
				DesetupSyncEmployee(True, True)
				_employee = CType(relatedEntity, EmployeeEntity)
				Me.PerformSetupSyncRelatedEntity(_employee, New PropertyChangedEventHandler(AddressOf OnEmployeePropertyChanged), "Employee", Relations.EmployeeEntityUsingStrSalesEmployeeId, True, _alreadyFetchedEmployee, New String() {})
			End If
		End Sub

		''' <summary> Handles property change notifications which are forwarded by the related entity associated through property 'Employee'.</summary>
		Private Sub OnEmployeePropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary> Desynchronizes related entity and related entity's related entities, by nulling the FK fields and optionally setting the related entity member to Nothing.</summary>
		Private Overloads Sub DesetupSyncWarehouse(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", Relations.WarehouseEntityUsingStrWarehouseId, True, signalRelatedEntity, "CustomerSale", resetFKFields, New Integer() {CInt(CustomerSaleFieldIndex.StrWarehouseId)})
			_warehouse = Nothing
		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		Private Overloads Sub SetupSyncWarehouse(ByVal relatedEntity As IEntity)
			If Not _warehouse Is relatedEntity Then
				DesetupSyncWarehouse(True, True)
				_warehouse = CType(relatedEntity, WarehouseEntity)
				Me.PerformSetupSyncRelatedEntity(_warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", Relations.WarehouseEntityUsingStrWarehouseId, True, _alreadyFetchedWarehouse, New String() {})
			End If
		End Sub

		''' <summary> Handles property change notifications which are forwarded by the related entity associated through property 'Warehouse'.</summary>
		Private Sub OnWarehousePropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub


#End Region

		''' <summary> Fetches the entity from the persistent storage. It will use for the fetch the field values currently present in the fields associated with the pk fields of this entity.</summary>
		''' <param name="strCustomerSaleId">PK value for CustomerSale which data should be fetched into this CustomerSale object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">the context to use to add fetched entities and fetched related entities to</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList instance which holds which fields to exclude or include.</param>
		Private Function Fetch(ByVal strCustomerSaleId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' The key is written straight into field slot 1 with ForcedCurrentValueWrite,
				' bypassing SetValue, and FetchExisting then reads the key from that slot. The
				' index is hard-coded, so slot 1 must stay the key field. The field list built in
				' SetupCustomPropertyHashtables starts with CntId, then StrCustomerSaleId.
				Fields(1).ForcedCurrentValueWrite(strCustomerSaleId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' State is Fetched only when a row was read. A missing key gives False without an
				' exception.
				Return (Fields.State = EntityState.Fetched)
			Finally
				' OnFetchComplete runs even when FetchExisting throws, so every OnFetch gets its
				' matching call.
				OnFetchComplete()
			End Try
		End Function

		''' <summary> Creates a new instance of the DaoClass connected to the current DataAccessAdapter instance.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateCustomerSaleDAO()
		End Function

		''' <summary> Creates a new instance of the related DaoClass connected to the current DataAccessAdapter instance.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New CustomerSaleEntityFactory()
		End Function

#Region "Class Property Declarations"
		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.CustomerSaleRelations
			Get
				' A new CustomerSaleRelations is built on each access rather than shared.
				Return New RelationClasses.CustomerSaleRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		''' <remarks>The data returned from this property should be considered read-only: it is not thread safe to alter this data at runtime.</remarks>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property


		''' <summary> Returns a new IPrefetchPathElement object which contains in it the information needed to prefetch a set of related entities.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerSaleDetail() As IPrefetchPathElement
			Get
				' Index 0 takes the only relation this field maps to, which is valid only for
				' single-hop names.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection(),
					CType(GetRelationsForField("CustomerSaleDetail")(0), IEntityRelation),
					CInt(EntityType.CustomerSaleEntity),
					CInt(EntityType.CustomerSaleDetailEntity), 0, Nothing, Nothing, Nothing, "CustomerSaleDetail", RelationType.OneToMany)
			End Get
		End Property

		''' <summary> Returns a new IPrefetchPathElement object which contains in it the information needed to prefetch a set of related entities.</summary>
		Public Shared ReadOnly Property PrefetchPathInventoryItemCollectionViaCustomerSaleDetail() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerSaleDetailEntityUsingStrCustomerSaleId
				' The sale-to-detail hop gets no start alias and "CustomerSaleDetail_" as its end
				' alias. This is the same alias the detail-to-item hop in GetRelationsForField
				' starts from, which chains the two joins. Relations builds a new
				' CustomerSaleRelations on each access.
				relation.SetAliases(String.Empty, "CustomerSaleDetail_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection(),
					relation,
					CInt(EntityType.CustomerSaleEntity),
					CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing, GetRelationsForField("InventoryItemCollectionViaCustomerSaleDetail"), "InventoryItemCollectionViaCustomerSaleDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Returns a new IPrefetchPathElement object which contains in it the information needed to prefetch a set of related entities.</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccount() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(),
					CType(GetRelationsForField("CashAccount")(0), IEntityRelation),
					CInt(EntityType.CustomerSaleEntity),
					CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, Nothing, "CashAccount", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Returns a new IPrefetchPathElement object which contains in it the information needed to prefetch a set of related entities.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomer() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(),
					CType(GetRelationsForField("Customer")(0), IEntityRelation),
					CInt(EntityType.CustomerSaleEntity),
					CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, Nothing, "Customer", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Returns a new IPrefetchPathElement object which contains in it the information needed to prefetch a set of related entities.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployee() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(),
					CType(GetRelationsForField("Employee")(0), IEntityRelation),
					CInt(EntityType.CustomerSaleEntity),
					CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, Nothing, "Employee", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Returns a new IPrefetchPathElement object which contains in it the information needed to prefetch a set of related entities.</summary>
		Public Shared ReadOnly Property PrefetchPathWarehouse() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(),
					CType(GetRelationsForField("Warehouse")(0), IEntityRelation),
					CInt(EntityType.CustomerSaleEntity),
					CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, Nothing, "Warehouse", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns the full name for this entity, which is important for the DAO to find back persistence info for this entity.</summary>
		<Xml.Serialization.XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName As String
			Get
				Return "CustomerSaleEntity"
			End Get
		End Property
		''' <summary>The custom properties for the type of this entity instance.</summary>
		<Xml.Serialization.XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type. The returned Dictionary contains per fieldname a dictionary of name-value pairs. </summary>
		Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		''' <summary>The custom properties for the fields of the type of this entity instance. The returned Dictionary contains per fieldname a dictionary of name-value pairs. </summary>
		<Xml.Serialization.XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary> The CntId property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' There is no setter, so CntId is only ever filled from storage.
				Return CType(GetValue(CustomerSaleFieldIndex.CntId, True), Integer)
			End Get
		End Property

		''' <summary> The StrCustomerSaleId property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property StrCustomerSaleId() As String
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.StrCustomerSaleId, True), String)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.StrCustomerSaleId, value, True)
			End Set
		End Property

		''' <summary> The BlnPaidFullInCash property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property BlnPaidFullInCash() As Boolean
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.BlnPaidFullInCash, True), Boolean)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.BlnPaidFullInCash, value, True)
			End Set
		End Property

		''' <summary> The BlnDepositToCashAccount property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property BlnDepositToCashAccount() As Boolean
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.BlnDepositToCashAccount, True), Boolean)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.BlnDepositToCashAccount, value, True)
			End Set
		End Property

		''' <summary> The StrCashAccountId property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property StrCashAccountId() As String
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.StrCashAccountId, True), String)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.StrCashAccountId, value, True)
			End Set
		End Property

		''' <summary> The DtmDate property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property DtmDate() As DateTime
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.DtmDate, True), DateTime)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.DtmDate, value, True)
			End Set
		End Property

		''' <summary> The StrLpono property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property StrLpono() As String
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.StrLpono, True), String)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.StrLpono, value, True)
			End Set
		End Property

		''' <summary> The StrCustomerId property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property StrCustomerId() As String
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.StrCustomerId, True), String)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.StrCustomerId, value, True)
			End Set
		End Property

		''' <summary> The StrDeliverTo property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property StrDeliverTo() As String
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.StrDeliverTo, True), String)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.StrDeliverTo, value, True)
			End Set
		End Property

		''' <summary> The StrOriginalDocument property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property StrOriginalDocument() As String
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.StrOriginalDocument, True), String)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.StrOriginalDocument, value, True)
			End Set
		End Property

		''' <summary> The StrOriginalDocumentType property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property StrOriginalDocumentType() As String
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.StrOriginalDocumentType, True), String)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.StrOriginalDocumentType, value, True)
			End Set
		End Property

		''' <summary> The StrWarehouseId property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property StrWarehouseId() As String
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.StrWarehouseId, True), String)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.StrWarehouseId, value, True)
			End Set
		End Property

		''' <summary> The StrRemarks property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property StrRemarks() As String
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.StrRemarks, True), String)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.StrRemarks, value, True)
			End Set
		End Property

		''' <summary> The DecTransactionDiscount property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property DecTransactionDiscount() As Double
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.DecTransactionDiscount, True), Double)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.DecTransactionDiscount, value, True)
			End Set
		End Property

		''' <summary> The IntMaxLineNoDetail property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property IntMaxLineNoDetail() As Integer
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.IntMaxLineNoDetail, True), Integer)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.IntMaxLineNoDetail, value, True)
			End Set
		End Property

		''' <summary> The BlnPosted property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property BlnPosted() As Boolean
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.BlnPosted, True), Boolean)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.BlnPosted, value, True)
			End Set
		End Property

		''' <summary> The DtmPostedDate property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property DtmPostedDate() As System.Nullable(Of DateTime)
			Get
				' False means a NULL column comes back as Nothing and gives an empty Nullable.
				' Non-nullable properties pass True, and a NULL there reads as the type default,
				' for example False for BlnPosted.
				Dim value As Object = GetValue(CustomerSaleFieldIndex.DtmPostedDate, False)
				If value Is Nothing Then
					Return Nothing
				Else
					Return CType(value, System.Nullable(Of DateTime))
				End If
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.DtmPostedDate, value, True)
			End Set
		End Property

		''' <summary> The StrGeneralLedgerId property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property StrGeneralLedgerId() As String
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.StrGeneralLedgerId, True), String)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.StrGeneralLedgerId, value, True)
			End Set
		End Property

		''' <summary> The BlnPickingListComplete property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property BlnPickingListComplete() As Boolean
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.BlnPickingListComplete, True), Boolean)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.BlnPickingListComplete, value, True)
			End Set
		End Property

		''' <summary> The DtmExpectedPaymentDate property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property DtmExpectedPaymentDate() As System.Nullable(Of DateTime)
			Get
				' Same rule as DtmPostedDate: a NULL expected payment date reads as an empty
				' Nullable.
				Dim value As Object = GetValue(CustomerSaleFieldIndex.DtmExpectedPaymentDate, False)
				If value Is Nothing Then
					Return Nothing
				Else
					Return CType(value, System.Nullable(Of DateTime))
				End If
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.DtmExpectedPaymentDate, value, True)
			End Set
		End Property

		''' <summary> The BlnAllocated property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property BlnAllocated() As Boolean
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.BlnAllocated, True), Boolean)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.BlnAllocated, value, True)
			End Set
		End Property

		''' <summary> The DecAmountAllocated property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property DecAmountAllocated() As Double
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.DecAmountAllocated, True), Double)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.DecAmountAllocated, value, True)
			End Set
		End Property

		''' <summary> The BlnDeposited property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property BlnDeposited() As Boolean
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.BlnDeposited, True), Boolean)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.BlnDeposited, value, True)
			End Set
		End Property

		''' <summary> The StrBankDepositId property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property StrBankDepositId() As String
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.StrBankDepositId, True), String)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.StrBankDepositId, value, True)
			End Set
		End Property

		''' <summary> The StrSalesEmployeeId property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property StrSalesEmployeeId() As String
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.StrSalesEmployeeId, True), String)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.StrSalesEmployeeId, value, True)
			End Set
		End Property

		''' <summary> The BlnVoid property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property BlnVoid() As Boolean
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.BlnVoid, True), Boolean)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.BlnVoid, value, True)
			End Set
		End Property

		''' <summary> The SintRecVer property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property SintRecVer() As Short
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.SintRecVer, True), Short)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.SintRecVer, value, True)
			End Set
		End Property

		''' <summary> The DtmDateEntered property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property DtmDateEntered() As DateTime
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.DtmDateEntered, True), DateTime)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property

		''' <summary> The StrUserName property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.StrUserName, True), String)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.StrUserName, value, True)
			End Set
		End Property

		''' <summary> The StrTerminalName property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.StrTerminalName, True), String)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.StrTerminalName, value, True)
			End Set
		End Property

		''' <summary> The StrVer property of the Entity CustomerSale<br/><br/></summary>
		Public Overridable Property StrVer() As String
			Get
				Return CType(GetValue(CustomerSaleFieldIndex.StrVer, True), String)
			End Get
			Set
				SetValue(CustomerSaleFieldIndex.StrVer, value, True)
			End Set
		End Property


		''' <summary> Retrieves all related entities of type 'CustomerSaleDetailEntity' using a relation of type '1:n'.</summary>
		Public Overridable ReadOnly Property CustomerSaleDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection
			Get
				Return GetMultiCustomerSaleDetail(False)
			End Get
		End Property

		''' <summary> Gets / sets the lazy loading flag for CustomerSaleDetail. When set to true, CustomerSaleDetail is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerSaleDetail() As Boolean
			Get
				Return _alwaysFetchCustomerSaleDetail
			End Get
			Set
				_alwaysFetchCustomerSaleDetail = value
			End Set
		End Property

		''' <summary> Gets / sets the flag that CustomerSaleDetail already has been fetched. Setting it to false clears the collection.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerSaleDetail() As Boolean
			Get
				Return _alreadyFetchedCustomerSaleDetail
			End Get
			Set
				' Only a change from True to False clears the collection. This drops loaded rows
				' and any unsaved additions, and the next read of CustomerSaleDetail fetches
				' again. Setting True on an empty collection makes reads return it empty without a
				' query.
				If _alreadyFetchedCustomerSaleDetail AndAlso Not value AndAlso (Not _customerSaleDetail Is Nothing) Then
					_customerSaleDetail.Clear()
				End If
				_alreadyFetchedCustomerSaleDetail = value
			End Set
		End Property


		''' <summary>Represents the navigator which is mapped onto the association 'CustomerSale - CustomerSaleDetail - InventoryItem (m:n)'.</summary>
		Public Overridable ReadOnly Property InventoryItemCollectionViaCustomerSaleDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryItemCollection
			Get
				Return GetMultiInventoryItemCollectionViaCustomerSaleDetail(False)
			End Get
		End Property

		''' <summary> Gets / sets the lazy loading flag for InventoryItemCollectionViaCustomerSaleDetail. When set to true, it is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchInventoryItemCollectionViaCustomerSaleDetail() As Boolean
			Get
				Return _alwaysFetchInventoryItemCollectionViaCustomerSaleDetail
			End Get
			Set
				_alwaysFetchInventoryItemCollectionViaCustomerSaleDetail = value
			End Set
		End Property

		''' <summary> Gets / sets the flag that InventoryItemCollectionViaCustomerSaleDetail already has been fetched. Setting it to false clears the collection.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedInventoryItemCollectionViaCustomerSaleDetail() As Boolean
			Get
				Return _alreadyFetchedInventoryItemCollectionViaCustomerSaleDetail
			End Get
			Set
				' Same rule as for the detail lines: a change from True to False empties the item
				' collection and forces a new fetch on the next read.
				If _alreadyFetchedInventoryItemCollectionViaCustomerSaleDetail AndAlso Not value AndAlso (Not _inventoryItemCollectionViaCustomerSaleDetail Is Nothing) Then
					_inventoryItemCollectionViaCustomerSaleDetail.Clear()
				End If
				_alreadyFetchedInventoryItemCollectionViaCustomerSaleDetail = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'CashAccountEntity'.<br/><br/></summary>
		<Browsable(False)> _
		Public Overridable Property CashAccount() As CashAccountEntity
			Get
				Return GetSingleCashAccount(False)
			End Get
			Set
				' During deserialization the link is set up locally without involving the related
				' entity. Otherwise the change is made from the related entity's side under its
				' "CustomerSale" mapping, and _cashAccount is not written here. Assigning Nothing
				' when no account is held, or assigning the account already held, does nothing.
				If Me.IsDeserializing Then
					SetupSyncCashAccount(value)
				ElseIf value Is Nothing Then
					If Not _cashAccount Is Nothing Then
						_cashAccount.UnsetRelatedEntity(Me, "CustomerSale")
					End If
				ElseIf Not _cashAccount Is value Then
					value.SetRelatedEntity(Me, "CustomerSale")
				End If
			End Set
		End Property

		''' <summary> Gets / sets the lazy loading flag for CashAccount. When set to true, CashAccount is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCashAccount() As Boolean
			Get
				Return _alwaysFetchCashAccount
			End Get
			Set
				_alwaysFetchCashAccount = value
			End Set
		End Property

		''' <summary> Gets / sets the flag that CashAccount already has been fetched. Setting it to false removes the reference.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccount() As Boolean
			Get
				Return _alreadyFetchedCashAccount
			End Get
			Set
				' Only the reference is dropped. The FK field and the related entity's side are
				' left untouched, and the next read of CashAccount loads it again by the current
				' StrCashAccountId.
				If _alreadyFetchedCashAccount AndAlso Not value Then
					_cashAccount = Nothing
				End If
				_alreadyFetchedCashAccount = value
			End Set
		End Property

		''' <summary>Returns true if the property CashAccount returns a new instance if no related entity is found. If false is returned, it will return Nothing</summary>
		<Browsable(False)> _
		Public Property CashAccountReturnsNewIfNotFound() As Boolean
			Get
				Return _cashAccountReturnsNewIfNotFound
			End Get
			Set
				_cashAccountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'CustomerEntity'.<br/><br/></summary>
		<Browsable(False)> _
		Public Overridable Property Customer() As CustomerEntity
			Get
				Return GetSingleCustomer(False)
			End Get
			Set
				' Same pattern as CashAccount: deserialization syncs locally, and otherwise the
				' related customer's side makes the change.
				If Me.IsDeserializing Then
					SetupSyncCustomer(value)
				ElseIf value Is Nothing Then
					If Not _customer Is Nothing Then
						_customer.UnsetRelatedEntity(Me, "CustomerSale")
					End If
				ElseIf Not _customer Is value Then
					value.SetRelatedEntity(Me, "CustomerSale")
				End If
			End Set
		End Property

		''' <summary> Gets / sets the lazy loading flag for Customer. When set to true, Customer is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomer() As Boolean
			Get
				Return _alwaysFetchCustomer
			End Get
			Set
				_alwaysFetchCustomer = value
			End Set
		End Property

		''' <summary> Gets / sets the flag that Customer already has been fetched. Setting it to false removes the reference.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomer() As Boolean
			Get
				Return _alreadyFetchedCustomer
			End Get
			Set
				If _alreadyFetchedCustomer AndAlso Not value Then
					_customer = Nothing
				End If
				_alreadyFetchedCustomer = value
			End Set
		End Property

		''' <summary>Returns true if the property Customer returns a new instance if no related entity is found. If false is returned, it will return Nothing</summary>
		<Browsable(False)> _
		Public Property CustomerReturnsNewIfNotFound() As Boolean
			Get
				Return _customerReturnsNewIfNotFound
			End Get
			Set
				_customerReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'EmployeeEntity'.<br/><br/></summary>
		<Browsable(False)> _
		Public Overridable Property Employee() As EmployeeEntity
			Get
				Return GetSingleEmployee(False)
			End Get
			Set
				If Me.IsDeserializing Then
					SetupSyncEmployee(value)
				ElseIf value Is Nothing Then
					If Not _employee Is Nothing Then
						_employee.UnsetRelatedEntity(Me, "CustomerSale")
					End If
				ElseIf Not _employee Is value Then
					value.SetRelatedEntity(Me, "CustomerSale")
				End If
			End Set
		End Property

		''' <summary> Gets / sets the lazy loading flag for Employee. When set to true, Employee is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchEmployee() As Boolean
			Get
				Return _alwaysFetchEmployee
			End Get
			Set
				_alwaysFetchEmployee = value
			End Set
		End Property

		''' <summary> Gets / sets the flag that Employee already has been fetched. Setting it to false removes the reference.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployee() As Boolean
			Get
				Return _alreadyFetchedEmployee
			End Get
			Set
				If _alreadyFetchedEmployee AndAlso Not value Then
					_employee = Nothing
				End If
				_alreadyFetchedEmployee = value
			End Set
		End Property

		''' <summary>Returns true if the property Employee returns a new instance if no related entity is found. If false is returned, it will return Nothing</summary>
		<Browsable(False)> _
		Public Property EmployeeReturnsNewIfNotFound() As Boolean
			Get
				Return _employeeReturnsNewIfNotFound
			End Get
			Set
				_employeeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'WarehouseEntity'.<br/><br/></summary>
		<Browsable(False)> _
		Public Overridable Property Warehouse() As WarehouseEntity
			Get
				Return GetSingleWarehouse(False)
			End Get
			Set
				If Me.IsDeserializing Then
					SetupSyncWarehouse(value)
				ElseIf value Is Nothing Then
					If Not _warehouse Is Nothing Then
						_warehouse.UnsetRelatedEntity(Me, "CustomerSale")
					End If
				ElseIf Not _warehouse Is value Then
					value.SetRelatedEntity(Me, "CustomerSale")
				End If
			End Set
		End Property

		''' <summary> Gets / sets the lazy loading flag for Warehouse. When set to true, Warehouse is always refetched from the persistent storage.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchWarehouse() As Boolean
			Get
				Return _alwaysFetchWarehouse
			End Get
			Set
				_alwaysFetchWarehouse = value
			End Set
		End Property

		''' <summary> Gets / sets the flag that Warehouse already has been fetched. Setting it to false removes the reference.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedWarehouse() As Boolean
			Get
				Return _alreadyFetchedWarehouse
			End Get
			Set
				If _alreadyFetchedWarehouse AndAlso Not value Then
					_warehouse = Nothing
				End If
				_alreadyFetchedWarehouse = value
			End Set
		End Property

		''' <summary>Returns true if the property Warehouse returns a new instance if no related entity is found. If false is returned, it will return Nothing</summary>
		<Browsable(False)> _
		Public Property WarehouseReturnsNewIfNotFound() As Boolean
			Get
				Return _warehouseReturnsNewIfNotFound
			End Get
			Set
				_warehouseReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets the type of the hierarchy this entity is in. </summary>
		<Browsable(False), Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary> Gets or sets a value indicating whether this entity is a subtype</summary>
		<Browsable(False), Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the LORLETO.MelvoLor.DAL.EntityType enum value for this entity.</summary>
		<Browsable(False), Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.CustomerSaleEntity)
			End Get
		End Property

#End Region

		''' <summary>Holds the names of the member properties mapped onto related entities.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the names used in the Select Case blocks of this class and
			''' in GetRelationsForField.
			''' </summary>
			Public Shared ReadOnly CashAccount As String = "CashAccount"
			Public Shared ReadOnly Customer As String = "Customer"
			Public Shared ReadOnly Employee As String = "Employee"
			Public Shared ReadOnly Warehouse As String = "Warehouse"
			Public Shared ReadOnly CustomerSaleDetail As String = "CustomerSaleDetail"
			Public Shared ReadOnly InventoryItemCollectionViaCustomerSaleDetail As String = "InventoryItemCollectionViaCustomerSaleDetail"

			''' <summary>
			''' The private constructor means the class only holds names and is never instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
