Option Strict On
Option Explicit On
Imports System
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses


Namespace EntityClasses
	''' <summary>
	''' Base class for the CustomerAssetSaleEntity class.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public MustInherit Class CustomerAssetSaleEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"

        Private WithEvents _customerAssetSaleDetail As CustomerAssetSaleDetailCollection
        Private _alwaysFetchCustomerAssetSaleDetail, _alreadyFetchedCustomerAssetSaleDetail As Boolean
        Private WithEvents _assetCollectionViaCustomerAssetSaleDetail As AssetCollection
        Private _alwaysFetchAssetCollectionViaCustomerAssetSaleDetail, _alreadyFetchedAssetCollectionViaCustomerAssetSaleDetail As Boolean
        Private WithEvents _cashAccount As CashAccountEntity
        Private _alwaysFetchCashAccount, _alreadyFetchedCashAccount, _cashAccountReturnsNewIfNotFound As Boolean
        Private WithEvents _customer As CustomerEntity
        Private _alwaysFetchCustomer, _alreadyFetchedCustomer, _customerReturnsNewIfNotFound As Boolean
        Private WithEvents _employee As EmployeeEntity
        Private _alwaysFetchEmployee, _alreadyFetchedEmployee, _employeeReturnsNewIfNotFound As Boolean
        Private WithEvents _warehouse As WarehouseEntity
        Private _alwaysFetchWarehouse, _alreadyFetchedWarehouse, _warehouseReturnsNewIfNotFound As Boolean

		'/ <summary>Static CPH for custom field hashtable for type.</summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		'/ <summary>Static CPH for custom field hashtables for fields</summary>
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region


        ''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.</summary>
		Shared Sub New()
			' Runs once per type before the first instance, so the custom property dictionaries
			' are shared by all instances and must not be changed per instance.
			SetupCustomPropertyHashtables()
		End Sub
		''' <summary>CTor</summary>
		Public Sub New()
			' No fetch happens. The entity starts as new with empty fields and no validator.
			InitClassEmpty(Nothing)
		End Sub		
		''' <summary>CTor</summary>
		''' <param name="strCustomerAssetSaleId"></param>		
		Public Sub New(ByVal strCustomerAssetSaleId As String)
			' Fetches immediately. An unknown id gives a new entity carrying that id rather than
			' an error.
			InitClassFetch(strCustomerAssetSaleId, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strCustomerAssetSaleId"></param>
		''' <param name="prefetchPathToUse">Prefetch path to use for fetch</param>
		Public Sub New(ByVal strCustomerAssetSaleId As String, ByVal prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strCustomerAssetSaleId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strCustomerAssetSaleId"></param>
		''' <param name="validator">The custom validator object for this CustomerAssetSaleEntity</param>
		Public Sub New(ByVal strCustomerAssetSaleId As String, ByVal validator As IValidator)
			InitClassFetch(strCustomerAssetSaleId, validator, Nothing)
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The base fields are restored first. The members below are read by key name, so their
			' order is free but their names must match GetObjectData.
			MyBase.New(info, context)
			
			' __LLBLGENPRO_USER_CODE_REGION_START CustomDeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
			_customerAssetSaleDetail = DirectCast(info.GetValue("_customerAssetSaleDetail", GetType(CustomerAssetSaleDetailCollection)), CustomerAssetSaleDetailCollection)
			_alwaysFetchCustomerAssetSaleDetail = info.GetBoolean("_alwaysFetchCustomerAssetSaleDetail")
			_alreadyFetchedCustomerAssetSaleDetail = info.GetBoolean("_alreadyFetchedCustomerAssetSaleDetail")
			_assetCollectionViaCustomerAssetSaleDetail = DirectCast(info.GetValue("_assetCollectionViaCustomerAssetSaleDetail", GetType(AssetCollection)), AssetCollection)
			_alwaysFetchAssetCollectionViaCustomerAssetSaleDetail = info.GetBoolean("_alwaysFetchAssetCollectionViaCustomerAssetSaleDetail")
			_alreadyFetchedAssetCollectionViaCustomerAssetSaleDetail = info.GetBoolean("_alreadyFetchedAssetCollectionViaCustomerAssetSaleDetail")
			_cashAccount = DirectCast(info.GetValue("_cashAccount", GetType(CashAccountEntity)), CashAccountEntity)
			' Event handlers are not serialized, so the AfterSave subscription on each restored
			' related entity is added back here. A Nothing reference, as after serializing a
			' deleted entity, gets no handler.
			If (Not _cashAccount Is Nothing) Then
				AddHandler _cashAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			_cashAccountReturnsNewIfNotFound = info.GetBoolean("_cashAccountReturnsNewIfNotFound")
			_alwaysFetchCashAccount = info.GetBoolean("_alwaysFetchCashAccount")
			_alreadyFetchedCashAccount = info.GetBoolean("_alreadyFetchedCashAccount")
			_customer = DirectCast(info.GetValue("_customer", GetType(CustomerEntity)), CustomerEntity)
			If (Not _customer Is Nothing) Then
				AddHandler _customer.AfterSave, AddressOf OnEntityAfterSave
			End If
			_customerReturnsNewIfNotFound = info.GetBoolean("_customerReturnsNewIfNotFound")
			_alwaysFetchCustomer = info.GetBoolean("_alwaysFetchCustomer")
			_alreadyFetchedCustomer = info.GetBoolean("_alreadyFetchedCustomer")
			_employee = DirectCast(info.GetValue("_employee", GetType(EmployeeEntity)), EmployeeEntity)
			If (Not _employee Is Nothing) Then
				AddHandler _employee.AfterSave, AddressOf OnEntityAfterSave
			End If
			_employeeReturnsNewIfNotFound = info.GetBoolean("_employeeReturnsNewIfNotFound")
			_alwaysFetchEmployee = info.GetBoolean("_alwaysFetchEmployee")
			_alreadyFetchedEmployee = info.GetBoolean("_alreadyFetchedEmployee")
			_warehouse = DirectCast(info.GetValue("_warehouse", GetType(WarehouseEntity)), WarehouseEntity)
			If (Not _warehouse Is Nothing) Then
				AddHandler _warehouse.AfterSave, AddressOf OnEntityAfterSave
			End If
			_warehouseReturnsNewIfNotFound = info.GetBoolean("_warehouseReturnsNewIfNotFound")
			_alwaysFetchWarehouse = info.GetBoolean("_alwaysFetchWarehouse")
			_alreadyFetchedWarehouse = info.GetBoolean("_alreadyFetchedWarehouse")

			' Fixup runs only after all members are restored, so it sees the complete related
			' state.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
		
		''' <summary>Performs a desync setup of the FK fields and the entity object references based on <paramref name="fieldIndex"/></summary>
		''' <param name="fieldIndex"></param>
		''' <remarks>Used by HandlePropertyChangedEventForFKField</remarks>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case fieldIndex
				Case CInt(CustomerAssetSaleFieldIndex.StrCashAccountId)
					' When the FK field itself changes, the cached CashAccount no longer matches
					' it. It is detached while the FK is kept (resetFKFields False). Clearing the
					' flag makes the next access load the account for the new id.
					Me.DesetupSyncCashAccount(True, False)
					_alreadyFetchedCashAccount = False
				Case CInt(CustomerAssetSaleFieldIndex.StrCustomerId)
					Me.DesetupSyncCustomer(True, False)
					_alreadyFetchedCustomer = False
				Case CInt(CustomerAssetSaleFieldIndex.StrWarehouseId)
					Me.DesetupSyncWarehouse(True, False)
					_alreadyFetchedWarehouse = False
				Case CInt(CustomerAssetSaleFieldIndex.StrSalesEmployeeId)
					Me.DesetupSyncEmployee(True, False)
					_alreadyFetchedEmployee = False
				Case Else
				    ' Fields that are not foreign keys of this entity go to the base handling
				    ' unchanged.
				    Call MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select			
		End Sub

		''' <summary>Returns the infrastructure singleton for inheritance info.</summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
		
		''' <summary>Method for doing some work after de-serialization has completed.</summary>
		Protected Overrides Sub PostReadXmlFixups()
		    ' After reading XML, a collection counts as fetched only when it has items, and a
		    ' reference only when it is not Nothing. An empty collection or missing reference is
		    ' loaded from the database on first access instead of being treated as known-empty.
		    _alreadyFetchedCustomerAssetSaleDetail = (Me._customerAssetSaleDetail.Count > 0)
		    _alreadyFetchedAssetCollectionViaCustomerAssetSaleDetail = (Me._assetCollectionViaCustomerAssetSaleDetail.Count > 0)
		    _alreadyFetchedCashAccount = (Not Me._cashAccount Is Nothing)
		    _alreadyFetchedCustomer = (Not Me._customer Is Nothing)
		    _alreadyFetchedEmployee = (Not Me._employee Is Nothing)
		    _alreadyFetchedWarehouse = (Not Me._warehouse Is Nothing)

			' __LLBLGENPRO_USER_CODE_REGION_START PostReadXmlFixups
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
		
		''' <summary>Gets the relations the entity has with other entities for the field specified by the name passed</summary>
		''' <param name="fieldName">Name of the field the relations have to be returned for</param>
		''' <returns>RelationCollection with the relations the entity has with other entities for the field passed, or an empty collection if no relations are defined for the field.</returns>
		''' <remarks>full path to field is: FieldOfTypeName. If no fields have to be returned, an empty collection is returned.
		''' </remarks>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return CustomerAssetSaleEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relations of this entity with other entities for the field passed through the fieldname passed</summary>
		''' <param name="fieldName">Fieldname to get the relations of this entity for. Required</param>
		''' <returns>collection of the relations to satisfy the relation needed for the field passed. </returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				Case "CashAccount"
					toReturn.Add(CustomerAssetSaleEntity.Relations.CashAccountEntityUsingStrCashAccountId)
				Case "Customer"
					toReturn.Add(CustomerAssetSaleEntity.Relations.CustomerEntityUsingStrCustomerId)
				Case "Employee"
					toReturn.Add(CustomerAssetSaleEntity.Relations.EmployeeEntityUsingStrSalesEmployeeId)
				Case "Warehouse"
					toReturn.Add(CustomerAssetSaleEntity.Relations.WarehouseEntityUsingStrWarehouseId)
				Case "CustomerAssetSaleDetail"
					toReturn.Add(CustomerAssetSaleEntity.Relations.CustomerAssetSaleDetailEntityUsingStrCustomerAssetSaleId)
				Case "AssetCollectionViaCustomerAssetSaleDetail"
					' The m:n path is two joins: this sale to its details, aliased
					' "CustomerAssetSaleEntity__" and "CustomerAssetSaleDetail_", then those
					' details to Asset. The detail alias links the two relations, and the first
					' alias is reused by the filter in
					' GetMultiAssetCollectionViaCustomerAssetSaleDetail.
					toReturn.Add(CustomerAssetSaleEntity.Relations.CustomerAssetSaleDetailEntityUsingStrCustomerAssetSaleId, "CustomerAssetSaleEntity__", "CustomerAssetSaleDetail_", JoinHint.None)
					toReturn.Add(CustomerAssetSaleDetailEntity.Relations.AssetEntityUsingStrAssetId, "CustomerAssetSaleDetail_", String.Empty, JoinHint.None)

				' An unknown field name falls through and yields an empty collection, not an
				' error.
				Case Else
					' __LLBLGENPRO_USER_CODE_REGION_START GetRelationsForField
				' __LLBLGENPRO_USER_CODE_REGION_END
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim relatedEntity As IEntity = Nothing
			Dim relatedCollection As IEntityCollection = Nothing

			relatedCollection = Nothing
			' An entity marked for deletion is serialized without its related entities and
			' collections. Only the flags travel, and the deserialization constructor then reads
			' Nothing back for these members.
			If Not Me.MarkedForDeletion Then
				relatedCollection = _customerAssetSaleDetail
			End If
			' Every key written here must match a key read in the deserialization constructor.
			' SerializationInfo looks values up by name, so a renamed or missing key fails on
			' deserialization.
			info.AddValue("_customerAssetSaleDetail", relatedCollection)
			info.AddValue("_alwaysFetchCustomerAssetSaleDetail", _alwaysFetchCustomerAssetSaleDetail)
			info.AddValue("_alreadyFetchedCustomerAssetSaleDetail", _alreadyFetchedCustomerAssetSaleDetail)

			relatedCollection = Nothing
			If Not Me.MarkedForDeletion Then
				relatedCollection = _assetCollectionViaCustomerAssetSaleDetail
			End If
			info.AddValue("_assetCollectionViaCustomerAssetSaleDetail", relatedCollection)
			info.AddValue("_alwaysFetchAssetCollectionViaCustomerAssetSaleDetail", _alwaysFetchAssetCollectionViaCustomerAssetSaleDetail)
			info.AddValue("_alreadyFetchedAssetCollectionViaCustomerAssetSaleDetail", _alreadyFetchedAssetCollectionViaCustomerAssetSaleDetail)

			relatedEntity = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntity = _cashAccount
			End If
			info.AddValue("_cashAccount", relatedEntity)
			info.AddValue("_cashAccountReturnsNewIfNotFound", _cashAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCashAccount", _alwaysFetchCashAccount)
			info.AddValue("_alreadyFetchedCashAccount", _alreadyFetchedCashAccount)

			relatedEntity = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntity = _customer
			End If
			info.AddValue("_customer", relatedEntity)
			info.AddValue("_customerReturnsNewIfNotFound", _customerReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCustomer", _alwaysFetchCustomer)
			info.AddValue("_alreadyFetchedCustomer", _alreadyFetchedCustomer)

			relatedEntity = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntity = _employee
			End If
			info.AddValue("_employee", relatedEntity)
			info.AddValue("_employeeReturnsNewIfNotFound", _employeeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchEmployee", _alwaysFetchEmployee)
			info.AddValue("_alreadyFetchedEmployee", _alreadyFetchedEmployee)

			relatedEntity = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntity = _warehouse
			End If
			info.AddValue("_warehouse", relatedEntity)
			info.AddValue("_warehouseReturnsNewIfNotFound", _warehouseReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchWarehouse", _alwaysFetchWarehouse)
			info.AddValue("_alreadyFetchedWarehouse", _alreadyFetchedWarehouse)

			' The base data is added last. Only the names have to be unique, so the order of
			' AddValue calls has no effect.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "CashAccount"
					' The fetched flag is set before the property is assigned. The sync setup
					' below receives _alreadyFetchedCashAccount, and a getter call after this
					' returns the given entity instead of querying.
					_alreadyFetchedCashAccount = True
					Me.CashAccount = DirectCast(entity, CashAccountEntity)
				Case "Customer"
					_alreadyFetchedCustomer = True
					Me.Customer = DirectCast(entity, CustomerEntity)
				Case "Employee"
					_alreadyFetchedEmployee = True
					Me.Employee = DirectCast(entity, EmployeeEntity)
				Case "Warehouse"
					_alreadyFetchedWarehouse = True
					Me.Warehouse = DirectCast(entity, WarehouseEntity)
				Case "CustomerAssetSaleDetail"
					' A Nothing entity still marks the collection as fetched without adding
					' anything. Prefetching an empty result thus stops a later lazy query.
					_alreadyFetchedCustomerAssetSaleDetail = True
					If Not entity Is Nothing Then
						Me.CustomerAssetSaleDetail.Add(DirectCast(entity, CustomerAssetSaleDetailEntity))
					End If
				Case "AssetCollectionViaCustomerAssetSaleDetail"
					_alreadyFetchedAssetCollectionViaCustomerAssetSaleDetail = True
					If Not entity Is Nothing Then
						Me.AssetCollectionViaCustomerAssetSaleDetail.Add(DirectCast(entity, AssetEntity))
					End If
			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "CashAccount"
					' This is the callback side of the sync. It wires the reference without
					' calling back into the related entity.
					SetupSyncCashAccount(relatedEntity)
				Case "Customer"
					SetupSyncCustomer(relatedEntity)
				Case "Employee"
					SetupSyncEmployee(relatedEntity)
				Case "Warehouse"
					SetupSyncWarehouse(relatedEntity)
				Case "CustomerAssetSaleDetail"
					' The asset collection has no case here or in UnsetRelatedEntity, so the m:n
					' list is never synced in memory. It only changes by fetching.
					_customerAssetSaleDetail.Add(DirectCast(relatedEntity, CustomerAssetSaleDetailEntity))
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "CashAccount"
					' signalRelatedEntity is False because the related entity started this call,
					' so signaling it again would loop. The FK fields are reset so
					' StrCashAccountId no longer names the removed account.
					DesetupSyncCashAccount(False, True)
				Case "Customer"
					DesetupSyncCustomer(False, True)
				Case "Employee"
					DesetupSyncEmployee(False, True)
				Case "Warehouse"
					DesetupSyncWarehouse(False, True)
				Case "CustomerAssetSaleDetail"
					' signalRelatedEntityManyToOne is passed through so the caller decides whether
					' the detail entity is told about the removal.
					MyBase.PerformRelatedEntityRemoval(_customerAssetSaleDetail, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' The detail lines reference this sale, yet none are listed here.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' Only the m:1 entities that are loaded in memory are listed. Unloaded ones are absent
			' even when their FK is set.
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

		''' <summary>Gets a List of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			' Only the detail collection is listed. The asset collection is a read-through view
			' over the details and is left out.
			toReturn.Add(_customerAssetSaleDetail)
			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerAssetSaleId">PK value for CustomerAssetSale which data should be fetched into this CustomerAssetSale object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerAssetSaleId As String) As Boolean
			Return FetchUsingPK(strCustomerAssetSaleId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerAssetSaleId">PK value for CustomerAssetSale which data should be fetched into this CustomerAssetSale object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerAssetSaleId As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strCustomerAssetSaleId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerAssetSaleId">PK value for CustomerAssetSale which data should be fetched into this CustomerAssetSale object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was successful.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerAssetSaleId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strCustomerAssetSaleId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strCustomerAssetSaleId">PK value for CustomerAssetSale which data should be fetched into this CustomerAssetSale object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was successful.</param>
		''' <param name="excludedIncludedFields">The list of field indexes to exclude or include from the fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerAssetSaleId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strCustomerAssetSaleId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the Entity from the persistent storage. Refetch is used to re-load an Entity which is marked "Out-of-sync", due to a save action.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' The fetch uses the current StrCustomerAssetSaleId. If the PK was changed in memory,
			' a different row is loaded into this entity.
			Return Fetch(Me.StrCustomerAssetSaleId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As CustomerAssetSaleFieldIndex) As Boolean
			' This reads the field's IsNull flag and not its current value, so it reports how the
			' value was read from storage even after a later set.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As CustomerAssetSaleFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New CustomerAssetSaleRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves all related entities of type 'CustomerAssetSaleDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <returns>Filled collection with all related entities of type 'CustomerAssetSaleDetailEntity'</returns>
		Public Function GetMultiCustomerAssetSaleDetail(ByVal forceFetch As Boolean) As CustomerAssetSaleDetailCollection
			Return GetMultiCustomerAssetSaleDetail(forceFetch, _customerAssetSaleDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'CustomerAssetSaleDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Function GetMultiCustomerAssetSaleDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerAssetSaleDetailCollection
			Return GetMultiCustomerAssetSaleDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves all related entities of type 'CustomerAssetSaleDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>Filled collection with all related entities of type 'CustomerAssetSaleDetailEntity'</returns>
		Public Function GetMultiCustomerAssetSaleDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerAssetSaleDetailCollection
			Return GetMultiCustomerAssetSaleDetail(forceFetch, _customerAssetSaleDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Retrieves all related entities of type 'CustomerAssetSaleDetailEntity' using a relation of type '1:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Overridable Function GetMultiCustomerAssetSaleDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerAssetSaleDetailCollection
			' Same guard as the single-entity getters. Here the flag is set to True after any
			' fetch, even an empty one, so an empty detail list is not queried again unless forced
			' or AlwaysFetch is set.
			If (Not _alreadyFetchedCustomerAssetSaleDetail Or forceFetch Or _alwaysFetchCustomerAssetSaleDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted in this entity's transaction so its query runs on the
				' same connection as this entity.
				If Me.ParticipatesInTransaction AndAlso Not _customerAssetSaleDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(_customerAssetSaleDetail)
				End If
				' Without forceFetch the old contents are not cleared, so fetched rows are merged
				' with what is already in memory, including unsaved additions. With forceFetch the
				' collection is cleared first and those additions are lost.
				_customerAssetSaleDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					' A factory passed here replaces the collection's factory for every later
					' fetch as well, not only for this call.
					_customerAssetSaleDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' The detail rows are selected through their FK to this sale, passed as the one
				' side. Filter only narrows that set further.
				_customerAssetSaleDetail.GetMultiManyToOne(Nothing, Me, Filter)
				' The suppress flag is reset so other GetMulti calls on the same collection clear
				' it as usual.
				_customerAssetSaleDetail.SuppressClearInGetMulti = False
				_alreadyFetchedCustomerAssetSaleDetail = True
			End If
			Return _customerAssetSaleDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CustomerAssetSaleDetail'. These settings will be taken into account when the property CustomerAssetSaleDetail is requested or GetMultiCustomerAssetSaleDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return. When set to 0, this parameter is ignored</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (Nothing), no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersCustomerAssetSaleDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' The settings stay on the collection and only apply at its next fetch. That fetch
			' happens only when the collection is not yet fetched, forced, or AlwaysFetch is set.
			_customerAssetSaleDetail.SortClauses = sortClauses
			_customerAssetSaleDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves all related entities of type 'AssetEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <returns>Filled collection with all related entities of type 'AssetEntity'</returns>
		Public Function GetMultiAssetCollectionViaCustomerAssetSaleDetail(ByVal forceFetch As Boolean) As AssetCollection
			Return GetMultiAssetCollectionViaCustomerAssetSaleDetail(forceFetch, _assetCollectionViaCustomerAssetSaleDetail.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves all related entities of type 'AssetEntity' using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
		''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti() routine.</param>
		''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
		Public Overridable Function GetMultiAssetCollectionViaCustomerAssetSaleDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AssetCollection
			' Same guard as GetMultiCustomerAssetSaleDetail. Once fetched, the asset list is not
			' refreshed when detail lines are added or removed, unless forced or AlwaysFetch is
			' set.
			If (Not _alreadyFetchedAssetCollectionViaCustomerAssetSaleDetail Or forceFetch Or _alwaysFetchAssetCollectionViaCustomerAssetSaleDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _assetCollectionViaCustomerAssetSaleDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(_assetCollectionViaCustomerAssetSaleDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The PK filter uses the alias "CustomerAssetSaleEntity__", which
				' GetRelationsForField gives this entity in the m:n join. Both strings must change
				' together or the filter will not bind to the joined table.
				filter.Add(New FieldCompareValuePredicate(CustomerAssetSaleFields.StrCustomerAssetSaleId, ComparisonOperator.Equal, Me.StrCustomerAssetSaleId, "CustomerAssetSaleEntity__"))
				_assetCollectionViaCustomerAssetSaleDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_assetCollectionViaCustomerAssetSaleDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' The assets are reached by joining through the detail table. An asset sold on
				' several lines of this sale can therefore come back once per line.
				_assetCollectionViaCustomerAssetSaleDetail.GetMulti(filter, GetRelationsForField("AssetCollectionViaCustomerAssetSaleDetail"))
				_assetCollectionViaCustomerAssetSaleDetail.SuppressClearInGetMulti = False
				_alreadyFetchedAssetCollectionViaCustomerAssetSaleDetail = True
			End If
			Return _assetCollectionViaCustomerAssetSaleDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'AssetCollectionViaCustomerAssetSaleDetail'. These settings will be taken into account when the property AssetCollectionViaCustomerAssetSaleDetail is requested or GetMultiAssetCollectionViaCustomerAssetSaleDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items to return. When set to 0, this parameter is ignored</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified (Nothing), no sorting is applied.</param>
		Public Overridable Sub SetCollectionParametersAssetCollectionViaCustomerAssetSaleDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Same rule: the settings apply only at the next m:n fetch.
			_assetCollectionViaCustomerAssetSaleDetail.SortClauses = sortClauses
			_assetCollectionViaCustomerAssetSaleDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves the related entity of type 'CashAccountEntity', using a relation of type 'm:1'</summary>
		''' <returns>A fetched entity of type 'CashAccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCashAccount() As CashAccountEntity
			Return GetSingleCashAccount(False)
		End Function

		''' <summary>Retrieves the related entity of type 'CashAccountEntity', using a relation of type 'm:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CashAccountEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCashAccount(ByVal forceFetch As Boolean) As CashAccountEntity
			' A fetch runs when the reference was never fetched, when forced, or when AlwaysFetch
			' is set. It never runs while serializing, deserializing or in design mode, so those
			' phases only see the current _cashAccount, which may be Nothing.
			If (Not _alreadyFetchedCashAccount Or forceFetch Or _alwaysFetchCashAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As CashAccountEntity
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CashAccountEntityUsingStrCashAccountId)
				newEntity = New CashAccountEntity()
				' The new entity is enlisted before FetchUsingPK, so the lookup runs inside the
				' same transaction as this entity. It is removed again further down if nothing was
				' found.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrCashAccountId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						' With an active context, the context's instance for that PK replaces the
						' fresh copy. This keeps one object per PK inside the context instead of a
						' duplicate.
						newEntity = DirectCast(Me.ActiveContext.Get(newEntity), CashAccountEntity)
					End If
					Me.CashAccount = newEntity
				ElseIf _cashAccountReturnsNewIfNotFound Then
					' If lazy loading was suppressed, an existing in-memory reference is kept. An
					' empty entity is only put in place when there was none.
					If performLazyLoading OrElse (Not performLazyLoading AndAlso _cashAccount Is Nothing) Then
						Me.CashAccount = newEntity
					End If
				Else
					' With ReturnsNewIfNotFound off, a failed lookup clears any reference held
					' before. This runs through the property setter, so the previous entity is
					' unset on its side too.
					Me.CashAccount = Nothing
				End If
				' The flag copies the fetch result, so a miss or a suppressed lazy load leaves it
				' False. Every later access then queries the database again until a row is found.
				_alreadyFetchedCashAccount = fetchResult
				' The unused new entity is taken back out of the transaction so a failed lookup
				' leaves nothing enlisted.
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _cashAccount
		End Function

		''' <summary>Retrieves the related entity of type 'CustomerEntity', using a relation of type 'm:1'</summary>
		''' <returns>A fetched entity of type 'CustomerEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCustomer() As CustomerEntity
			Return GetSingleCustomer(False)
		End Function

		''' <summary>Retrieves the related entity of type 'CustomerEntity', using a relation of type 'm:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CustomerEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCustomer(ByVal forceFetch As Boolean) As CustomerEntity
			' Same lazy-load rules as GetSingleCashAccount, applied to StrCustomerId. A miss
			' returns an empty CustomerEntity by default and keeps the flag False, so each access
			' retries.
			If (Not _alreadyFetchedCustomer Or forceFetch Or _alwaysFetchCustomer) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As CustomerEntity
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CustomerEntityUsingStrCustomerId)
				newEntity = New CustomerEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrCustomerId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = DirectCast(Me.ActiveContext.Get(newEntity), CustomerEntity)
					End If
					Me.Customer = newEntity
				ElseIf _customerReturnsNewIfNotFound Then
					' Without lazy loading, an existing Customer reference is kept and only a
					' missing one is replaced by the empty entity.
					If performLazyLoading OrElse (Not performLazyLoading AndAlso _customer Is Nothing) Then
						Me.Customer = newEntity
					End If
				Else
					Me.Customer = Nothing
				End If
				_alreadyFetchedCustomer = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _customer
		End Function

		''' <summary>Retrieves the related entity of type 'EmployeeEntity', using a relation of type 'm:1'</summary>
		''' <returns>A fetched entity of type 'EmployeeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleEmployee() As EmployeeEntity
			Return GetSingleEmployee(False)
		End Function

		''' <summary>Retrieves the related entity of type 'EmployeeEntity', using a relation of type 'm:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'EmployeeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleEmployee(ByVal forceFetch As Boolean) As EmployeeEntity
			' Same lazy-load rules as GetSingleCashAccount, keyed on StrSalesEmployeeId rather
			' than a field named after Employee.
			If (Not _alreadyFetchedEmployee Or forceFetch Or _alwaysFetchEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As EmployeeEntity
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.EmployeeEntityUsingStrSalesEmployeeId)
				newEntity = New EmployeeEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrSalesEmployeeId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = DirectCast(Me.ActiveContext.Get(newEntity), EmployeeEntity)
					End If
					Me.Employee = newEntity
				ElseIf _employeeReturnsNewIfNotFound Then
					If performLazyLoading OrElse (Not performLazyLoading AndAlso _employee Is Nothing) Then
						Me.Employee = newEntity
					End If
				Else
					Me.Employee = Nothing
				End If
				_alreadyFetchedEmployee = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _employee
		End Function

		''' <summary>Retrieves the related entity of type 'WarehouseEntity', using a relation of type 'm:1'</summary>
		''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleWarehouse() As WarehouseEntity
			Return GetSingleWarehouse(False)
		End Function

		''' <summary>Retrieves the related entity of type 'WarehouseEntity', using a relation of type 'm:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'WarehouseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleWarehouse(ByVal forceFetch As Boolean) As WarehouseEntity
			' Same lazy-load rules as GetSingleCashAccount, keyed on StrWarehouseId.
			If (Not _alreadyFetchedWarehouse Or forceFetch Or _alwaysFetchWarehouse) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As WarehouseEntity
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.WarehouseEntityUsingStrWarehouseId)
				newEntity = New WarehouseEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrWarehouseId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = DirectCast(Me.ActiveContext.Get(newEntity), WarehouseEntity)
					End If
					Me.Warehouse = newEntity
				ElseIf _warehouseReturnsNewIfNotFound Then
					If performLazyLoading OrElse (Not performLazyLoading AndAlso _warehouse Is Nothing) Then
						Me.Warehouse = newEntity
					End If
				Else
					Me.Warehouse = Nothing
				End If
				_alreadyFetchedWarehouse = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _warehouse
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			_customerAssetSaleDetail.ActiveContext = Me.ActiveContext
			_assetCollectionViaCustomerAssetSaleDetail.ActiveContext = Me.ActiveContext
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

		''' <summary>Performs the insert action of a new Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' The DirectCast ties these methods to CreateDAOInstance. An override returning
			' another DAO type would throw InvalidCastException on every insert or update.
			Dim dao As CustomerAssetSaleDAO = DirectCast(CreateDAOInstance(), CustomerAssetSaleDAO)
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As CustomerAssetSaleDAO = DirectCast(CreateDAOInstance(), CustomerAssetSaleDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As CustomerAssetSaleDAO = DirectCast(CreateDAOInstance(), CustomerAssetSaleDAO)
			' The restriction is added to the UPDATE, so rows it does not match are not updated.
			' This is what makes concurrency checks possible.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			' For a new entity, Fields exist before InitClassMembers, the reverse of
			' InitClassFetch.
			Me.Fields = CreateFields()
			Me.IsNew = True
			Me.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerAssetSaleEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or Nothing</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			' The keys are the same names used by the Select Case blocks and by MemberNames. A
			' renamed key breaks lookups made by name.
			toReturn.Add("CashAccount", _cashAccount)
			toReturn.Add("Customer", _customer)
			toReturn.Add("Employee", _employee)
			toReturn.Add("Warehouse", _warehouse)
			toReturn.Add("CustomerAssetSaleDetail", _customerAssetSaleDetail)
			toReturn.Add("AssetCollectionViaCustomerAssetSaleDetail", _assetCollectionViaCustomerAssetSaleDetail)
			Return toReturn
		End Function

		''' <summary>Initializes the the entity and fetches the data related to the entity in this entity.</summary>
		''' <param name="strCustomerAssetSaleId">PK value for CustomerAssetSale which data should be fetched into this CustomerAssetSale object</param>
		''' <param name="validator">The validator object for this CustomerAssetSaleEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(ByVal strCustomerAssetSaleId As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			' Here InitClassMembers runs before Fields is created, while InitClassEmpty does the
			' reverse. Code added to InitClassMembers or OnInitClassMembersComplete must not rely
			' on Fields when constructed through this path.
			InitClassMembers()
			Me.Fields = CreateFields()
			Dim wasSuccesful As Boolean = Fetch(strCustomerAssetSaleId, prefetchPathToUse, Nothing, Nothing)
			' An id that matches no row does not throw. The entity comes back marked new, with the
			' requested PK already written into its fields, so a later save inserts it under that
			' id.
			Me.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			' Only the detail collection knows its containing entity. That lets the collection tie
			' added entities back to this sale, while the asset collection is a plain, unlinked
			' list.
			_customerAssetSaleDetail = New CustomerAssetSaleDetailCollection(New CustomerAssetSaleDetailEntityFactory())
			_customerAssetSaleDetail.SetContainingEntityInfo(Me, "CustomerAssetSale")
			_alwaysFetchCustomerAssetSaleDetail = False
			_alreadyFetchedCustomerAssetSaleDetail = False
			_assetCollectionViaCustomerAssetSaleDetail = New AssetCollection(New AssetEntityFactory())
			_alwaysFetchAssetCollectionViaCustomerAssetSaleDetail = False
			_alreadyFetchedAssetCollectionViaCustomerAssetSaleDetail = False
			_cashAccount = Nothing
			' All four m:1 references default to returning an empty new entity when their FK row
			' is missing.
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

			' Injection runs after all defaults are set, so injected values are not overwritten by
			' the assignments above.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' The type-level dictionary is left empty. Each field below gets its own empty
			' dictionary, keyed by the field's property name.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerAssetSaleId", fieldHashtable)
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
		


		''' <summary> Removes the sync logic for member _cashAccount</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCashAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
		    ' The current reference is passed to the base call so its property-changed handler can
		    ' be removed. The field is cleared only afterwards for that reason.
		    Call Me.PerformDesetupSyncRelatedEntity(_cashAccount, New PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", CustomerAssetSaleEntity.Relations.CashAccountEntityUsingStrCashAccountId, True, signalRelatedEntity, "CustomerAssetSale", resetFKFields, New Integer() { CInt(CustomerAssetSaleFieldIndex.StrCashAccountId) } )
		    _cashAccount = Nothing
		End Sub

		''' <summary> setups the sync logic for member _cashAccount</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCashAccount(ByVal relatedEntity As IEntity)
			' Assigning the instance already held is a no-op. Without this check the FK fields
			' would be reset and the same entity detached and reattached.
			If _cashAccount Is relatedEntity Then
				Return
			End If

			' signal the former set related entity to remove itself if we also have to set the related entity to zero.
			DesetupSyncCashAccount(True, True)

			' The old entity was detached just above with FK reset, so only one entity is ever
			' hooked to this relation. Passing Nothing leaves the reference cleared after that
			' detach.
			_cashAccount = DirectCast(relatedEntity, CashAccountEntity)
			Me.PerformSetupSyncRelatedEntity(_cashAccount, New PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", CustomerAssetSaleEntity.Relations.CashAccountEntityUsingStrCashAccountId, True, _alreadyFetchedCashAccount, New String() {  } )
		End Sub

		''' <summary>Handles property change notifications which occurs when properties in related entities have changed.</summary>
		''' <param name="sender">Sender of event</param>
		''' <param name="e">PropertyChangedEventArgs instance</param>
		Private Sub OnCashAccountPropertyChanged( sender As Object, e As PropertyChangedEventArgs )
			' No property of a related entity is mapped to a field of this entity, so change
			' notifications from CashAccount are received but ignored.
			Select Case e.PropertyName

			End Select
		End Sub
		

		''' <summary> Removes the sync logic for member _customer</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCustomer(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
		    Call Me.PerformDesetupSyncRelatedEntity(_customer, New PropertyChangedEventHandler(AddressOf OnCustomerPropertyChanged), "Customer", CustomerAssetSaleEntity.Relations.CustomerEntityUsingStrCustomerId, True, signalRelatedEntity, "CustomerAssetSale", resetFKFields, New Integer() { CInt(CustomerAssetSaleFieldIndex.StrCustomerId) } )
		    _customer = Nothing
		End Sub

		''' <summary> setups the sync logic for member _customer</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCustomer(ByVal relatedEntity As IEntity)
			' Same no-op rule for the same Customer instance as in SetupSyncCashAccount.
			If _customer Is relatedEntity Then
				Return
			End If

			' signal the former set related entity to remove itself if we also have to set the related entity to zero.
			DesetupSyncCustomer(True, True)

			_customer = DirectCast(relatedEntity, CustomerEntity)
			Me.PerformSetupSyncRelatedEntity(_customer, New PropertyChangedEventHandler(AddressOf OnCustomerPropertyChanged), "Customer", CustomerAssetSaleEntity.Relations.CustomerEntityUsingStrCustomerId, True, _alreadyFetchedCustomer, New String() {  } )
		End Sub

		''' <summary>Handles property change notifications which occurs when properties in related entities have changed.</summary>
		''' <param name="sender">Sender of event</param>
		''' <param name="e">PropertyChangedEventArgs instance</param>
		Private Sub OnCustomerPropertyChanged( sender As Object, e As PropertyChangedEventArgs )
			Select Case e.PropertyName

			End Select
		End Sub
		

		''' <summary> Removes the sync logic for member _employee</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncEmployee(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
		    Call Me.PerformDesetupSyncRelatedEntity(_employee, New PropertyChangedEventHandler(AddressOf OnEmployeePropertyChanged), "Employee", CustomerAssetSaleEntity.Relations.EmployeeEntityUsingStrSalesEmployeeId, True, signalRelatedEntity, "CustomerAssetSale", resetFKFields, New Integer() { CInt(CustomerAssetSaleFieldIndex.StrSalesEmployeeId) } )
		    _employee = Nothing
		End Sub

		''' <summary> setups the sync logic for member _employee</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncEmployee(ByVal relatedEntity As IEntity)
			' Same no-op rule for the same Employee instance.
			If _employee Is relatedEntity Then
				Return
			End If

			' signal the former set related entity to remove itself if we also have to set the related entity to zero.
			DesetupSyncEmployee(True, True)

			_employee = DirectCast(relatedEntity, EmployeeEntity)
			Me.PerformSetupSyncRelatedEntity(_employee, New PropertyChangedEventHandler(AddressOf OnEmployeePropertyChanged), "Employee", CustomerAssetSaleEntity.Relations.EmployeeEntityUsingStrSalesEmployeeId, True, _alreadyFetchedEmployee, New String() {  } )
		End Sub

		''' <summary>Handles property change notifications which occurs when properties in related entities have changed.</summary>
		''' <param name="sender">Sender of event</param>
		''' <param name="e">PropertyChangedEventArgs instance</param>
		Private Sub OnEmployeePropertyChanged( sender As Object, e As PropertyChangedEventArgs )
			Select Case e.PropertyName

			End Select
		End Sub
		

		''' <summary> Removes the sync logic for member _warehouse</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncWarehouse(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
		    Call Me.PerformDesetupSyncRelatedEntity(_warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", CustomerAssetSaleEntity.Relations.WarehouseEntityUsingStrWarehouseId, True, signalRelatedEntity, "CustomerAssetSale", resetFKFields, New Integer() { CInt(CustomerAssetSaleFieldIndex.StrWarehouseId) } )
		    _warehouse = Nothing
		End Sub

		''' <summary> setups the sync logic for member _warehouse</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncWarehouse(ByVal relatedEntity As IEntity)
			' Same no-op rule for the same Warehouse instance.
			If _warehouse Is relatedEntity Then
				Return
			End If

			' signal the former set related entity to remove itself if we also have to set the related entity to zero.
			DesetupSyncWarehouse(True, True)

			_warehouse = DirectCast(relatedEntity, WarehouseEntity)
			Me.PerformSetupSyncRelatedEntity(_warehouse, New PropertyChangedEventHandler(AddressOf OnWarehousePropertyChanged), "Warehouse", CustomerAssetSaleEntity.Relations.WarehouseEntityUsingStrWarehouseId, True, _alreadyFetchedWarehouse, New String() {  } )
		End Sub

		''' <summary>Handles property change notifications which occurs when properties in related entities have changed.</summary>
		''' <param name="sender">Sender of event</param>
		''' <param name="e">PropertyChangedEventArgs instance</param>
		Private Sub OnWarehousePropertyChanged( sender As Object, e As PropertyChangedEventArgs )
			Select Case e.PropertyName

			End Select
		End Sub
		



		''' <summary>
		''' 	Fetches the entity data for this instance from the persistent storage using the primary key after optionally applying a predicate.
		''' </summary>
		''' <param name="strCustomerAssetSaleId">PK value for CustomerAssetSale which data should be fetched into this CustomerAssetSale object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for prefetching the related entities.</param>
		''' <param name="contextToUse">The context to use for the fetch, which will be used for related field/property fetches.</param>
		''' <param name="excludedIncludedFields">The list of field indexes to exclude or include from the fetch</param>
		Private Function Fetch( _
					 ByVal strCustomerAssetSaleId As String, _
		 ByVal prefetchPathToUse As IPrefetchPath, _
		 ByVal contextToUse As Context, _
		 ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim toReturn As Boolean
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
		' The primary key is written into Fields before the DAO call, because FetchExisting reads
		' the key from this entity's own fields. ForcedCurrentValueWrite is used so the write goes
		' in even though the field is the PK.
		Me.Fields(CInt(CustomerAssetSaleFieldIndex.StrCustomerAssetSaleId)).ForcedCurrentValueWrite(strCustomerAssetSaleId)

				dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success means the DAO left the fields in the Fetched state. An id with no
				' matching row leaves another state, so the result is False and no exception is
				' raised.
				toReturn = (Me.Fields.State = EntityState.Fetched)
			Finally
				' OnFetchComplete sits in Finally, so it runs even when OnFetch or FetchExisting
				' throws. Any exception still reaches the caller after that.
				OnFetchComplete()
			End Try
			Return toReturn
		End Function

		#Region "Custom Entity code"
		' __LLBLGENPRO_USER_CODE_REGION_START AdditionalCodeCustomerAssetSaleEntity
		' __LLBLGENPRO_USER_CODE_REGION_END
		#End Region


		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>The requested DAO instance to use, which is CustomerAssetSaleDAO</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateCustomerAssetSaleDAO()
		End Function
		
		''' <summary>Creates a new instance of the factory related to this entity</summary>
		''' <returns>factory to create entities of the same type as this entity</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New CustomerAssetSaleEntityFactory()
		End Function


#Region "Property Accessors"
		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As CustomerAssetSaleRelations
			Get
				' Every access builds a new CustomerAssetSaleRelations.
				Return New CustomerAssetSaleRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CustomerAssetSaleDetail' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathCustomerAssetSaleDetail() As IPrefetchPathElement
			Get
				' GetRelationsForField returns a single relation for this name. Index 0 is that
				' relation and the cast to IEntityRelation relies on that.
				Return New PrefetchPathElement(New CustomerAssetSaleDetailCollection(), DirectCast(GetRelationsForField("CustomerAssetSaleDetail")(0), IEntityRelation), CInt(EntityType.CustomerAssetSaleEntity), CInt(EntityType.CustomerAssetSaleDetailEntity), 0, Nothing, Nothing, Nothing, "CustomerAssetSaleDetail", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Asset' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathAssetCollectionViaCustomerAssetSaleDetail() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.CustomerAssetSaleDetailEntityUsingStrCustomerAssetSaleId
				' The start side gets an empty alias here, unlike GetRelationsForField. The detail
				' side keeps "CustomerAssetSaleDetail_" so it lines up with the second relation
				' passed below.
				intermediateRelation.SetAliases(String.Empty, "CustomerAssetSaleDetail_")
				Return New PrefetchPathElement(New AssetCollection(), intermediateRelation, CInt(EntityType.CustomerAssetSaleEntity), CInt(EntityType.AssetEntity), 0, Nothing, Nothing, GetRelationsForField("AssetCollectionViaCustomerAssetSaleDetail"), "AssetCollectionViaCustomerAssetSaleDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CashAccount' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathCashAccount() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CashAccountCollection(), DirectCast(GetRelationsForField("CashAccount")(0), IEntityRelation), CInt(EntityType.CustomerAssetSaleEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, Nothing, "CashAccount", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Customer' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathCustomer() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CustomerCollection(), DirectCast(GetRelationsForField("Customer")(0), IEntityRelation), CInt(EntityType.CustomerAssetSaleEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, Nothing, "Customer", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Employee' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathEmployee() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeeCollection(), DirectCast(GetRelationsForField("Employee")(0), IEntityRelation), CInt(EntityType.CustomerAssetSaleEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, Nothing, "Employee", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Warehouse' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathWarehouse() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New WarehouseCollection(), DirectCast(GetRelationsForField("Warehouse")(0), IEntityRelation), CInt(EntityType.CustomerAssetSaleEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, Nothing, "Warehouse", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns the full name for this entity, which is important for the DAO to find back persistence info for this entity.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "CustomerAssetSaleEntity"
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomerAssetSaleEntityBase.CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type. The returned Hashtable contains per fieldname a hashtable of name-value pairs.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of the type of this entity instance. The returned Hashtable contains per fieldname a hashtable of name-value pairs.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return CustomerAssetSaleEntityBase.FieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity CustomerAssetSale</summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' Read-only: the value can be read but this entity offers no setter for it.
				Return CInt(GetValue(CInt(CustomerAssetSaleFieldIndex.CntId), True))
			End Get
		End Property

		''' <summary>The StrCustomerAssetSaleId property of the Entity CustomerAssetSale</summary>
		Public Overridable Property StrCustomerAssetSaleId() As String
			Get
				Return CStr(GetValue(CInt(CustomerAssetSaleFieldIndex.StrCustomerAssetSaleId), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CustomerAssetSaleFieldIndex.StrCustomerAssetSaleId), value, True)
			End Set
		End Property

		''' <summary>The BlnPaidFullInCash property of the Entity CustomerAssetSale</summary>
		Public Overridable Property BlnPaidFullInCash() As Boolean
			Get
				Return CBool(GetValue(CInt(CustomerAssetSaleFieldIndex.BlnPaidFullInCash), True))
			End Get
			Set(ByVal value As Boolean)
				SetValue(CInt(CustomerAssetSaleFieldIndex.BlnPaidFullInCash), value, True)
			End Set
		End Property

		''' <summary>The BlnDepositToCashAccount property of the Entity CustomerAssetSale</summary>
		Public Overridable Property BlnDepositToCashAccount() As Boolean
			Get
				Return CBool(GetValue(CInt(CustomerAssetSaleFieldIndex.BlnDepositToCashAccount), True))
			End Get
			Set(ByVal value As Boolean)
				SetValue(CInt(CustomerAssetSaleFieldIndex.BlnDepositToCashAccount), value, True)
			End Set
		End Property

		''' <summary>The StrCashAccountId property of the Entity CustomerAssetSale</summary>
		Public Overridable Property StrCashAccountId() As String
			Get
				Return CStr(GetValue(CInt(CustomerAssetSaleFieldIndex.StrCashAccountId), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CustomerAssetSaleFieldIndex.StrCashAccountId), value, True)
			End Set
		End Property

		''' <summary>The DtmDate property of the Entity CustomerAssetSale</summary>
		Public Overridable Property DtmDate() As DateTime
			Get
				Return CDate(GetValue(CInt(CustomerAssetSaleFieldIndex.DtmDate), True))
			End Get
			Set(ByVal value As DateTime)
				SetValue(CInt(CustomerAssetSaleFieldIndex.DtmDate), value, True)
			End Set
		End Property

		''' <summary>The StrLpono property of the Entity CustomerAssetSale</summary>
		Public Overridable Property StrLpono() As String
			Get
				Return CStr(GetValue(CInt(CustomerAssetSaleFieldIndex.StrLpono), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CustomerAssetSaleFieldIndex.StrLpono), value, True)
			End Set
		End Property

		''' <summary>The StrCustomerId property of the Entity CustomerAssetSale</summary>
		Public Overridable Property StrCustomerId() As String
			Get
				Return CStr(GetValue(CInt(CustomerAssetSaleFieldIndex.StrCustomerId), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CustomerAssetSaleFieldIndex.StrCustomerId), value, True)
			End Set
		End Property

		''' <summary>The StrDeliverTo property of the Entity CustomerAssetSale</summary>
		Public Overridable Property StrDeliverTo() As String
			Get
				Return CStr(GetValue(CInt(CustomerAssetSaleFieldIndex.StrDeliverTo), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CustomerAssetSaleFieldIndex.StrDeliverTo), value, True)
			End Set
		End Property

		''' <summary>The StrOriginalDocument property of the Entity CustomerAssetSale</summary>
		Public Overridable Property StrOriginalDocument() As String
			Get
				Return CStr(GetValue(CInt(CustomerAssetSaleFieldIndex.StrOriginalDocument), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CustomerAssetSaleFieldIndex.StrOriginalDocument), value, True)
			End Set
		End Property

		''' <summary>The StrOriginalDocumentType property of the Entity CustomerAssetSale</summary>
		Public Overridable Property StrOriginalDocumentType() As String
			Get
				Return CStr(GetValue(CInt(CustomerAssetSaleFieldIndex.StrOriginalDocumentType), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CustomerAssetSaleFieldIndex.StrOriginalDocumentType), value, True)
			End Set
		End Property

		''' <summary>The StrWarehouseId property of the Entity CustomerAssetSale</summary>
		Public Overridable Property StrWarehouseId() As String
			Get
				Return CStr(GetValue(CInt(CustomerAssetSaleFieldIndex.StrWarehouseId), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CustomerAssetSaleFieldIndex.StrWarehouseId), value, True)
			End Set
		End Property

		''' <summary>The StrRemarks property of the Entity CustomerAssetSale</summary>
		Public Overridable Property StrRemarks() As String
			Get
				Return CStr(GetValue(CInt(CustomerAssetSaleFieldIndex.StrRemarks), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CustomerAssetSaleFieldIndex.StrRemarks), value, True)
			End Set
		End Property

		''' <summary>The DecTransactionDiscount property of the Entity CustomerAssetSale</summary>
		Public Overridable Property DecTransactionDiscount() As Double
			Get
				Return CDbl(GetValue(CInt(CustomerAssetSaleFieldIndex.DecTransactionDiscount), True))
			End Get
			Set(ByVal value As Double)
				SetValue(CInt(CustomerAssetSaleFieldIndex.DecTransactionDiscount), value, True)
			End Set
		End Property

		''' <summary>The IntMaxLineNoDetail property of the Entity CustomerAssetSale</summary>
		Public Overridable Property IntMaxLineNoDetail() As Integer
			Get
				Return CInt(GetValue(CInt(CustomerAssetSaleFieldIndex.IntMaxLineNoDetail), True))
			End Get
			Set(ByVal value As Integer)
				SetValue(CInt(CustomerAssetSaleFieldIndex.IntMaxLineNoDetail), value, True)
			End Set
		End Property

		''' <summary>The BlnPosted property of the Entity CustomerAssetSale</summary>
		Public Overridable Property BlnPosted() As Boolean
			Get
				Return CBool(GetValue(CInt(CustomerAssetSaleFieldIndex.BlnPosted), True))
			End Get
			Set(ByVal value As Boolean)
				SetValue(CInt(CustomerAssetSaleFieldIndex.BlnPosted), value, True)
			End Set
		End Property

		''' <summary>The DtmPostedDate property of the Entity CustomerAssetSale</summary>
		Public Overridable Property DtmPostedDate() As Nullable(Of DateTime)
			Get
				' A null field returns Nothing instead of going through a conversion that expects
				' a value.
				Dim currentValue As Object = GetValue(CInt(CustomerAssetSaleFieldIndex.DtmPostedDate), False)
				If currentValue Is Nothing Then
					Return Nothing
				End If
				Return CType(currentValue, Nullable(Of DateTime))
			End Get
			Set(ByVal value As Nullable(Of DateTime))
				SetValue(CInt(CustomerAssetSaleFieldIndex.DtmPostedDate), value, True)
			End Set
		End Property

		''' <summary>The StrGeneralLedgerId property of the Entity CustomerAssetSale</summary>
		Public Overridable Property StrGeneralLedgerId() As String
			Get
				Return CStr(GetValue(CInt(CustomerAssetSaleFieldIndex.StrGeneralLedgerId), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CustomerAssetSaleFieldIndex.StrGeneralLedgerId), value, True)
			End Set
		End Property

		''' <summary>The BlnPickingListComplete property of the Entity CustomerAssetSale</summary>
		Public Overridable Property BlnPickingListComplete() As Boolean
			Get
				Return CBool(GetValue(CInt(CustomerAssetSaleFieldIndex.BlnPickingListComplete), True))
			End Get
			Set(ByVal value As Boolean)
				SetValue(CInt(CustomerAssetSaleFieldIndex.BlnPickingListComplete), value, True)
			End Set
		End Property

		''' <summary>The DtmExpectedPaymentDate property of the Entity CustomerAssetSale</summary>
		Public Overridable Property DtmExpectedPaymentDate() As Nullable(Of DateTime)
			Get
				' Same null handling as DtmPostedDate.
				Dim currentValue As Object = GetValue(CInt(CustomerAssetSaleFieldIndex.DtmExpectedPaymentDate), False)
				If currentValue Is Nothing Then
					Return Nothing
				End If
				Return CType(currentValue, Nullable(Of DateTime))
			End Get
			Set(ByVal value As Nullable(Of DateTime))
				SetValue(CInt(CustomerAssetSaleFieldIndex.DtmExpectedPaymentDate), value, True)
			End Set
		End Property

		''' <summary>The BlnAllocated property of the Entity CustomerAssetSale</summary>
		Public Overridable Property BlnAllocated() As Boolean
			Get
				Return CBool(GetValue(CInt(CustomerAssetSaleFieldIndex.BlnAllocated), True))
			End Get
			Set(ByVal value As Boolean)
				SetValue(CInt(CustomerAssetSaleFieldIndex.BlnAllocated), value, True)
			End Set
		End Property

		''' <summary>The DecAmountAllocated property of the Entity CustomerAssetSale</summary>
		Public Overridable Property DecAmountAllocated() As Double
			Get
				Return CDbl(GetValue(CInt(CustomerAssetSaleFieldIndex.DecAmountAllocated), True))
			End Get
			Set(ByVal value As Double)
				SetValue(CInt(CustomerAssetSaleFieldIndex.DecAmountAllocated), value, True)
			End Set
		End Property

		''' <summary>The BlnDeposited property of the Entity CustomerAssetSale</summary>
		Public Overridable Property BlnDeposited() As Boolean
			Get
				Return CBool(GetValue(CInt(CustomerAssetSaleFieldIndex.BlnDeposited), True))
			End Get
			Set(ByVal value As Boolean)
				SetValue(CInt(CustomerAssetSaleFieldIndex.BlnDeposited), value, True)
			End Set
		End Property

		''' <summary>The StrBankDepositId property of the Entity CustomerAssetSale</summary>
		Public Overridable Property StrBankDepositId() As String
			Get
				Return CStr(GetValue(CInt(CustomerAssetSaleFieldIndex.StrBankDepositId), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CustomerAssetSaleFieldIndex.StrBankDepositId), value, True)
			End Set
		End Property

		''' <summary>The StrSalesEmployeeId property of the Entity CustomerAssetSale</summary>
		Public Overridable Property StrSalesEmployeeId() As String
			Get
				Return CStr(GetValue(CInt(CustomerAssetSaleFieldIndex.StrSalesEmployeeId), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CustomerAssetSaleFieldIndex.StrSalesEmployeeId), value, True)
			End Set
		End Property

		''' <summary>The BlnVoid property of the Entity CustomerAssetSale</summary>
		Public Overridable Property BlnVoid() As Boolean
			Get
				Return CBool(GetValue(CInt(CustomerAssetSaleFieldIndex.BlnVoid), True))
			End Get
			Set(ByVal value As Boolean)
				SetValue(CInt(CustomerAssetSaleFieldIndex.BlnVoid), value, True)
			End Set
		End Property

		''' <summary>The SintRecVer property of the Entity CustomerAssetSale</summary>
		Public Overridable Property SintRecVer() As Short
			Get
				Return CShort(GetValue(CInt(CustomerAssetSaleFieldIndex.SintRecVer), True))
			End Get
			Set(ByVal value As Short)
				SetValue(CInt(CustomerAssetSaleFieldIndex.SintRecVer), value, True)
			End Set
		End Property

		''' <summary>The DtmDateEntered property of the Entity CustomerAssetSale</summary>
		Public Overridable Property DtmDateEntered() As DateTime
			Get
				Return CDate(GetValue(CInt(CustomerAssetSaleFieldIndex.DtmDateEntered), True))
			End Get
			Set(ByVal value As DateTime)
				SetValue(CInt(CustomerAssetSaleFieldIndex.DtmDateEntered), value, True)
			End Set
		End Property

		''' <summary>The StrUserName property of the Entity CustomerAssetSale</summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CStr(GetValue(CInt(CustomerAssetSaleFieldIndex.StrUserName), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CustomerAssetSaleFieldIndex.StrUserName), value, True)
			End Set
		End Property

		''' <summary>The StrTerminalName property of the Entity CustomerAssetSale</summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CStr(GetValue(CInt(CustomerAssetSaleFieldIndex.StrTerminalName), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CustomerAssetSaleFieldIndex.StrTerminalName), value, True)
			End Set
		End Property

		''' <summary>The StrVer property of the Entity CustomerAssetSale</summary>
		Public Overridable Property StrVer() As String
			Get
				Return CStr(GetValue(CInt(CustomerAssetSaleFieldIndex.StrVer), True))
			End Get
			Set(ByVal value As String)
				SetValue(CInt(CustomerAssetSaleFieldIndex.StrVer), value, True)
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'CustomerAssetSaleDetailEntity' using a relation of type '1:n'. </summary>
		''' <returns>A collection of 'CustomerAssetSaleDetailEntity' which are related to this entity via a relation of type '1:n'</returns>
		Public Overridable ReadOnly Property CustomerAssetSaleDetail() As CustomerAssetSaleDetailCollection
			Get
				Return GetMultiCustomerAssetSaleDetail(False)
			End Get
		End Property

		''' <summary>Any available related entities are fetched using a relation of type '1:n'</summary>
		''' <remarks>Setting this property to true when it's already true has no effect, unless the entity was reset, the connection was lost or the collection was added to in the meantime.</remarks>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerAssetSaleDetail() As Boolean
			Get
				Return _alwaysFetchCustomerAssetSaleDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerAssetSaleDetail = value
			End Set
		End Property

		''' <summary>
		''' Setting this to True without fetching makes the getter return whatever the collection
		''' holds, even if it is empty.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerAssetSaleDetail() As Boolean
			Get
				Return _alreadyFetchedCustomerAssetSaleDetail
			End Get
			Set(ByVal value As Boolean)
				' Switching from True to False clears the collection, unsaved additions included,
				' so the next access reloads it from the database.
				If _alreadyFetchedCustomerAssetSaleDetail AndAlso Not value AndAlso Not (_customerAssetSaleDetail Is Nothing) Then
					_customerAssetSaleDetail.Clear()
				End If
				_alreadyFetchedCustomerAssetSaleDetail = value
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'AssetEntity' using a relation of type 'm:n' with the PersistentRelationCollection named 'CustomerAssetSaleDetail'. If empty, returns an empty EntityCollection.</summary>
		''' <returns>A collection of 'AssetEntity' which are related to this entity via a relation of type 'm:n' with the PersistentRelationCollection named 'CustomerAssetSaleDetail'</returns>
		Public Overridable ReadOnly Property AssetCollectionViaCustomerAssetSaleDetail() As AssetCollection
			Get
				Return GetMultiAssetCollectionViaCustomerAssetSaleDetail(False)
			End Get
		End Property

		''' <summary>Any available related entities are fetched using a relation of type 'm:n' with the PersistentRelationCollection named 'CustomerAssetSaleDetail'</summary>
		''' <remarks>Setting this property to true when it's already true has no effect, unless the entity was reset, the connection was lost or the collection was added to in the meantime.</remarks>
		<Browsable(False)> _
		Public Property AlwaysFetchAssetCollectionViaCustomerAssetSaleDetail() As Boolean
			Get
				Return _alwaysFetchAssetCollectionViaCustomerAssetSaleDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAssetCollectionViaCustomerAssetSaleDetail = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAssetCollectionViaCustomerAssetSaleDetail() As Boolean
			Get
				Return _alreadyFetchedAssetCollectionViaCustomerAssetSaleDetail
			End Get
			Set(ByVal value As Boolean)
				' Switching to False clears the asset list so the next access re-runs the m:n
				' query.
				If _alreadyFetchedAssetCollectionViaCustomerAssetSaleDetail AndAlso Not value AndAlso Not (_assetCollectionViaCustomerAssetSaleDetail Is Nothing) Then
					_assetCollectionViaCustomerAssetSaleDetail.Clear()
				End If
				_alreadyFetchedAssetCollectionViaCustomerAssetSaleDetail = value
			End Set
		End Property

		''' <summary>Retrieves the related entity of type 'CashAccountEntity', using a relation of type 'm:1'.</summary>
		''' <returns>A CashAccountEntity if available, otherwise a new entity</returns>
		<Browsable(False)> _
		Public Overridable Property CashAccount() As CashAccountEntity
			Get
				Return GetSingleCashAccount(False)
			End Get
            Set(ByVal value As CashAccountEntity)

				' Sets up Sync logic.
				If Me.IsDeserializing Then
					Me.SetupSyncCashAccount(value)
				Else
					If value Is Nothing Then
						' Setting Nothing when no account is held does nothing. Otherwise the
						' current account is asked to unset this sale.
						If Not _cashAccount Is Nothing Then
							_cashAccount.UnsetRelatedEntity(Me, "CustomerAssetSale")
						End If
					Else
						' value is not Nothing at this point, so this only skips assigning the
						' instance already held.
						If _cashAccount Is Nothing OrElse Not (value Is _cashAccount) Then
							value.SetRelatedEntity(Me, "CustomerAssetSale")
						End If
					End If
				End If
			End Set
		End Property


		<Browsable(False)> _
		Public Property AlwaysFetchCashAccount() As Boolean
			Get
				Return _alwaysFetchCashAccount
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCashAccount = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccount() As Boolean
			Get
				Return _alreadyFetchedCashAccount
			End Get
			Set(ByVal value As Boolean)
				' Switching from True to False drops the cached account so the next access fetches
				' again. The field is cleared directly, without the Desetup path. Setting True
				' does not fetch anything.
				If _alreadyFetchedCashAccount AndAlso Not value Then
					_cashAccount = Nothing
				End If
				_alreadyFetchedCashAccount = value
			End Set
		End Property

		''' <summary>
		''' Defaults to True in InitClassMembers. While True, a CashAccount FK with no matching row
		''' makes the getter return an empty new entity rather than Nothing.
		''' </summary>
		<Browsable(False)> _
		Public Property CashAccountReturnsNewIfNotFound() As Boolean
			Get
				Return _cashAccountReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_cashAccountReturnsNewIfNotFound = value
			End Set
		End Property


		''' <summary>Retrieves the related entity of type 'CustomerEntity', using a relation of type 'm:1'.</summary>
		''' <returns>A CustomerEntity if available, otherwise a new entity</returns>
		<Browsable(False)> _
		Public Overridable Property Customer() As CustomerEntity
			Get
				Return GetSingleCustomer(False)
			End Get
            Set(ByVal value As CustomerEntity)

				' Sets up Sync logic.
				If Me.IsDeserializing Then
					Me.SetupSyncCustomer(value)
				Else
					If value Is Nothing Then
						If Not _customer Is Nothing Then
							_customer.UnsetRelatedEntity(Me, "CustomerAssetSale")
						End If
					Else
						If _customer Is Nothing OrElse Not (value Is _customer) Then
							value.SetRelatedEntity(Me, "CustomerAssetSale")
						End If
					End If
				End If
			End Set
		End Property


		<Browsable(False)> _
		Public Property AlwaysFetchCustomer() As Boolean
			Get
				Return _alwaysFetchCustomer
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomer = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCustomer() As Boolean
			Get
				Return _alreadyFetchedCustomer
			End Get
			Set(ByVal value As Boolean)
				' Switching to False drops the cached customer, as with AlreadyFetchedCashAccount.
				If _alreadyFetchedCustomer AndAlso Not value Then
					_customer = Nothing
				End If
				_alreadyFetchedCustomer = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property CustomerReturnsNewIfNotFound() As Boolean
			Get
				Return _customerReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_customerReturnsNewIfNotFound = value
			End Set
		End Property


		''' <summary>Retrieves the related entity of type 'EmployeeEntity', using a relation of type 'm:1'.</summary>
		''' <returns>A EmployeeEntity if available, otherwise a new entity</returns>
		<Browsable(False)> _
		Public Overridable Property Employee() As EmployeeEntity
			Get
				Return GetSingleEmployee(False)
			End Get
            Set(ByVal value As EmployeeEntity)

				' Sets up Sync logic.
				If Me.IsDeserializing Then
					Me.SetupSyncEmployee(value)
				Else
					If value Is Nothing Then
						If Not _employee Is Nothing Then
							_employee.UnsetRelatedEntity(Me, "CustomerAssetSale")
						End If
					Else
						If _employee Is Nothing OrElse Not (value Is _employee) Then
							value.SetRelatedEntity(Me, "CustomerAssetSale")
						End If
					End If
				End If
			End Set
		End Property


		<Browsable(False)> _
		Public Property AlwaysFetchEmployee() As Boolean
			Get
				Return _alwaysFetchEmployee
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployee = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployee() As Boolean
			Get
				Return _alreadyFetchedEmployee
			End Get
			Set(ByVal value As Boolean)
				' Switching to False drops the cached employee, as with AlreadyFetchedCashAccount.
				If _alreadyFetchedEmployee AndAlso Not value Then
					_employee = Nothing
				End If
				_alreadyFetchedEmployee = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property EmployeeReturnsNewIfNotFound() As Boolean
			Get
				Return _employeeReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_employeeReturnsNewIfNotFound = value
			End Set
		End Property


		''' <summary>Retrieves the related entity of type 'WarehouseEntity', using a relation of type 'm:1'.</summary>
		''' <returns>A WarehouseEntity if available, otherwise a new entity</returns>
		<Browsable(False)> _
		Public Overridable Property Warehouse() As WarehouseEntity
			Get
				Return GetSingleWarehouse(False)
			End Get
            Set(ByVal value As WarehouseEntity)

				' Sets up Sync logic.
				If Me.IsDeserializing Then
					Me.SetupSyncWarehouse(value)
				Else
					If value Is Nothing Then
						If Not _warehouse Is Nothing Then
							_warehouse.UnsetRelatedEntity(Me, "CustomerAssetSale")
						End If
					Else
						If _warehouse Is Nothing OrElse Not (value Is _warehouse) Then
							value.SetRelatedEntity(Me, "CustomerAssetSale")
						End If
					End If
				End If
			End Set
		End Property


		<Browsable(False)> _
		Public Property AlwaysFetchWarehouse() As Boolean
			Get
				Return _alwaysFetchWarehouse
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchWarehouse = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedWarehouse() As Boolean
			Get
				Return _alreadyFetchedWarehouse
			End Get
			Set(ByVal value As Boolean)
				' Switching to False drops the cached warehouse, as with
				' AlreadyFetchedCashAccount.
				If _alreadyFetchedWarehouse AndAlso Not value Then
					_warehouse = Nothing
				End If
				_alreadyFetchedWarehouse = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property WarehouseReturnsNewIfNotFound() As Boolean
			Get
				Return _warehouseReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_warehouseReturnsNewIfNotFound = value
			End Set
		End Property


#End Region

        ''' <summary> Determines which entity (the type) is filling this instance. </summary>
        ''' <remarks> Only usable for entities which are in a hierarchy. </remarks>
        <XmlIgnore(), Browsable(False)> _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As Global.SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
            Get
                Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
            End Get
        End Property

        ''' <summary> Determines whether object is subtype of concerning type which, for this entity means if this entity is a subtype in an inheritance structure </summary>
        ''' <remarks> Only usable for entities which are in a hierarchy. </remarks>
        <Browsable(False), XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>The EntityType of the entity as a numeric value. Determines the entity type of a (perhaps higher-up inherited) type. The value returned will be the same as the EntityType enum value for this entity.</summary>
        <XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() as Integer
			Get
				Return CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerAssetSaleEntity)
			End Get
		End Property


		#Region "Included Code"

		#End Region

		''' <summary>The names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These names must match the strings used in SetRelatedEntityProperty,
			''' SetRelatedEntity, GetRelationsForField and GetRelatedData.
			''' </summary>
			Public Shared ReadOnly CashAccount As String = "CashAccount"
			Public Shared ReadOnly Customer As String = "Customer"
			Public Shared ReadOnly Employee As String = "Employee"
			Public Shared ReadOnly Warehouse As String = "Warehouse"
			Public Shared ReadOnly CustomerAssetSaleDetail As String = "CustomerAssetSaleDetail"
			Public Shared ReadOnly AssetCollectionViaCustomerAssetSaleDetail As String = "AssetCollectionViaCustomerAssetSaleDetail"

			''' <summary>
			''' The private constructor keeps this holder of constants from being instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
