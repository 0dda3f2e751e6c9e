Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the CustomerQuotationEntity class.<br/><br/>
	''' Purpose: Entity base class<br/>
	''' </summary>
	<Serializable()> _
	Public MustInherit Class CustomerQuotationEntityBase
		Inherits CommonEntityBase

		Private WithEvents _customerQuotationDetail As CustomerQuotationDetailCollection
		Private _alwaysFetchCustomerQuotationDetail As Boolean
		Private _alreadyFetchedCustomerQuotationDetail As Boolean
		
		Private WithEvents _inventoryItemCollectionViaCustomerQuotationDetail As InventoryItemCollection
		Private _alwaysFetchInventoryItemCollectionViaCustomerQuotationDetail As Boolean
		Private _alreadyFetchedInventoryItemCollectionViaCustomerQuotationDetail As Boolean
		Private WithEvents _customer As CustomerEntity
		Private _alwaysFetchCustomer As Boolean, _alreadyFetchedCustomer As Boolean, _customerReturnsNewIfNotFound As Boolean
		Private WithEvents _employee As EmployeeEntity
		Private _alwaysFetchEmployee As Boolean, _alreadyFetchedEmployee As Boolean, _employeeReturnsNewIfNotFound As Boolean
		Private WithEvents _warehouse As WarehouseEntity
		Private _alwaysFetchWarehouse As Boolean, _alreadyFetchedWarehouse As Boolean, _warehouseReturnsNewIfNotFound As Boolean
	
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		#Region "Class Constructors, initialization and termination"
		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.</summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strCustomerQuotationId As System.String)
			' Fetches at once. If no row matches, the instance stays new and holds only the key.
			Me.InitClassFetch(strCustomerQuotationId, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal strCustomerQuotationId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strCustomerQuotationId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal strCustomerQuotationId As System.String, ByVal validator As IValidator)
			Me.InitClassFetch(strCustomerQuotationId, validator, Nothing)
		End Sub

		''' <summary>Private CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The keys read here must match those written in GetObjectData. Related members may
			' come back as Nothing, because GetObjectData writes Nothing for an entity marked for
			' deletion.
			MyBase.New(info, context)
			_customerQuotationDetail = CType(info.GetValue("_customerQuotationDetail", GetType(CustomerQuotationDetailCollection)), CustomerQuotationDetailCollection)
			_alwaysFetchCustomerQuotationDetail = info.GetBoolean("_alwaysFetchCustomerQuotationDetail")
			_alreadyFetchedCustomerQuotationDetail = info.GetBoolean("_alreadyFetchedCustomerQuotationDetail")
			_inventoryItemCollectionViaCustomerQuotationDetail = CType(info.GetValue("_inventoryItemCollectionViaCustomerQuotationDetail", GetType(InventoryItemCollection)), InventoryItemCollection)
			_alwaysFetchInventoryItemCollectionViaCustomerQuotationDetail = info.GetBoolean("_alwaysFetchInventoryItemCollectionViaCustomerQuotationDetail")
			_alreadyFetchedInventoryItemCollectionViaCustomerQuotationDetail = info.GetBoolean("_alreadyFetchedInventoryItemCollectionViaCustomerQuotationDetail")
			_customer = CType(info.GetValue("_customer", GetType(CustomerEntity)), CustomerEntity)
			' The AfterSave handler is attached again to each restored related entity that is not
			' Nothing.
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
			' Runs only after every member above has been restored.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		#End Region

		#Region "Class Property Declarations"

		#End Region

		#Region "Class Methods"
		''' <summary>
		''' Runs when a foreign key field itself is changed. The cached related entity is released
		''' with resetFKFields False, so the value just written is kept. Its fetched flag is then
		''' cleared, so the next read loads the entity for the new key. Any other field goes to the
		''' base class.
		''' </summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case CType(fieldIndex, CustomerQuotationFieldIndex)
				Case CustomerQuotationFieldIndex.StrCustomerId
					Me.DesetupSyncCustomer(True, False)
					Me._alreadyFetchedCustomer = False
				Case CustomerQuotationFieldIndex.StrWarehouseId
					Me.DesetupSyncWarehouse(True, False)
					Me._alreadyFetchedWarehouse = False
				Case CustomerQuotationFieldIndex.StrSalesEmployeeId
					Me.DesetupSyncEmployee(True, False)
					Me._alreadyFetchedEmployee = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub
		
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>
		''' After an XML read, the fetched flags are derived from content. An empty collection or a
		''' missing entity counts as not fetched, so the next access loads it from the database.
		''' Both collections must be non-null when this runs.
		''' </summary>
		Protected Overrides Sub PostReadXmlFixups()
			_alreadyFetchedCustomerQuotationDetail = (_customerQuotationDetail.Count > 0)
			_alreadyFetchedInventoryItemCollectionViaCustomerQuotationDetail = (_inventoryItemCollectionViaCustomerQuotationDetail.Count > 0)
			_alreadyFetchedCustomer = (_customer IsNot Nothing)
			_alreadyFetchedEmployee = (_employee IsNot Nothing)
			_alreadyFetchedWarehouse = (_warehouse IsNot Nothing)
		End Sub

		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		Public Overloads Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim relations As RelationCollection = New RelationCollection()

			' An unknown field name yields an empty collection, not an error. The prefetch path
			' properties index (0) into the result, so each name they pass must match a case here.
			Select Case fieldName
				Case "Customer"
					relations.Add(CustomerQuotationEntityBase.Relations.CustomerEntityUsingStrCustomerId)
				Case "Employee"
					relations.Add(CustomerQuotationEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId)
				Case "Warehouse"
					relations.Add(CustomerQuotationEntityBase.Relations.WarehouseEntityUsingStrWarehouseId)
				Case "CustomerQuotationDetail"
					relations.Add(CustomerQuotationEntityBase.Relations.CustomerQuotationDetailEntityUsingStrCustomerQuotationId)
				Case "InventoryItemCollectionViaCustomerQuotationDetail"
					' The m:n path joins the quotation (alias "CustomerQuotationEntity__") to the
					' detail (alias "CustomerQuotationDetail_"), then the detail to the inventory
					' item, which has no alias. The same alias strings are used by the item filter
					' and the item prefetch path, and all of them must stay identical.
					relations.Add(CustomerQuotationEntityBase.Relations.CustomerQuotationDetailEntityUsingStrCustomerQuotationId, "CustomerQuotationEntity__", "CustomerQuotationDetail_", JoinHint.None)
					relations.Add(CustomerQuotationDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "CustomerQuotationDetail_", String.Empty, JoinHint.None)
			End Select

			return relations
		End Function

		''' <summary>Gets all related data objects, keyed by the name of the property they're stored in.</summary>
		''' <returns>All related entities or collections</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' The raw fields are returned, so nothing is lazily loaded. An unloaded single
			' relation comes back as Nothing. The keys match the property names and MemberNames.
			toReturn.Add("Customer", _customer)
			toReturn.Add("Employee", _employee)
			toReturn.Add("Warehouse", _warehouse)
			toReturn.Add("CustomerQuotationDetail", _customerQuotationDetail)
			toReturn.Add("InventoryItemCollectionViaCustomerQuotationDetail", _inventoryItemCollectionViaCustomerQuotationDetail)
			return toReturn
		End Function

#Region "Custom Property Hashtable Setup"
		''' <summary>Initializes the hashtables for the entity type and entity field custom properties.</summary>
		Private Overloads Shared Sub SetupCustomPropertyHashtables()
			' Runs once from the shared constructor, before any instance exists. The type-level
			' dictionary stays empty. Each field name gets its own empty dictionary, keyed by
			' property name. Adding the same name twice would throw from Dictionary.Add.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
		
			' Custom field hashtables 
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerQuotationId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnCreditInvoice", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDelivery", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrReference", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocument", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocumentType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrWarehouseId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnPrinted", fieldHashtable)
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

		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			Dim entity As IEntity = Nothing
			Dim collection As IEntityCollection = Nothing

			collection = Nothing
			' An entity marked for deletion is serialized without its related entities and
			' collections; Nothing is written in their place. The fetch flags are still written.
			' Every key here must match the name read back in the deserialization constructor.
			If Not Me.MarkedForDeletion Then
				collection = _customerQuotationDetail
			End If
			info.AddValue("_customerQuotationDetail", collection)
			info.AddValue("_alwaysFetchCustomerQuotationDetail", _alwaysFetchCustomerQuotationDetail)
			info.AddValue("_alreadyFetchedCustomerQuotationDetail", _alreadyFetchedCustomerQuotationDetail)

			collection = Nothing
			If Not Me.MarkedForDeletion Then
				collection = _inventoryItemCollectionViaCustomerQuotationDetail
			End If
			info.AddValue("_inventoryItemCollectionViaCustomerQuotationDetail", collection)
			info.AddValue("_alwaysFetchInventoryItemCollectionViaCustomerQuotationDetail", _alwaysFetchInventoryItemCollectionViaCustomerQuotationDetail)
			info.AddValue("_alreadyFetchedInventoryItemCollectionViaCustomerQuotationDetail", _alreadyFetchedInventoryItemCollectionViaCustomerQuotationDetail)
			entity = Nothing
			If Not Me.MarkedForDeletion Then
				entity = _customer
			End If
			info.AddValue("_customer", entity)
			info.AddValue("_customerReturnsNewIfNotFound", _customerReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCustomer", _alwaysFetchCustomer)
			info.AddValue("_alreadyFetchedCustomer", _alreadyFetchedCustomer)
			entity = Nothing
			If Not Me.MarkedForDeletion Then
				entity = _employee
			End If
			info.AddValue("_employee", entity)
			info.AddValue("_employeeReturnsNewIfNotFound", _employeeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchEmployee", _alwaysFetchEmployee)
			info.AddValue("_alreadyFetchedEmployee", _alreadyFetchedEmployee)
			entity = Nothing
			If Not Me.MarkedForDeletion Then
				entity = _warehouse
			End If
			info.AddValue("_warehouse", entity)
			info.AddValue("_warehouseReturnsNewIfNotFound", _warehouseReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchWarehouse", _alwaysFetchWarehouse)
			info.AddValue("_alreadyFetchedWarehouse", _alreadyFetchedWarehouse)

			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary> Sets the related entity property to the entity specified. For examples, if the related entity is 'OrderEntity' it will set 'Order' property of this entity to the entity
		''' specified, or create the correct collection to which the entity is related to.</summary>
		''' <param name="entity">Entity to set as a related entity</param>
		''' <param name="propertyName">Name of the property in which the entity is to be set</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Customer"
					' The flag is set before the assignment, and even when entity is Nothing. A
					' prefetch that found no customer therefore does not cause a lazy load on a
					' later read.
					_alreadyFetchedCustomer = True
					Me.Customer = CType(entity, CustomerEntity)

				Case "Employee"
					_alreadyFetchedEmployee = True
					Me.Employee = CType(entity, EmployeeEntity)

				Case "Warehouse"
					_alreadyFetchedWarehouse = True
					Me.Warehouse = CType(entity, WarehouseEntity)

				Case "CustomerQuotationDetail"
					' The flag is set first, so reading the CustomerQuotationDetail property on
					' the next line does not start a lazy fetch unless AlwaysFetch is set. A
					' Nothing entity only marks the collection as fetched. Entities are appended,
					' never replaced.
					_alreadyFetchedCustomerQuotationDetail = True
					If Not entity Is Nothing Then
						Me.CustomerQuotationDetail.Add(CType(entity, CustomerQuotationDetailEntity))
					End If
					
				Case "InventoryItemCollectionViaCustomerQuotationDetail"
					' As with the details, the flag is set first so the property read below does
					' not fetch. A Nothing entity only marks the collection as fetched.
					_alreadyFetchedInventoryItemCollectionViaCustomerQuotationDetail = True
					If Not entity Is Nothing Then
						Me.InventoryItemCollectionViaCustomerQuotationDetail.Add(CType(entity, InventoryItemEntity))
					End If
					
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. For examples, if the related entity is 'OrderEntity' it will set the correct property in this entity
		''' or collection related to the entity specified. Used for prefetch path logic.</summary>
		''' <param name="relatedEntity">Entity to set as a related entity</param>
		''' <param name="fieldName">Name of the field mapped onto the related entity's property in which the entity is to be set</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Single relations are wired through the sync methods. A detail is added straight to
			' the field, bypassing the lazy-loading property. The m:n item collection has no case
			' here, so such calls are ignored.
			Select Case fieldName
				Case "Customer"
					SetupSyncCustomer(relatedEntity)
				Case "Employee"
					SetupSyncEmployee(relatedEntity)
				Case "Warehouse"
					SetupSyncWarehouse(relatedEntity)
				Case "CustomerQuotationDetail"
					_customerQuotationDetail.Add(CType(relatedEntity, CustomerQuotationDetailEntity))
			End Select
		End Sub

		''' <summary>Unsets the related entity property to the entity specified. For examples, if the related entity is 'OrderEntity' it will unset the correct property in this entity
		''' or collection related to the entity specified.</summary>
		''' <param name="relatedEntity">Entity to unset as a related entity</param>
		''' <param name="fieldName">Name of the field mapped onto the related entity's property which has to be unset</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' For single relations the foreign key field is reset (resetFKFields True), and the
			' related entity is not signalled back. A detail is removed through the base class,
			' which receives signalRelatedEntityManyToOne unchanged.
			Select Case fieldName
				Case "Customer"
					DesetupSyncCustomer(False, True)
				Case "Employee"
					DesetupSyncEmployee(False, True)
				Case "Warehouse"
					DesetupSyncWarehouse(False, True)
				Case "CustomerQuotationDetail"
					MyBase.PerformRelatedEntityRemoval(_customerQuotationDetail, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Collects all dependents entities. Only available in .NET 4.0 or higher versions of the framework. Dependents are all the related entities / collections
		''' which have to be saved in the same transaction and/or their fields referenced in ReferentialConstraints defined on this entity.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' This entity reports no depending related entities.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			
			Return toReturn
		End Function

		''' <summary>Collects all dependent entities. Only available in .NET 4.0 or higher versions of the framework. Dependents are all the related entities / collections
		''' which have their fields referenced in ReferentialConstraints defined on this entity.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			' Only related entities currently held are listed. Nothing is fetched to fill this
			' list.
			If Not Me._customer Is Nothing Then
				toReturn.Add(Me._customer)
			End If
			If Not Me._employee Is Nothing Then
				toReturn.Add(Me._employee)
			End If
			If Not Me._warehouse Is Nothing Then
				toReturn.Add(Me._warehouse)
			End If
			Return toReturn
		End Function

		''' <summary>Collects all member collections. Collections which are used as member collections, like the target collection of a M:N relationship. Only available in .NET 4.0 or higher versions of the framework.</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			' Only the detail collection is listed here. The m:n item collection is not.
			toReturn.Add(Me._customerQuotationDetail)
			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage based on the primary key values passed in. Returns true if succeeded, false otherwise.</summary>
		''' <param name="strCustomerQuotationId">PK value for CustomerQuotation which data should be fetched into this CustomerQuotation object</param>
		Public Function FetchUsingPK(ByVal strCustomerQuotationId As System.String) As Boolean
			Return FetchUsingPK(strCustomerQuotationId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this Entity from the persistent storage based on the primary key values passed in. Returns true if succeeded, false otherwise</summary>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="strCustomerQuotationId">PK value for CustomerQuotation which data should be fetched into this CustomerQuotation object</param>
		Public Function FetchUsingPK(ByVal strCustomerQuotationId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strCustomerQuotationId, prefetchPathToUse, Nothing, Nothing)
		End Function
		
		''' <summary>Fetches the contents of this Entity from the persistent storage based on the primary key values passed in. Returns true if succeeded, false otherwise</summary>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="strCustomerQuotationId">PK value for CustomerQuotation which data should be fetched into this CustomerQuotation object</param>
		''' <param name="contextToUse">The context to use for the fetch, which will be used as transaction boundary when executing the fetch.</param>
		Public Function FetchUsingPK(ByVal strCustomerQuotationId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strCustomerQuotationId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this Entity from the persistent storage based on the primary key values passed in. Returns true if succeeded, false otherwise</summary>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="strCustomerQuotationId">PK value for CustomerQuotation which data should be fetched into this CustomerQuotation object</param>
		''' <param name="contextToUse">The context to use for the fetch, which will be used as transaction boundary when executing the fetch.</param>
		''' <param name="excludedIncludedFields">The list of fields to exclude or include from the fetch</param>
		Public Function FetchUsingPK(ByVal strCustomerQuotationId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strCustomerQuotationId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function
		
		''' <summary>Refetches this entity from the persistent storage</summary>
		Public Overrides Function Refetch() As Boolean
			' Uses the key currently in memory. If StrCustomerQuotationId was changed and not
			' saved, this loads a different row. No prefetch path is passed.
			Return Fetch(Me.StrCustomerQuotationId, nothing, nothing, nothing)
		End Function			

		#Region "TestOriginalFieldValueFor and TestCurrentFieldValueFor methods"
		''' <summary>Tests the original value of the field of the fieldIndex specified for null.</summary>
		''' <returns>true if the field is null, false otherwise</returns>
		Public Overloads Function TestOriginalFieldValueForNull(ByVal fieldIndex As CustomerQuotationFieldIndex) As Boolean
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests the current value of the field of the fieldIndex specified for null.</summary>
		''' <returns>true if the field is null, false otherwise</returns>
		Public Overloads Function TestCurrentFieldValueForNull(ByVal fieldIndex As CustomerQuotationFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function
		#End Region
			
		''' <summary>Retrieves all related entities having a relation to this entity. Some related entities will be available using a property on this entity. Using this GetAllRelations() method you
		''' will have all related entities available. The availability of the related entities directly, without using GetMulti() calls on the relations defined on this entity, is depending on the
		''' type of the relation. This information is contained in the concrete Entity class in its docblock.
		''' </summary>
		''' <returns>A list of EntityRelation objects which form the complete set of relations of this entity</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (new CustomerQuotationRelations()).GetAllRelations()
		End Function

		''' <summary>Retrieves all related entities of type 'CustomerQuotationDetailEntity' using a relation of type '1:n'. Depending on the relation and referential constraints, the related entities are
		''' appended to the property or added to the Collection property of the related entity(s) instead of returning them.</summary>
		Public Function GetMultiCustomerQuotationDetail(ByVal forceFetch as Boolean) As CustomerQuotationDetailCollection
			Return GetMultiCustomerQuotationDetail(forceFetch, _customerQuotationDetail.EntityFactoryToUse, nothing)
		End Function
		
		''' <summary>Retrieves all related entities of type 'CustomerQuotationDetailEntity' using a relation of type '1:n'. Depending on the relation and referential constraints, the related entities are
		''' appended to the property or added to the Collection property of the related entity(s) instead of returning them.</summary>
		Public Function GetMultiCustomerQuotationDetail(ByVal forceFetch as Boolean, ByVal entityFactoryToUse as IEntityFactory) As CustomerQuotationDetailCollection
			Return GetMultiCustomerQuotationDetail(forceFetch, entityFactoryToUse, nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'CustomerQuotationDetailEntity' using a relation of type '1:n'. Depending on the relation and referential constraints, the related entities are
		''' appended to the property or added to the Collection property of the related entity(s) instead of returning them.</summary>
		Public Function GetMultiCustomerQuotationDetail(ByVal forceFetch as Boolean, ByVal filter as IPredicateExpression) As CustomerQuotationDetailCollection
			Return GetMultiCustomerQuotationDetail(forceFetch, _customerQuotationDetail.EntityFactoryToUse, filter)
		End Function

		''' <summary>Retrieves all related entities of type 'CustomerQuotationDetailEntity' using a relation of type '1:n'. Depending on the relation and referential constraints, the related entities are
		''' appended to the property or added to the Collection property of the related entity(s) instead of returning them.</summary>
		Public Overridable Function GetMultiCustomerQuotationDetail(ByVal forceFetch as Boolean, ByVal entityFactoryToUse as IEntityFactory, ByVal filter as IPredicateExpression) As CustomerQuotationDetailCollection
			' Reads made while serializing, deserializing or in design mode return the collection
			' as it stands, without touching the database. Otherwise a fetch happens when the
			' collection was not yet fetched, when forceFetch is True, or when AlwaysFetch is set.
			If ( Not _alreadyFetchedCustomerQuotationDetail Or forceFetch Or _alwaysFetchCustomerQuotationDetail) AndAlso Not Me.IsSerializing() AndAlso Not Me.IsDeserializing() AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _customerQuotationDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(_customerQuotationDetail)
				End If
				' Without forceFetch, fetched rows are merged into the existing collection, so
				' entities added in memory survive. With forceFetch, the collection is cleared
				' first. The flag is put back to False right after the fetch.
				_customerQuotationDetail.SuppressClearInGetMulti=not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_customerQuotationDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Passing this entity restricts the details to this quotation's key. The optional
				' filter narrows the result further.
				_customerQuotationDetail.GetMultiManyToOne(Me, Nothing, filter)
				_customerQuotationDetail.SuppressClearInGetMulti=false
				_alreadyFetchedCustomerQuotationDetail = True
			End If
			Return _customerQuotationDetail
		End Function
		
		''' <summary>Sets the collection parameters for the collection for 'CustomerQuotationDetail'. These settings will be taken into account
		''' when the property CustomerQuotationDetail is requested or GetMultiCustomerQuotationDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersCustomerQuotationDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			_customerQuotationDetail.SortClauses=sortClauses
			_customerQuotationDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'InventoryItemEntity' using a relation of type 'm:n'<br/><br/>Related entities: </summary>
		Public Function GetMultiInventoryItemCollectionViaCustomerQuotationDetail(ByVal forceFetch as Boolean) As InventoryItemCollection
			Return GetMultiInventoryItemCollectionViaCustomerQuotationDetail(forceFetch, _inventoryItemCollectionViaCustomerQuotationDetail.EntityFactoryToUse)
		End Function
		
		''' <summary>Retrieves all related entities of type 'InventoryItemEntity' using a relation of type 'm:n'<br/><br/>Related entities: </summary>
		Public Overridable Function GetMultiInventoryItemCollectionViaCustomerQuotationDetail(ByVal forceFetch as Boolean, ByVal entityFactoryToUse as IEntityFactory) As InventoryItemCollection
			' Same guard as the detail collection. While serializing, deserializing or in design
			' mode the collection is returned as is.
			If ( Not _alreadyFetchedInventoryItemCollectionViaCustomerQuotationDetail Or forceFetch Or _alwaysFetchInventoryItemCollectionViaCustomerQuotationDetail) AndAlso Not Me.IsSerializing() AndAlso Not Me.IsDeserializing() AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _inventoryItemCollectionViaCustomerQuotationDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(_inventoryItemCollectionViaCustomerQuotationDetail)
				End If
				Dim filter As IPredicateExpression = new PredicateExpression()
				' The alias "CustomerQuotationEntity__" must equal the one given to the quotation
				' side in GetRelationsForField. Otherwise the predicate names a table that is not
				' in the join.
				filter.Add(New FieldCompareValuePredicate(CustomerQuotationFields.StrCustomerQuotationId, ComparisonOperator.Equal, Me.StrCustomerQuotationId, "CustomerQuotationEntity__"))
				_inventoryItemCollectionViaCustomerQuotationDetail.SuppressClearInGetMulti=not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_inventoryItemCollectionViaCustomerQuotationDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				_inventoryItemCollectionViaCustomerQuotationDetail.GetMulti(filter, GetRelationsForField("InventoryItemCollectionViaCustomerQuotationDetail"))
				_inventoryItemCollectionViaCustomerQuotationDetail.SuppressClearInGetMulti=false
				_alreadyFetchedInventoryItemCollectionViaCustomerQuotationDetail = True
			End If
			Return _inventoryItemCollectionViaCustomerQuotationDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'InventoryItemCollectionViaCustomerQuotationDetail'. These settings will be taken into account
		''' when the property InventoryItemCollectionViaCustomerQuotationDetail is requested or GetMultiInventoryItemCollectionViaCustomerQuotationDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersInventoryItemCollectionViaCustomerQuotationDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the collection parameters
			_inventoryItemCollectionViaCustomerQuotationDetail.SortClauses=sortClauses
			_inventoryItemCollectionViaCustomerQuotationDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves a single related entity of type 'CustomerEntity' which is mapped onto this entity using the field(s) defined in the relation for which the remote fields are referenced
		''' in Fields of this Entity.</summary>
		Public Overridable Function GetSingleCustomer() As CustomerEntity
			Return GetSingleCustomer(false)
		End Function

		''' <summary>Retrieves a single related entity of type 'CustomerEntity' which is mapped onto this entity using the field(s) defined in the relation for which the remote fields are referenced
		''' in Fields of this Entity.</summary>
		''' <param name="forceFetch">if false, it will attempt to re-use an earlier fetched version of the related entity. If true it will discard any changes currently in the
		''' in-memory related entity and will refetch the entity from the persistent storage</param>
		Public Overridable Function GetSingleCustomer(ByVal forceFetch as Boolean) As CustomerEntity
			If( Not _alreadyFetchedCustomer Or forceFetch Or _alwaysFetchCustomer) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' CheckIfLazyLoadingShouldOccur decides whether any database read happens at all.
				' When it returns False, no fetch is made, fetchResult stays False, and the
				' placeholder and not-found rules below apply.
				Dim mustPostLoad as Boolean = Me.CheckIfLazyLoadingShouldOccur(CustomerQuotationEntityBase.Relations.CustomerEntityUsingStrCustomerId)
				Dim concreteFilterValue As CustomerEntity = new CustomerEntity()
				' The probe entity joins the transaction before the fetch, so the read runs inside
				' this entity's transaction. The step after the assignment removes it again when
				' nothing was found, so an unfound placeholder does not stay enlisted.
				If(Me.ParticipatesInTransaction) Then
					Me.Transaction.Add(concreteFilterValue)
				End If
				Dim fetchResult as Boolean = False
				If mustPostLoad Then
					fetchResult = concreteFilterValue.FetchUsingPK(Me.StrCustomerId)
				End If
				If fetchResult Then
					If (Not Me.ActiveContext Is Nothing) Then
						' With an active context, the instance the context already holds for this
						' customer replaces the one just fetched. This keeps one object per row
						' within that context.
						concreteFilterValue = DirectCast(Me.ActiveContext.Get(concreteFilterValue), CustomerEntity)
					End If
					Me.Customer = concreteFilterValue
				Else
					If _customerReturnsNewIfNotFound Then
						' When lazy loading was skipped, a customer already held is kept. A fresh
						' empty CustomerEntity is put in only if nothing is held yet.
						' InitClassMembers sets the flag to True by default, so the Customer
						' property yields an empty new entity rather than Nothing when
						' StrCustomerId matches no row.
						If mustPostLoad OrElse(_customer Is nothing) Then
							Me.Customer = concreteFilterValue
						End If
					Else
						Me.Customer = Nothing
					End If
				End If
				' A miss leaves the fetched flag False. The next read of Customer therefore tries
				' the database again, rather than treating the placeholder entity as the loaded
				' customer.
				_alreadyFetchedCustomer = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(concreteFilterValue)
				End If
			End If
			Return _customer
		End Function

		''' <summary>Retrieves a single related entity of type 'EmployeeEntity' which is mapped onto this entity using the field(s) defined in the relation for which the remote fields are referenced
		''' in Fields of this Entity.</summary>
		Public Overridable Function GetSingleEmployee() As EmployeeEntity
			Return GetSingleEmployee(false)
		End Function

		''' <summary>Retrieves a single related entity of type 'EmployeeEntity' which is mapped onto this entity using the field(s) defined in the relation for which the remote fields are referenced
		''' in Fields of this Entity.</summary>
		''' <param name="forceFetch">if false, it will attempt to re-use an earlier fetched version of the related entity. If true it will discard any changes currently in the
		''' in-memory related entity and will refetch the entity from the persistent storage</param>
		Public Overridable Function GetSingleEmployee(ByVal forceFetch as Boolean) As EmployeeEntity
			' Same rules as GetSingleCustomer, keyed on StrSalesEmployeeId. A miss leaves the flag
			' False. By default it yields an empty new EmployeeEntity. The probe joins and leaves
			' the transaction in the same way.
			If( Not _alreadyFetchedEmployee Or forceFetch Or _alwaysFetchEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim mustPostLoad as Boolean = Me.CheckIfLazyLoadingShouldOccur(CustomerQuotationEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId)
				Dim concreteFilterValue As EmployeeEntity = new EmployeeEntity()
				If(Me.ParticipatesInTransaction) Then
					Me.Transaction.Add(concreteFilterValue)
				End If
				Dim fetchResult as Boolean = False
				If mustPostLoad Then
					fetchResult = concreteFilterValue.FetchUsingPK(Me.StrSalesEmployeeId)
				End If
				If fetchResult Then
					If (Not Me.ActiveContext Is Nothing) Then
						concreteFilterValue = DirectCast(Me.ActiveContext.Get(concreteFilterValue), EmployeeEntity)
					End If
					Me.Employee = concreteFilterValue
				Else
					If _employeeReturnsNewIfNotFound Then
						If mustPostLoad OrElse(_employee Is nothing) Then
							Me.Employee = concreteFilterValue
						End If
					Else
						Me.Employee = Nothing
					End If
				End If
				_alreadyFetchedEmployee = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(concreteFilterValue)
				End If
			End If
			Return _employee
		End Function

		''' <summary>Retrieves a single related entity of type 'WarehouseEntity' which is mapped onto this entity using the field(s) defined in the relation for which the remote fields are referenced
		''' in Fields of this Entity.</summary>
		Public Overridable Function GetSingleWarehouse() As WarehouseEntity
			Return GetSingleWarehouse(false)
		End Function

		''' <summary>Retrieves a single related entity of type 'WarehouseEntity' which is mapped onto this entity using the field(s) defined in the relation for which the remote fields are referenced
		''' in Fields of this Entity.</summary>
		''' <param name="forceFetch">if false, it will attempt to re-use an earlier fetched version of the related entity. If true it will discard any changes currently in the
		''' in-memory related entity and will refetch the entity from the persistent storage</param>
		Public Overridable Function GetSingleWarehouse(ByVal forceFetch as Boolean) As WarehouseEntity
			' Same rules as GetSingleCustomer, keyed on StrWarehouseId. A miss leaves the flag
			' False. By default it yields an empty new WarehouseEntity. The probe joins and leaves
			' the transaction in the same way.
			If( Not _alreadyFetchedWarehouse Or forceFetch Or _alwaysFetchWarehouse) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim mustPostLoad as Boolean = Me.CheckIfLazyLoadingShouldOccur(CustomerQuotationEntityBase.Relations.WarehouseEntityUsingStrWarehouseId)
				Dim concreteFilterValue As WarehouseEntity = new WarehouseEntity()
				If(Me.ParticipatesInTransaction) Then
					Me.Transaction.Add(concreteFilterValue)
				End If
				Dim fetchResult as Boolean = False
				If mustPostLoad Then
					fetchResult = concreteFilterValue.FetchUsingPK(Me.StrWarehouseId)
				End If
				If fetchResult Then
					If (Not Me.ActiveContext Is Nothing) Then
						concreteFilterValue = DirectCast(Me.ActiveContext.Get(concreteFilterValue), WarehouseEntity)
					End If
					Me.Warehouse = concreteFilterValue
				Else
					If _warehouseReturnsNewIfNotFound Then
						If mustPostLoad OrElse(_warehouse Is nothing) Then
							Me.Warehouse = concreteFilterValue
						End If
					Else
						Me.Warehouse = Nothing
					End If
				End If
				_alreadyFetchedWarehouse = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(concreteFilterValue)
				End If
			End If
			Return _warehouse
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Both collections always exist and always join the context. Single related entities
			' join only when one is held.
			_customerQuotationDetail.ActiveContext = Me.ActiveContext
			_inventoryItemCollectionViaCustomerQuotationDetail.ActiveContext = Me.ActiveContext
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

		#End Region

#Region "Custom Entity Base Code"

#Region "Entity Save"

		''' <summary>Implementation of the Save() logic.</summary>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As DaoClasses.CustomerQuotationDAO = CType(CreateDAOInstance(), DaoClasses.CustomerQuotationDAO)
			' The DAO gets the entity's current Transaction, so the insert runs inside it when one
			' is active.
			Return dao.AddNew(Fields, Transaction)
		End Function

		''' <summary>Implementation of the Save() logic.</summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As DaoClasses.CustomerQuotationDAO = CType(CreateDAOInstance(), DaoClasses.CustomerQuotationDAO)
			Return dao.UpdateExisting(Fields, Transaction)
		End Function

		''' <summary>Implementation of the Save() logic.</summary>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As DaoClasses.CustomerQuotationDAO = CType(CreateDAOInstance(), DaoClasses.CustomerQuotationDAO)
			Return dao.UpdateExisting(Fields, Transaction, updateRestriction)
		End Function

#End Region

		''' <summary>Initializes the current instance.</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			Me.OnInitializing()

			Me.Fields = CreateFields()
			Me.IsNew = True
			
			Me.Validator = validatorToUse

			InitClassMembers()

			Me.OnInitialized()
		End Sub

		''' <summary> Creates a new instance of an IEntityFields implementation by using the LLBLGen Pro runtime configured
		''' DQE to point to the database specific entity fields factory.</summary>
		''' <returns>Matching IEntityFields instance.</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerQuotationEntity)
		End Function
		
		''' <summary> Creates a new Transaction object using the preset IsolationLevel and creator name
		''' specified in the developer settings in the designer.</summary>
		''' <param name="levelOfIsolation">IsolationLevel to use for this transaction</param>
		''' <param name="name">Name of the transaction.</param>
		''' <returns>ready to use ITransaction implementation.</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the ITypeDefaultValue in the runtime configured DQE to point to the Adapter specific type default value provider.</summary>
		''' <returns>Matching ITypeDefaultValue instance.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return new TypeDefaultValue()
		End Function

		''' <summary>Initializes the current instance with the entity with the primary key specified.</summary>
		''' <param name="strCustomerQuotationId">PK value for CustomerQuotation which data should be fetched into this CustomerQuotation object</param>
		''' <param name="validator">The validator object for this CustomerQuotationEntity</param>
		''' <remarks>For framework usage.</remarks>
		Protected Overridable Sub InitClassFetch(ByVal strCustomerQuotationId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			Me.OnInitializing()
			Me.Validator = validator

			' Here members are set up before Fields exist, while InitClassEmpty creates Fields
			' first. Code run from dependency injection or OnInitClassMembersComplete cannot count
			' on Fields being set on both paths.
			Me.InitClassMembers()
			Me.Fields = CreateFields()

			' Fetch the entity
			Dim success as Boolean = Fetch(strCustomerQuotationId, prefetchPathToUse, Nothing, Nothing)

			' Successfully fetched the entity state the entity object is in state New for insert and dirty for update
			Me.IsNew = Not success

			' IsNew was just set from the fetch result. A key with no matching row leaves the
			' entity new, so a later save inserts instead of updating.
			Me.OnInitialized()
		End Sub

		''' <summary>Initializes the members of this entity and all the fields.</summary>
		Private Sub InitClassMembers()
			' Setup the collections
			_customerQuotationDetail = New CustomerQuotationDetailCollection(New CustomerQuotationDetailEntityFactory())
			_customerQuotationDetail.SetContainingEntityInfo(Me, "CustomerQuotation")
			_alwaysFetchCustomerQuotationDetail = False
			_alreadyFetchedCustomerQuotationDetail = False
			_inventoryItemCollectionViaCustomerQuotationDetail = New InventoryItemCollection(New InventoryItemEntityFactory())
			_alwaysFetchInventoryItemCollectionViaCustomerQuotationDetail = False
			_alreadyFetchedInventoryItemCollectionViaCustomerQuotationDetail = False

			' Setup the related entities
			_customer = Nothing
			' With these defaults of True, the Customer, Employee and Warehouse properties return
			' a new empty entity instead of Nothing when their key matches no row.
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

#End Region

		#Region "Related entity relation sync code"

		''' <summary>Desetups the syncing for related entity 'Customer' which maps to a single entity.</summary>
		Private Sub DesetupSyncCustomer(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _customer, New PropertyChangedEventHandler(AddressOf OnCustomerPropertyChanged), "Customer", CustomerQuotationEntityBase.Relations.CustomerEntityUsingStrCustomerId, true, signalRelatedEntity, "CustomerQuotation", resetFKFields, new Integer() { CInt(CustomerQuotationFieldIndex.StrCustomerId) } )
			_customer = Nothing
		End Sub

		''' <summary>Event routine which updates internal datamembers which are used as cache for datamembers when the relation for the property Customer has been modified.</summary>
		Private Sub SetupSyncCustomer(ByVal relatedEntity As IEntity)
			' The identity check makes reassigning the instance already held a no-op. The old
			' customer must be released first, with its key field reset. DesetupSyncCustomer ends
			' by setting _customer to Nothing, so running it after storing the new entity would
			' drop the new one.
			If _customer IsNot relatedEntity Then
				DesetupSyncCustomer(true, true)
				_customer = CType(relatedEntity, CustomerEntity)
				' The empty string array means no customer field is mirrored into this entity. The
				' handler is still attached, so DesetupSyncCustomer can later detach the same
				' delegate.
				Me.PerformSetupSyncRelatedEntity( _customer, New PropertyChangedEventHandler( AddressOf OnCustomerPropertyChanged ), "Customer", CustomerQuotationEntityBase.Relations.CustomerEntityUsingStrCustomerId, true, _alreadyFetchedCustomer, new String() { } )
			End If
		End Sub

		''' <summary>Handles property changed events of the entity related to this entity via a RelationType.OneToOne, OneToMany or ManyToMany. The runtime type of sender is
		''' determined and based on that runtime type of the sender an event handler is called which will further handle the event.</summary>
		''' <param name="sender">Sender of the Event</param>
		''' <param name="e">PropertyChangedEventArgs instance, forwarded to the event handlers.</param>
		Private Sub OnCustomerPropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs )
			' No customer property is mirrored, so every change event is ignored. Setup and
			' desetup both build their delegate from this method. .NET delegates compare equal by
			' target and method, which lets the detach match the attached handler.
			Select Case e.PropertyName
				Case Else
					' no op
			End Select
		End Sub

		''' <summary>Desetups the syncing for related entity 'Employee' which maps to a single entity.</summary>
		Private Sub DesetupSyncEmployee(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _employee, New PropertyChangedEventHandler(AddressOf OnEmployeePropertyChanged), "Employee", CustomerQuotationEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, true, signalRelatedEntity, "CustomerQuotation", resetFKFields, new Integer() { CInt(CustomerQuotationFieldIndex.StrSalesEmployeeId) } )
			_employee = Nothing
		End Sub

		''' <summary>Event routine which updates internal datamembers which are used as cache for datamembers when the relation for the property Employee has been modified.</summary>
		Private Sub SetupSyncEmployee(ByVal relatedEntity As IEntity)
			' Same order as SetupSyncCustomer. DesetupSyncEmployee clears _employee, so it must
			' run before the new entity is stored.
			If _employee IsNot relatedEntity Then
				DesetupSyncEmployee(true, true)
				_employee = CType(relatedEntity, EmployeeEntity)
				Me.PerformSetupSyncRelatedEntity( _employee, New PropertyChangedEventHandler( AddressOf OnEmployeePropertyChanged ), "Employee", CustomerQuotationEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, true, _alreadyFetchedEmployee, new String() { } )
			End If
		End Sub

		''' <summary>Handles property changed events of the entity related to this entity via a RelationType.OneToOne, OneToMany or ManyToMany. The runtime type of sender is
		''' determined and based on that runtime type of the sender an event handler is called which will further handle the event.</summary>
		''' <param name="sender">Sender of the Event</param>
		''' <param name="e">PropertyChangedEventArgs instance, forwarded to the event handlers.</param>
		Private Sub OnEmployeePropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs )
			Select Case e.PropertyName
				Case Else
					' no op
			End Select
		End Sub

		''' <summary>Desetups the syncing for related entity 'Warehouse' which maps to a single entity.</summary>
		Private Sub DesetupSyncWarehouse(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", CustomerQuotationEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, true, signalRelatedEntity, "CustomerQuotation", resetFKFields, new Integer() { CInt(CustomerQuotationFieldIndex.StrWarehouseId) } )
			_warehouse = Nothing
		End Sub

		''' <summary>Event routine which updates internal datamembers which are used as cache for datamembers when the relation for the property Warehouse has been modified.</summary>
		Private Sub SetupSyncWarehouse(ByVal relatedEntity As IEntity)
			' Same order as SetupSyncCustomer. DesetupSyncWarehouse clears _warehouse, so it must
			' run before the new entity is stored.
			If _warehouse IsNot relatedEntity Then
				DesetupSyncWarehouse(true, true)
				_warehouse = CType(relatedEntity, WarehouseEntity)
				Me.PerformSetupSyncRelatedEntity( _warehouse, New PropertyChangedEventHandler( AddressOf OnWarehousePropertyChanged ), "Warehouse", CustomerQuotationEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, true, _alreadyFetchedWarehouse, new String() { } )
			End If
		End Sub

		''' <summary>Handles property changed events of the entity related to this entity via a RelationType.OneToOne, OneToMany or ManyToMany. The runtime type of sender is
		''' determined and based on that runtime type of the sender an event handler is called which will further handle the event.</summary>
		''' <param name="sender">Sender of the Event</param>
		''' <param name="e">PropertyChangedEventArgs instance, forwarded to the event handlers.</param>
		Private Sub OnWarehousePropertyChanged( sender As Object, e As System.ComponentModel.PropertyChangedEventArgs )
			Select Case e.PropertyName
				Case Else
					' no op
			End Select
		End Sub

		#End Region	
	
		#Region "Entity Fetcher method"
		Private Function Fetch(ByVal strCustomerQuotationId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList ) As Boolean
			Dim success as Boolean = True
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' Field 1 must be the primary key field. The key is written straight into it, and
				' FetchExisting then loads the row matching that value into this same instance. If
				' the field order of the entity changes, this index has to change with it, or the
				' fetch will look up the wrong column.
				Fields(1).ForcedCurrentValueWrite(strCustomerQuotationId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' A missing row is not an error here. The fields simply do not reach the Fetched
				' state, and False is returned. An exception from the DAO still propagates to the
				' caller, but only after OnFetchComplete has run in the Finally block.
				success = (Me.Fields.State = EntityState.Fetched)
			Finally
				OnFetchComplete()
			End Try
			Return success
		End Function
		#End Region

		''' <summary>Creates a new instance of the DAO class for this entity</summary>
		''' <returns>The DAO instance for this entity type</returns>
		Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
			Return DAOFactory.CreateCustomerQuotationDAO()
		End Function


		''' <summary>Creates a new instance of the entity factory for this entity type.</summary>
		''' <returns>The entity factory for this entity type</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New CustomerQuotationEntityFactory()
		End Function


		#Region "Included Code"

		#End Region	

		''' <summary>Gets the relations object with the navigator relations to other elements of the model. The IRelation implementing instances returned represent the relations as
		''' specified in the model.</summary>
		Public Shared ReadOnly Property Relations() As CustomerQuotationRelations
			Get
				' A new relations object is built on every call.
				Return New CustomerQuotationRelations()
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property
		
		#Region "Prefetch Path code"

		''' <summary>Gets the prefetch path which will fetch this entity and all entities related to it. More information
		''' about prefetch paths can be found in the LLBLgen Pro User manual, in the chapter 'Fetching data'</summary>
		''' <returns>Prefetch path element which forms the path for this prefetch (expression) to the related entities.</returns>
		''' <remarks>It's more efficient to just fetch the related entities, because the collections can then be reused. If you want to refetch with every call
		''' all related entities from the persistent storage, use the Fetch overload which accepts a prefetch path.</remarks>
		Public Shared ReadOnly Property PrefetchPathCustomerQuotationDetail() As IPrefetchPathElement
			Get
				' Index (0) takes the single relation that GetRelationsForField returns for
				' "CustomerQuotationDetail".
				Return New PrefetchPathElement(New CustomerQuotationDetailCollection(), CustomerQuotationEntityBase.GetRelationsForField("CustomerQuotationDetail")(0), CInt(EntityType.CustomerQuotationEntity), CInt(EntityType.CustomerQuotationDetailEntity), 0, Nothing, Nothing,Nothing, "CustomerQuotationDetail", RelationType.OneToMany)

			End Get
		End Property

		''' <summary>Gets the prefetch path which will fetch this entity and all entities related to it. More information
		''' about prefetch paths can be found in the LLBLgen Pro User manual, in the chapter 'Fetching data'</summary>
		''' <returns>Prefetch path element which forms the path for this prefetch (expression) to the related entities.</returns>
		''' <remarks>It's more efficient to just fetch the related entities, because the collections can then be reused. If you want to refetch with every call
		''' all related entities from the persistent storage, use the Fetch overload which accepts a prefetch path.</remarks>
		Public Shared ReadOnly Property PrefetchPathInventoryItemCollectionViaCustomerQuotationDetail() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = CustomerQuotationEntityBase.Relations.CustomerQuotationDetailEntityUsingStrCustomerQuotationId
				' The start side is left unaliased, and the detail side is aliased
				' "CustomerQuotationDetail_". That is where the second relation from
				' GetRelationsForField picks up the join.
				relation.SetAliases(string.Empty, "CustomerQuotationDetail_")

				Return New PrefetchPathElement(New InventoryItemCollection(), relation, CInt(EntityType.CustomerQuotationEntity), CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing , CustomerQuotationEntityBase.GetRelationsForField("InventoryItemCollectionViaCustomerQuotationDetail"), "InventoryItemCollectionViaCustomerQuotationDetail", RelationType.ManyToMany)

			End Get
		End Property

		''' <summary>Gets the prefetch path which will fetch this entity and all entities related to it. More information
		''' about prefetch paths can be found in the LLBLgen Pro User manual, in the chapter 'Fetching data'</summary>
		''' <returns>Prefetch path element which forms the path for this prefetch (expression) to the related entities.</returns>
		''' <remarks>It's more efficient to just fetch the related entities, because the collections can then be reused. If you want to refetch with every call
		''' all related entities from the persistent storage, use the Fetch overload which accepts a prefetch path.</remarks>
		Public Shared ReadOnly Property PrefetchPathCustomer() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CustomerCollection(), CustomerQuotationEntityBase.GetRelationsForField("Customer")(0), CInt(EntityType.CustomerQuotationEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing,Nothing, "Customer", RelationType.ManyToOne)

			End Get
		End Property

		''' <summary>Gets the prefetch path which will fetch this entity and all entities related to it. More information
		''' about prefetch paths can be found in the LLBLgen Pro User manual, in the chapter 'Fetching data'</summary>
		''' <returns>Prefetch path element which forms the path for this prefetch (expression) to the related entities.</returns>
		''' <remarks>It's more efficient to just fetch the related entities, because the collections can then be reused. If you want to refetch with every call
		''' all related entities from the persistent storage, use the Fetch overload which accepts a prefetch path.</remarks>
		Public Shared ReadOnly Property PrefetchPathEmployee() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeeCollection(), CustomerQuotationEntityBase.GetRelationsForField("Employee")(0), CInt(EntityType.CustomerQuotationEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing,Nothing, "Employee", RelationType.ManyToOne)

			End Get
		End Property

		''' <summary>Gets the prefetch path which will fetch this entity and all entities related to it. More information
		''' about prefetch paths can be found in the LLBLgen Pro User manual, in the chapter 'Fetching data'</summary>
		''' <returns>Prefetch path element which forms the path for this prefetch (expression) to the related entities.</returns>
		''' <remarks>It's more efficient to just fetch the related entities, because the collections can then be reused. If you want to refetch with every call
		''' all related entities from the persistent storage, use the Fetch overload which accepts a prefetch path.</remarks>
		Public Shared ReadOnly Property PrefetchPathWarehouse() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New WarehouseCollection(), CustomerQuotationEntityBase.GetRelationsForField("Warehouse")(0), CInt(EntityType.CustomerQuotationEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing,Nothing, "Warehouse", RelationType.ManyToOne)

			End Get
		End Property


		#End Region

		''' <summary>Gets the name of the LLBLGen Pro entity type as string. Currently used to retrieve the class name of the corresponding entity from an entity instance, for use
		''' with resources / code generated enums.</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "CustomerQuotationEntity"
			End Get
		End Property

		<System.ComponentModel.Browsable(false), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		<System.ComponentModel.Browsable(false), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property
		
		''' <summary>The CntId property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' No setter is offered, so this value cannot be assigned through the entity.
				Return CType(GetValue(CustomerQuotationFieldIndex.CntId, True), Integer)
			End Get
		End Property

		''' <summary>The StrCustomerQuotationId property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property StrCustomerQuotationId() As String
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.StrCustomerQuotationId, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerQuotationFieldIndex.StrCustomerQuotationId, value, True)
			End Set
		End Property

		''' <summary>The BlnCreditInvoice property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property BlnCreditInvoice() As Boolean
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.BlnCreditInvoice, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(CustomerQuotationFieldIndex.BlnCreditInvoice, value, True)
			End Set
		End Property

		''' <summary>The DtmDate property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property DtmDate() As Date
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.DtmDate, True), Date)
			End Get
			Set(ByVal value As Date)
				SetValue(CustomerQuotationFieldIndex.DtmDate, value, True)
			End Set
		End Property

		''' <summary>The StrDelivery property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property StrDelivery() As String
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.StrDelivery, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerQuotationFieldIndex.StrDelivery, value, True)
			End Set
		End Property

		''' <summary>The StrReference property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property StrReference() As String
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.StrReference, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerQuotationFieldIndex.StrReference, value, True)
			End Set
		End Property

		''' <summary>The StrCustomerId property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property StrCustomerId() As String
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.StrCustomerId, True), String)
			End Get
			Set(ByVal value As String)
				' A change to this field is handled by PerformDesyncSetupFKFieldChange, which
				' drops the cached Customer and clears its fetched flag.
				SetValue(CustomerQuotationFieldIndex.StrCustomerId, value, True)
			End Set
		End Property

		''' <summary>The StrOriginalDocument property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property StrOriginalDocument() As String
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.StrOriginalDocument, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerQuotationFieldIndex.StrOriginalDocument, value, True)
			End Set
		End Property

		''' <summary>The StrOriginalDocumentType property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property StrOriginalDocumentType() As String
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.StrOriginalDocumentType, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerQuotationFieldIndex.StrOriginalDocumentType, value, True)
			End Set
		End Property

		''' <summary>The StrWarehouseId property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property StrWarehouseId() As String
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.StrWarehouseId, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerQuotationFieldIndex.StrWarehouseId, value, True)
			End Set
		End Property

		''' <summary>The BlnPrinted property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property BlnPrinted() As Boolean
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.BlnPrinted, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(CustomerQuotationFieldIndex.BlnPrinted, value, True)
			End Set
		End Property

		''' <summary>The StrRemarks property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property StrRemarks() As String
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.StrRemarks, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerQuotationFieldIndex.StrRemarks, value, True)
			End Set
		End Property

		''' <summary>The DecTransactionDiscount property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property DecTransactionDiscount() As Double
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.DecTransactionDiscount, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(CustomerQuotationFieldIndex.DecTransactionDiscount, value, True)
			End Set
		End Property

		''' <summary>The IntMaxLineNoDetail property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property IntMaxLineNoDetail() As Integer
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.IntMaxLineNoDetail, True), Integer)
			End Get
			Set(ByVal value As Integer)
				SetValue(CustomerQuotationFieldIndex.IntMaxLineNoDetail, value, True)
			End Set
		End Property

		''' <summary>The BlnPosted property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property BlnPosted() As Boolean
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.BlnPosted, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(CustomerQuotationFieldIndex.BlnPosted, value, True)
			End Set
		End Property

		''' <summary>The DtmPostedDate property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property DtmPostedDate() As System.Nullable(Of Date)
			Get
				' Unlike the other getters, this passes False, so a null column comes back as
				' Nothing rather than a type default.
				Dim value As Object = GetValue(CustomerQuotationFieldIndex.DtmPostedDate, False)
				if(value Is nothing) then
					return nothing
				else
					return CType(value, System.Nullable(Of Date))
				end if
			End Get
			Set(ByVal value As System.Nullable(Of Date))
				SetValue(CustomerQuotationFieldIndex.DtmPostedDate, value, True)
			End Set
		End Property

		''' <summary>The StrSalesEmployeeId property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property StrSalesEmployeeId() As String
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.StrSalesEmployeeId, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerQuotationFieldIndex.StrSalesEmployeeId, value, True)
			End Set
		End Property

		''' <summary>The BlnVoid property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property BlnVoid() As Boolean
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.BlnVoid, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(CustomerQuotationFieldIndex.BlnVoid, value, True)
			End Set
		End Property

		''' <summary>The SintRecVer property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property SintRecVer() As Short
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.SintRecVer, True), Short)
			End Get
			Set(ByVal value As Short)
				SetValue(CustomerQuotationFieldIndex.SintRecVer, value, True)
			End Set
		End Property

		''' <summary>The DtmDateEntered property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property DtmDateEntered() As Date
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.DtmDateEntered, True), Date)
			End Get
			Set(ByVal value As Date)
				SetValue(CustomerQuotationFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property

		''' <summary>The StrUserName property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.StrUserName, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerQuotationFieldIndex.StrUserName, value, True)
			End Set
		End Property

		''' <summary>The StrTerminalName property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.StrTerminalName, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerQuotationFieldIndex.StrTerminalName, value, True)
			End Set
		End Property

		''' <summary>The StrVer property of the Entity CustomerQuotation<br/><br/></summary>
		Public Overridable Property StrVer() As String
			Get
				Return CType(GetValue(CustomerQuotationFieldIndex.StrVer, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerQuotationFieldIndex.StrVer, value, True)
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'CustomerQuotationDetailEntity' using a relation of type '1:n'. Depending on the relation and referential constraints, the related entities are
		''' appended to the property or added to the Collection property of the related entity(s) instead of returning them.</summary>
		Public Overridable ReadOnly Property CustomerQuotationDetail() As CustomerQuotationDetailCollection
			Get
				Return GetMultiCustomerQuotationDetail(False)
			End Get
		End Property
		''' <summary>
		''' When True, every read of CustomerQuotationDetail goes to the database, even after a
		''' fetch.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchCustomerQuotationDetail() As Boolean
			Get
				Return  _alwaysFetchCustomerQuotationDetail
			End Get
			Set
				_alwaysFetchCustomerQuotationDetail = Value
			End Set
		End Property

		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedCustomerQuotationDetail() As Boolean
			Get
				Return  _alreadyFetchedCustomerQuotationDetail
			End Get
			Set
				' Turning the flag from True to False empties the collection, including any
				' entities added in memory. The next read of CustomerQuotationDetail loads it
				' again from the database.
				If _alreadyFetchedCustomerQuotationDetail AndAlso Not value AndAlso(_customerQuotationDetail IsNot Nothing) Then
					_customerQuotationDetail.Clear()
				End If
				_alreadyFetchedCustomerQuotationDetail = Value
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'InventoryItemEntity' using a relation of type 'm:n'.<br/><br/></summary>
		Public Overridable ReadOnly Property InventoryItemCollectionViaCustomerQuotationDetail() As InventoryItemCollection
			Get
				Return GetMultiInventoryItemCollectionViaCustomerQuotationDetail(False)
			End Get
		End Property
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchInventoryItemCollectionViaCustomerQuotationDetail() As Boolean
			Get
				Return  _alwaysFetchInventoryItemCollectionViaCustomerQuotationDetail
			End Get
			Set
				_alwaysFetchInventoryItemCollectionViaCustomerQuotationDetail = Value
			End Set
		End Property

		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedInventoryItemCollectionViaCustomerQuotationDetail() As Boolean
			Get
				Return  _alreadyFetchedInventoryItemCollectionViaCustomerQuotationDetail
			End Get
			Set
				' Turning the flag from True to False empties the item collection. The next read
				' runs the m:n query again.
				If _alreadyFetchedInventoryItemCollectionViaCustomerQuotationDetail AndAlso Not value AndAlso(_inventoryItemCollectionViaCustomerQuotationDetail IsNot Nothing) Then
					_inventoryItemCollectionViaCustomerQuotationDetail.Clear()
				End If
				_alreadyFetchedInventoryItemCollectionViaCustomerQuotationDetail = Value
			End Set
		End Property


		''' <summary>Retrieves a single related entity of type 'CustomerEntity' which is mapped onto this entity using the field(s) defined in the relation for which the remote fields are referenced
		''' in Fields of this Entity.</summary>
		<System.ComponentModel.Browsable(false)> _
		Public Overridable Property Customer() As CustomerEntity
			Get
				Return GetSingleCustomer(False)
			End Get
			Set
				' During deserialization the relation is wired locally through SetupSyncCustomer.
				' Otherwise this setter does not assign _customer itself. It hands the change to
				' the customer entity's SetRelatedEntity or UnsetRelatedEntity under the name
				' "CustomerQuotation". Assigning Nothing while no customer is held, or assigning
				' the instance already held, does nothing.
				If (Me.IsDeserializing) Then
					SetupSyncCustomer(Value)
				Else
					If Value Is Nothing Then
						If _customer IsNot Nothing Then
							_customer.UnsetRelatedEntity(Me, "CustomerQuotation")
						End If
					Else
						If _customer IsNot Value Then
							Value.SetRelatedEntity(Me, "CustomerQuotation")
						End If
					End If
				End If
			End Set
		End Property
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchCustomer() As Boolean
			Get
				Return  _alwaysFetchCustomer
			End Get
			Set
				_alwaysFetchCustomer = Value
			End Set
		End Property

		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedCustomer() As Boolean
			Get
				Return  _alreadyFetchedCustomer
			End Get
			Set
				' Turning the flag from True to False drops the cached reference. StrCustomerId is
				' left as it is, so the next read of Customer fetches by the current key.
				If _alreadyFetchedCustomer AndAlso Not value Then
					_customer = nothing
				End If
				_alreadyFetchedCustomer = Value
			End Set
		End Property

		''' <summary>
		''' When False, a miss sets Customer to Nothing, which also releases a customer held before.
		''' </summary>
		<System.ComponentModel.Browsable(false)> _
		Public Property CustomerReturnsNewIfNotFound() As Boolean
			Get
				Return _customerReturnsNewIfNotFound
			End Get
			Set
				_customerReturnsNewIfNotFound = Value
			End Set
		End Property

		''' <summary>Retrieves a single related entity of type 'EmployeeEntity' which is mapped onto this entity using the field(s) defined in the relation for which the remote fields are referenced
		''' in Fields of this Entity.</summary>
		<System.ComponentModel.Browsable(false)> _
		Public Overridable Property Employee() As EmployeeEntity
			Get
				Return GetSingleEmployee(False)
			End Get
			Set
				' Same routing as the Customer setter. Deserialization syncs locally; otherwise
				' the employee entity is told to set or unset this quotation.
				If (Me.IsDeserializing) Then
					SetupSyncEmployee(Value)
				Else
					If Value Is Nothing Then
						If _employee IsNot Nothing Then
							_employee.UnsetRelatedEntity(Me, "CustomerQuotation")
						End If
					Else
						If _employee IsNot Value Then
							Value.SetRelatedEntity(Me, "CustomerQuotation")
						End If
					End If
				End If
			End Set
		End Property
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchEmployee() As Boolean
			Get
				Return  _alwaysFetchEmployee
			End Get
			Set
				_alwaysFetchEmployee = Value
			End Set
		End Property

		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedEmployee() As Boolean
			Get
				Return  _alreadyFetchedEmployee
			End Get
			Set
				' Turning the flag from True to False drops the cached employee.
				' StrSalesEmployeeId is kept, so the next read fetches by it.
				If _alreadyFetchedEmployee AndAlso Not value Then
					_employee = nothing
				End If
				_alreadyFetchedEmployee = Value
			End Set
		End Property

		<System.ComponentModel.Browsable(false)> _
		Public Property EmployeeReturnsNewIfNotFound() As Boolean
			Get
				Return _employeeReturnsNewIfNotFound
			End Get
			Set
				_employeeReturnsNewIfNotFound = Value
			End Set
		End Property

		''' <summary>Retrieves a single related entity of type 'WarehouseEntity' which is mapped onto this entity using the field(s) defined in the relation for which the remote fields are referenced
		''' in Fields of this Entity.</summary>
		<System.ComponentModel.Browsable(false)> _
		Public Overridable Property Warehouse() As WarehouseEntity
			Get
				Return GetSingleWarehouse(False)
			End Get
			Set
				' Same routing as the Customer setter. Deserialization syncs locally; otherwise
				' the warehouse entity is told to set or unset this quotation.
				If (Me.IsDeserializing) Then
					SetupSyncWarehouse(Value)
				Else
					If Value Is Nothing Then
						If _warehouse IsNot Nothing Then
							_warehouse.UnsetRelatedEntity(Me, "CustomerQuotation")
						End If
					Else
						If _warehouse IsNot Value Then
							Value.SetRelatedEntity(Me, "CustomerQuotation")
						End If
					End If
				End If
			End Set
		End Property
		<System.ComponentModel.Browsable(false)> _
		Public Property AlwaysFetchWarehouse() As Boolean
			Get
				Return  _alwaysFetchWarehouse
			End Get
			Set
				_alwaysFetchWarehouse = Value
			End Set
		End Property

		<System.ComponentModel.Browsable(false)> _
		Public Property AlreadyFetchedWarehouse() As Boolean
			Get
				Return  _alreadyFetchedWarehouse
			End Get
			Set
				' Turning the flag from True to False drops the cached warehouse. StrWarehouseId
				' is kept, so the next read fetches by it.
				If _alreadyFetchedWarehouse AndAlso Not value Then
					_warehouse = nothing
				End If
				_alreadyFetchedWarehouse = Value
			End Set
		End Property

		<System.ComponentModel.Browsable(false)> _
		Public Property WarehouseReturnsNewIfNotFound() As Boolean
			Get
				Return _warehouseReturnsNewIfNotFound
			End Get
			Set
				_warehouseReturnsNewIfNotFound = Value
			End Set
		End Property


		''' <summary>Gets the hierarchytype this entity is in, it will always be 'None'.</summary>
		<System.ComponentModel.Browsable(false), XmlIgnoreAttribute()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets a value for IsSubType, it will always be False.</summary>
		<System.ComponentModel.Browsable(false), XmlIgnoreAttribute()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the numeric value of the entity's type as defined in the static class EntityType.</summary>
		<System.ComponentModel.Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.CustomerQuotationEntity)
			End Get
		End Property

		''' <summary>The names of the related-entity members of this entity.</summary>
		Public NotInheritable Class MemberNames
			Public Shared ReadOnly Customer As String = "Customer"
			Public Shared ReadOnly Employee As String = "Employee"
			Public Shared ReadOnly Warehouse As String = "Warehouse"
			Public Shared ReadOnly CustomerQuotationDetail As String = "CustomerQuotationDetail"
			Public Shared ReadOnly InventoryItemCollectionViaCustomerQuotationDetail As String = "InventoryItemCollectionViaCustomerQuotationDetail"

			''' <summary>
			''' The private constructor keeps MemberNames from being instantiated. It only holds the
			''' shared names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class


		#Region "Included Code"

		#End Region

	End Class
End Namespace
