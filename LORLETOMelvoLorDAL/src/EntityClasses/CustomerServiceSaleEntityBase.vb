Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace EntityClasses
	''' <summary>
	''' Base class for the CustomerServiceSaleEntity class.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public MustInherit Class CustomerServiceSaleEntityBase
		Inherits CommonEntityBase
#Region "Class Member Declarations"
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
		Private WithEvents _cashAccount As CashAccountEntity
		Private _alwaysFetchCashAccount, _alreadyFetchedCashAccount, _cashAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _customer As CustomerEntity
		Private _alwaysFetchCustomer, _alreadyFetchedCustomer, _customerReturnsNewIfNotFound As Boolean
		Private WithEvents _employee As EmployeeEntity
		Private _alwaysFetchEmployee, _alreadyFetchedEmployee, _employeeReturnsNewIfNotFound As Boolean

#End Region

		''' <summary>
		''' Initializes the class members
		''' </summary>
		Shared Sub New()
			' Runs once per type, before first use. The dictionaries it builds are shared by every
			' instance.
			SetupCustomPropertyHashtables()
		End Sub


		''' <summary> CTor</summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub


		''' <summary> CTor</summary>
		''' <param name="strCustomerServiceSaleId">PK value for CustomerServiceSale which data should be fetched into this CustomerServiceSale object</param>
		Public Sub New(ByVal strCustomerServiceSaleId As System.String)
			Me.InitClassFetch(strCustomerServiceSaleId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strCustomerServiceSaleId">PK value for CustomerServiceSale which data should be fetched into this CustomerServiceSale object</param>
		''' <param name="prefetchPathToUse"></param>
		Public Sub New(ByVal strCustomerServiceSaleId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strCustomerServiceSaleId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strCustomerServiceSaleId">PK value for CustomerServiceSale which data should be fetched into this CustomerServiceSale object</param>
		''' <param name="validator">The custom validator object for this CustomerServiceSaleEntity</param>
		Public Sub New(ByVal strCustomerServiceSaleId As System.String, ByVal validator As IValidator)
			Me.InitClassFetch(strCustomerServiceSaleId, validator, Nothing)
		End Sub

		''' <summary> Protected CTor for deserialization</summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The streaming context.</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Keys and types must match those written in GetObjectData. Every restored related
			' entity gets OnEntityAfterSave hooked to its AfterSave event again.
			Me._cashAccount = CType(info.GetValue("_cashAccount", GetType(CashAccountEntity)), CashAccountEntity)
			If (Not Me._cashAccount Is Nothing) Then
				AddHandler Me._cashAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._cashAccountReturnsNewIfNotFound = info.GetBoolean("_cashAccountReturnsNewIfNotFound")
			Me._alwaysFetchCashAccount = info.GetBoolean("_alwaysFetchCashAccount")
			Me._alreadyFetchedCashAccount = info.GetBoolean("_alreadyFetchedCashAccount")
			Me._customer = CType(info.GetValue("_customer", GetType(CustomerEntity)), CustomerEntity)
			If (Not Me._customer Is Nothing) Then
				AddHandler Me._customer.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._customerReturnsNewIfNotFound = info.GetBoolean("_customerReturnsNewIfNotFound")
			Me._alwaysFetchCustomer = info.GetBoolean("_alwaysFetchCustomer")
			Me._alreadyFetchedCustomer = info.GetBoolean("_alreadyFetchedCustomer")
			Me._employee = CType(info.GetValue("_employee", GetType(EmployeeEntity)), EmployeeEntity)
			If (Not Me._employee Is Nothing) Then
				AddHandler Me._employee.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._employeeReturnsNewIfNotFound = info.GetBoolean("_employeeReturnsNewIfNotFound")
			Me._alwaysFetchEmployee = info.GetBoolean("_alwaysFetchEmployee")
			Me._alreadyFetchedEmployee = info.GetBoolean("_alreadyFetchedEmployee")

			' Runs only after all related members and flags are restored, so the base fixup sees
			' the complete object.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary> Will perform the desync setup which is foreseen for the passed in field index.</summary>
		''' <param name="fieldIndex">Index of the field for which to perform the desync setup.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Runs when a foreign key field is changed directly. The related object no longer
			' matches the new key, so it is detached and its fetched flag cleared; the next read
			' then loads the entity for the new key.
			Select Case CType(fieldIndex, CustomerServiceSaleFieldIndex)
				Case CustomerServiceSaleFieldIndex.StrCashAccountId
					' The old related entity is signalled (True), but the FK field is not reset
					' (False), because it already holds the value the caller just set.
					DesetupSyncCashAccount(True, False)
					Me._alreadyFetchedCashAccount = False
				Case CustomerServiceSaleFieldIndex.StrCustomerId
					DesetupSyncCustomer(True, False)
					Me._alreadyFetchedCustomer = False
				Case CustomerServiceSaleFieldIndex.StrSalesEmployeeId
					DesetupSyncEmployee(True, False)
					Me._alreadyFetchedEmployee = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project. </summary>
		''' <returns>Inheritance info provider instance</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Checks all connections to make sure they are still valid and repairs them if required.  Also calls the same routine in all referenced elements.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read the fetched flags follow what was actually read. An included
			' related entity is not fetched again; a missing one is fetched on first access.
			Me._alreadyFetchedCashAccount = (Not Me._cashAccount Is Nothing)
			Me._alreadyFetchedCustomer = (Not Me._customer Is Nothing)
			Me._alreadyFetchedEmployee = (Not Me._employee Is Nothing)
		End Sub

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on. </summary>
		''' <param name="fieldName">Name of the field mapped onto the relation of which the relation objects have to be obtained.</param>
		''' <returns>RelationCollection with relation object(s) which represent the relation the field is maped on</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function


		''' <summary>Returns the relations for this entity for the FieldName passed in. Static so it can be called by other objects of this type, even in derived classes.</summary>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			' A name that matches none of the cases returns an empty collection rather than
			' failing. String matching is exact, so "CashAccount" must be spelled and cased as
			' below.
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				Case "CashAccount"
					toReturn.Add(Relations.CashAccountEntityUsingStrCashAccountId)
				Case "Customer"
					toReturn.Add(Relations.CustomerEntityUsingStrCustomerId)
				Case "Employee"
					toReturn.Add(Relations.EmployeeEntityUsingStrSalesEmployeeId)
			End Select

			Return toReturn
		End Function

		''' <summary>
		''' Gets all related data objects, related to this entity, currently already available in memory in a dictionary:
		''' key is name of the property which is mapped onto the related data, value is the (list of) IEntity object. If
		''' this entity has a single related IEntity instance, it will be returned as a single IEntity instance, otherwise
		''' the method will return a list of IEntity instances. Note that not all related entities are contained in this collection,
		''' only the ones currently in memory for this entity. 
		''' </summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()

			' Reads the fields directly without lazy loading, so a relation that was never loaded
			' appears with the value Nothing rather than being absent.
			toReturn.Add("CashAccount", Me._cashAccount)
			toReturn.Add("Customer", Me._customer)
			toReturn.Add("Employee", Me._employee)

			Return toReturn
		End Function

#Region "ISerializable Members"

		''' <summary> Serializes this entity using the passed SerializationInfo and StreamingContext</summary>
		''' <param name="info">The SerializationInfo to write to.</param>
		''' <param name="context">The steaming context to use.</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' A sale marked for deletion is serialized without its related entities. After
			' deserialization the members are Nothing, but the flags below still carry their old
			' values.
			info.AddValue("_cashAccount", CType(IIf(Me.MarkedForDeletion, Nothing, Me._cashAccount), IEntity))
			info.AddValue("_cashAccountReturnsNewIfNotFound", Me._cashAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCashAccount", Me._alwaysFetchCashAccount)
			info.AddValue("_alreadyFetchedCashAccount", Me._alreadyFetchedCashAccount)
			info.AddValue("_customer", CType(IIf(Me.MarkedForDeletion, Nothing, Me._customer), IEntity))
			info.AddValue("_customerReturnsNewIfNotFound", Me._customerReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCustomer", Me._alwaysFetchCustomer)
			info.AddValue("_alreadyFetchedCustomer", Me._alreadyFetchedCustomer)
			info.AddValue("_employee", CType(IIf(Me.MarkedForDeletion, Nothing, Me._employee), IEntity))
			info.AddValue("_employeeReturnsNewIfNotFound", Me._employeeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchEmployee", Me._alwaysFetchEmployee)
			info.AddValue("_alreadyFetchedEmployee", Me._alreadyFetchedEmployee)
			' The base data is written after the member values. Every key here must match the key
			' read in the deserialization constructor.
			MyBase.GetObjectData(info, context)
		End Sub

#End Region

		''' <summary> Sets a related entity property to the entity specified. For one-on-one relations this can always be done, for many-to-one relations it can only be
		''' done for the 'one' side (the m:1 field will be updated in the entity passed) and for m:n relations it can only be done for the referenced side.</summary>
		''' <param name="propertyName">Name of the property to set the related entity to.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "CashAccount"
					' The flag is set before the assignment, so an entity delivered by a prefetch
					' counts as loaded and a later read of CashAccount does not query again.
					Me._alreadyFetchedCashAccount = True
					Me.CashAccount = CType(entity, CashAccountEntity)
				Case "Customer"
					Me._alreadyFetchedCustomer = True
					Me.Customer = CType(entity, CustomerEntity)
				Case "Employee"
					Me._alreadyFetchedEmployee = True
					Me.Employee = CType(entity, EmployeeEntity)
			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity. This is used in the sync code.</summary>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "CashAccount"
					Me.SetupSyncCashAccount(relatedEntity)
				Case "Customer"
					Me.SetupSyncCustomer(relatedEntity)
				Case "Employee"
					Me.SetupSyncEmployee(relatedEntity)
			End Select
		End Sub

		''' <summary>Unsets the related entity property to NULL, effectively removing the relation. This is used in the sync code.</summary>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "CashAccount"
					' Here the related entity started the unlink, so it is not signalled back
					' (False), which avoids a call loop. The FK field is reset (True) because the
					' link is gone.
					Me.DesetupSyncCashAccount(False, True)
				Case "Customer"
					Me.DesetupSyncCustomer(False, True)
				Case "Employee"
					Me.DesetupSyncEmployee(False, True)
			End Select
		End Sub

		''' <summary>Gets a list of all entities this entity depends on through non-optional many-to-one or one-to-one relations</summary>
		''' <returns></returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Always returns an empty list.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entities which depend on this entity, through non-optional many-to-one or one-to-one relations</summary>
		''' <returns></returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			' Lists only related entities already held in memory; it never fetches.
			If Not Me._cashAccount Is Nothing Then
				toReturn.Add(Me._cashAccount)
			End If
			If Not Me._customer Is Nothing Then
				toReturn.Add(Me._customer)
			End If
			If Not Me._employee Is Nothing Then
				toReturn.Add(Me._employee)
			End If

			Return toReturn
		End Function


		''' <summary>Gets a list of all entity collections stored as member variables in this entity.</summary>
		''' <returns></returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			Return toReturn
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New CustomerServiceSaleEntityFactory()
		End Function
		''' <summary>Retrieves data from the persistent med, by performing the action specified by the filter bucket used</summary>
		''' <param name="strCustomerServiceSaleId">PK value for CustomerServiceSale which data should be fetched into this CustomerServiceSale object</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strCustomerServiceSaleId As System.String) As Boolean
			' Every FetchUsingPK overload ends in Fetch and returns False when the row does not
			' exist, leaving the fields as they were set.
			Return FetchUsingPK(strCustomerServiceSaleId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Retrieves data from the persistent med, by performing the action specified by the filter bucket used, using the connection specified</summary>
		''' <param name="strCustomerServiceSaleId">PK value for CustomerServiceSale which data should be fetched into this CustomerServiceSale object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strCustomerServiceSaleId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strCustomerServiceSaleId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Retrieves data from the persistent med, by performing the action specified by the filter bucket used, using the connection specified</summary>
		''' <param name="strCustomerServiceSaleId">PK value for CustomerServiceSale which data should be fetched into this CustomerServiceSale object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to add the found data to. In Context the prefetch path is followed for fetches performed in .Prefetch() calls. </param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strCustomerServiceSaleId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			' The context passed here is used for this fetch, and prefetched related entities are
			' added to it.
			Return Fetch(strCustomerServiceSaleId, prefetchPathToUse, contextToUse, Nothing)
		End Function


		''' <summary> Retrieves data from the persistent med, by performing the action specified by the filter bucket used, using the connection specified</summary>
		''' <param name="strCustomerServiceSaleId">PK value for CustomerServiceSale which data should be fetched into this CustomerServiceSale object</param>
		''' <param name="prefetchPathToUse">The prefetch path member to use for this fetch</param>
		''' <param name="contextToUse">The context to add the found data to. In Context the prefetch path is followed for fetches performed in .Prefetch() calls. </param>
		''' <param name="excludedIncludedFields">The optional ExcludeIncludeFieldsList object to use as the list of fields to exclude or include during this fetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>If excludedIncludedFields is empty or NULL, all fields are fetched, otherwise only the fields in this list which have the value TRUE assigned
		''' will be retrieved.</remarks>
		Public Function FetchUsingPK(ByVal strCustomerServiceSaleId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strCustomerServiceSaleId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary> Refetches this entity from the persistent storage</summary>
		''' <returns>True if succeeded, and data was available anymore, otherwise false</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the current StrCustomerServiceSaleId value, so if that key was changed in
			' memory, the row for the new key is loaded.
			Return Fetch(Me.StrCustomerServiceSaleId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Determines if the field mapped onto the field specified has its original value null.
		''' </summary>
		''' <param name="fieldIndex">Index of the field to test if its original value is NULL</param>
		''' <returns>True if the field's original value is NULL, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As CustomerServiceSaleFieldIndex) As Boolean
			' Checks Fields(i).IsNull, which is separate from the current-value check the next
			' method makes through the base class.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>
		''' Determines if the field mapped onto the field specified has its current value null
		''' </summary>
		''' <param name="fieldIndex">Index of the field to test if it's current value is NULL</param>
		''' <returns>True if the field's current value is NULL, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As CustomerServiceSaleFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New CustomerServiceSaleRelations().GetAllRelations()
		End Function

		''' <summary>Creates a new Transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>Ready to use Transaction object</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new instance of the DaoClass related to this entity</summary>
		''' <returns>Ready to use DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateCustomerServiceSaleDAO()
		End Function

		''' <summary>Creates a new instance of the TypeDefaultValue type related to this entity </summary>
		''' <returns>Ready to use TypeDefaultValue instance , implementing ITypeDefaultValueProvider</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function


		''' <summary>Gets the single instance related to this entity through the m:1 constraint: CustomerServiceSale.StrCashAccountId - CashAccount.StrCashAccountId. If not yet fetched, it will perform a fetch. </summary>
		''' <remarks>Will return a new Instance if the fetch didn't find an instance AND the property CashAccountReturnsNewIfNotFound is set to true. 
		''' When CashAccount is not set, a fetch will be done.</remarks>
		Public Overridable Function GetSingleCashAccount() As CashAccountEntity
			Return GetSingleCashAccount(False)
		End Function

		''' <summary>Gets the single instance related to this entity through the m:1 constraint: CustomerServiceSale.StrCashAccountId - CashAccount.StrCashAccountId. If not yet fetched, it will perform a fetch. </summary>
		''' <param name="forceFetch">When set to true, it will always go to the database to get the value, otherwise it will only fetch when not already fetched.</param>
		''' <remarks>Will return a new Instance if the fetch didn't find an instance AND the property CashAccountReturnsNewIfNotFound is set to true. 
		''' When CashAccount is not set, a fetch will be done.</remarks>
		Public Overridable Function GetSingleCashAccount(ByVal forceFetch As Boolean) As CashAccountEntity
			' A fetch happens only when the entity was never fetched, forceFetch is set, or
			' AlwaysFetchCashAccount is on. It is never done while serializing, deserializing or
			' in design mode, so reading the property during those phases cannot start a database
			' query.
			If (( Not Me._alreadyFetchedCashAccount) Or forceFetch Or Me._alwaysFetchCashAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The base class decides whether lazy loading is allowed for this relation. When
				' it says no, no query runs and fetchResult stays False.
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CashAccountEntityUsingStrCashAccountId)
				Dim newEntity As CashAccountEntity = New CashAccountEntity()
				' The temporary entity joins this entity's transaction so its fetch runs in the
				' same transaction. If the fetch fails it is removed again further down.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrCashAccountId)
				End If
				If fetchResult Then
					' Inside a context, the instance the context already holds for the same entity
					' replaces the one just fetched, so the context keeps one object per related
					' row.
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), CashAccountEntity)
					End If
					' Assigning through the property, not the field, hands the change to the sync
					' logic, so both sides of the relation are linked.
					Me.CashAccount = newEntity
				Else
					If Me._cashAccountReturnsNewIfNotFound Then
						' This reduces to "lazy loading ran, or nothing is set yet". When lazy
						' loading was skipped, an existing CashAccount is kept, and the empty new
						' entity only fills an empty slot.
						If performLazyLoading OrElse (( Not performLazyLoading) AndAlso (Me._cashAccount Is Nothing)) Then
							Me.CashAccount = newEntity
						End If
					Else
						' With CashAccountReturnsNewIfNotFound off, a miss clears the reference,
						' so callers get Nothing instead of an empty entity.
						Me.CashAccount = Nothing
					End If
				End If
				' Only a successful fetch marks the relation as loaded. After a miss, even when an
				' empty new entity was assigned, the next read queries again.
				Me._alreadyFetchedCashAccount = fetchResult
				' The unfetched empty entity leaves the transaction, so only entities that were
				' really loaded stay enrolled.
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return Me._cashAccount
		End Function


		''' <summary>Gets the single instance related to this entity through the m:1 constraint: CustomerServiceSale.StrCustomerId - Customer.StrCustomerId. If not yet fetched, it will perform a fetch. </summary>
		''' <remarks>Will return a new Instance if the fetch didn't find an instance AND the property CustomerReturnsNewIfNotFound is set to true. 
		''' When Customer is not set, a fetch will be done.</remarks>
		Public Overridable Function GetSingleCustomer() As CustomerEntity
			Return GetSingleCustomer(False)
		End Function

		''' <summary>Gets the single instance related to this entity through the m:1 constraint: CustomerServiceSale.StrCustomerId - Customer.StrCustomerId. If not yet fetched, it will perform a fetch. </summary>
		''' <param name="forceFetch">When set to true, it will always go to the database to get the value, otherwise it will only fetch when not already fetched.</param>
		''' <remarks>Will return a new Instance if the fetch didn't find an instance AND the property CustomerReturnsNewIfNotFound is set to true. 
		''' When Customer is not set, a fetch will be done.</remarks>
		Public Overridable Function GetSingleCustomer(ByVal forceFetch As Boolean) As CustomerEntity
			' Same rules as GetSingleCashAccount(Boolean), applied to Customer and keyed by
			' StrCustomerId.
			If (( Not Me._alreadyFetchedCustomer) Or forceFetch Or Me._alwaysFetchCustomer) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CustomerEntityUsingStrCustomerId)
				Dim newEntity As CustomerEntity = New CustomerEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrCustomerId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), CustomerEntity)
					End If
					Me.Customer = newEntity
				Else
					If Me._customerReturnsNewIfNotFound Then
						' Same reduced rule as for CashAccount: when lazy loading was skipped, an
						' existing Customer is kept.
						If performLazyLoading OrElse (( Not performLazyLoading) AndAlso (Me._customer Is Nothing)) Then
							Me.Customer = newEntity
						End If
					Else
						Me.Customer = Nothing
					End If
				End If
				' A miss leaves AlreadyFetchedCustomer False, so the next read of Customer queries
				' again.
				Me._alreadyFetchedCustomer = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return Me._customer
		End Function


		''' <summary>Gets the single instance related to this entity through the m:1 constraint: CustomerServiceSale.StrSalesEmployeeId - Employee.StrEmployeeId. If not yet fetched, it will perform a fetch. </summary>
		''' <remarks>Will return a new Instance if the fetch didn't find an instance AND the property EmployeeReturnsNewIfNotFound is set to true. 
		''' When Employee is not set, a fetch will be done.</remarks>
		Public Overridable Function GetSingleEmployee() As EmployeeEntity
			Return GetSingleEmployee(False)
		End Function

		''' <summary>Gets the single instance related to this entity through the m:1 constraint: CustomerServiceSale.StrSalesEmployeeId - Employee.StrEmployeeId. If not yet fetched, it will perform a fetch. </summary>
		''' <param name="forceFetch">When set to true, it will always go to the database to get the value, otherwise it will only fetch when not already fetched.</param>
		''' <remarks>Will return a new Instance if the fetch didn't find an instance AND the property EmployeeReturnsNewIfNotFound is set to true. 
		''' When Employee is not set, a fetch will be done.</remarks>
		Public Overridable Function GetSingleEmployee(ByVal forceFetch As Boolean) As EmployeeEntity
			' Same rules as GetSingleCashAccount(Boolean), applied to Employee and keyed by
			' StrSalesEmployeeId, not by a field named after Employee.
			If (( Not Me._alreadyFetchedEmployee) Or forceFetch Or Me._alwaysFetchEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.EmployeeEntityUsingStrSalesEmployeeId)
				Dim newEntity As EmployeeEntity = New EmployeeEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrSalesEmployeeId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), EmployeeEntity)
					End If
					Me.Employee = newEntity
				Else
					If Me._employeeReturnsNewIfNotFound Then
						' Same reduced rule as for CashAccount: when lazy loading was skipped, an
						' existing Employee is kept.
						If performLazyLoading OrElse (( Not performLazyLoading) AndAlso (Me._employee Is Nothing)) Then
							Me.Employee = newEntity
						End If
					Else
						Me.Employee = Nothing
					End If
				End If
				' A miss leaves AlreadyFetchedEmployee False, so the next read of Employee queries
				' again.
				Me._alreadyFetchedEmployee = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return Me._employee
		End Function

		''' <summary>Adds the internals of this entity to the active context of the entity, which is required for the right function of this particular
		''' entity. There are cases in which related entity fetches are performed but the related entity is not yet living in a context (it creates
		''' a new entity which isn't living inside a context). If that entity is then updated and a refetch is done in the same context, the
		''' related entity isn't inside it, leaving the entity in an inconsistent state. Calling this method when a context is created/entered for
		''' an entity will make sure this entity is able to function properly, even if it was constructed in a different context or outside a context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not Me._cashAccount Is Nothing Then
				Me._cashAccount.ActiveContext = Me.ActiveContext
			End If
			If Not Me._customer Is Nothing Then
				Me._customer.ActiveContext = Me.ActiveContext
			End If
			If Not Me._employee Is Nothing Then
				Me._employee.ActiveContext = Me.ActiveContext
			End If

		End Sub

		''' <summary>Saves the entity to the persistent storage, inserting a new entity. The original data in the database is overwritten with the data in this entity.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As CustomerServiceSaleDAO = CType(Me.CreateDAOInstance(), CustomerServiceSaleDAO)
			' The insert runs in this entity's Transaction, the same one lazy fetches join above.
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function


		''' <summary>Saves the entity to the persistent storage, updating the existing entity in the database with this one.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As CustomerServiceSaleDAO = CType(Me.CreateDAOInstance(), CustomerServiceSaleDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function


		''' <summary>Updates in the database all entities of the type of this entity, which match the filter in the predicate. All 
		''' entities which have to be updated have to match the predicate. Any previous state of the entities is not taken into account, only
		''' the state of this entity (data and what's marked dirty) is used to perform the update. All entities of this type which have to be updated
		''' have to be fetched in a different datacontainer than this entity, or no datacontainer at all.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As CustomerServiceSaleDAO = CType(Me.CreateDAOInstance(), CustomerServiceSaleDAO)
			' Every row matching updateRestriction gets this entity's changed field values; the
			' rows' earlier state is not taken into account.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>
		''' Initializes the class with empty data, as if it is a new Entity.
		''' </summary>
		''' <param name="validatorToUse">Validator.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' Fields are created and IsNew is set before the members are reset, so the entity
			' counts as new from the start.
			Me.OnInitializing()
			Me.Fields = Me.CreateFields()
			Me.IsNew = True

			Me.Validator = validatorToUse
			InitClassMembers()


			Me.OnInitialized()
		End Sub

		''' <summary>Creates the Fields collection for this Entity type, initializes it to the defaults for every Field and creates a new ValidatorBase instance for every field, and assigns a default validator for those who have one.</summary>
		''' <returns>Ready to use IEntityFields object</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerServiceSaleEntity)
		End Function

		''' <summary>
		''' Initializes the class for loading the entity with the PK specified, with the optional prefetchpath and validator.
		''' </summary>
		''' <param name="strCustomerServiceSaleId">PK value for CustomerServiceSale which data should be fetched into this CustomerServiceSale object</param>
		''' <param name="validator">The validator object for this CustomerServiceSaleEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Protected Overridable Sub InitClassFetch(ByVal strCustomerServiceSaleId As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			Me.OnInitializing()
			Me.Validator = validator

			' Members are reset before the fetch rather than after it. Fetch can fill
			' _cashAccount, _customer and _employee through the prefetch path, and running
			' InitClassMembers after it would set them back to Nothing.
			InitClassMembers()
			Me.Fields = Me.CreateFields()

			Dim fetchResult As Boolean
			fetchResult = Fetch(strCustomerServiceSaleId, prefetchPathToUse, Nothing, Nothing)

			' When no row is found, the entity stays new, so a later save of this object is
			' treated as an insert of the given key rather than an update.
			Me.IsNew =  Not (fetchResult)

			Me.OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			Me._cashAccount = Nothing
			' By default a missing related row yields an empty new entity, not Nothing. The same
			' default applies to Customer and Employee.
			Me._cashAccountReturnsNewIfNotFound = True
			Me._alwaysFetchCashAccount = False
			Me._alreadyFetchedCashAccount = False
			Me._customer = Nothing
			Me._customerReturnsNewIfNotFound = True
			Me._alwaysFetchCustomer = False
			Me._alreadyFetchedCustomer = False
			Me._employee = Nothing
			Me._employeeReturnsNewIfNotFound = True
			Me._alwaysFetchEmployee = False
			Me._alreadyFetchedEmployee = False

			' These run after the defaults are set, so values they assign are not overwritten by
			' this method.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub


		''' <summary>Removes the sync logic for member _cashAccount</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCashAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The current _cashAccount is handed over before the field is cleared, so the sync
			' logic can still unhook events from it. A new delegate for the same method on the
			' same object compares equal to the one added in SetupSyncCashAccount, so removal
			' finds it.
			Me.PerformDesetupSyncRelatedEntity(_cashAccount, New PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", Relations.CashAccountEntityUsingStrCashAccountId, True, signalRelatedEntity, "CustomerServiceSale", resetFKFields, New Integer() {CInt(CustomerServiceSaleFieldIndex.StrCashAccountId)} )
			Me._cashAccount = Nothing
		End Sub

		''' <summary>Sets the sync logic for member _cashAccount</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCashAccount(ByVal relatedEntity As IEntity)
			' Passing the instance that is already linked does nothing, so repeated calls cause no
			' detach and relink.
			If Not Object.ReferenceEquals(Me._cashAccount, relatedEntity) Then
				' The Entity where we got the PK fields from and our current related entity are different.
				' Desync the current related entity and the pk fields of this entity.
				Me.DesetupSyncCashAccount(True, True)

				Me._cashAccount = CType(relatedEntity, CashAccountEntity)
				' The new entity is linked with the current AlreadyFetchedCashAccount value, and
				' the relation is passed so the sync logic can tie this entity's StrCashAccountId
				' to it.
				Me.PerformSetupSyncRelatedEntity(Me._cashAccount, New PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", Relations.CashAccountEntityUsingStrCashAccountId, True, Me._alreadyFetchedCashAccount, New String() { })
			End If
		End Sub

		''' <summary>Handles property changed events of the related entity of type 'CashAccount'</summary>
		''' <param name="sender">The firing entity</param>
		''' <param name="eventArgs">PropertyChangedEventArgs instance, containing the property name of the property which has changed.</param>
		Private Sub OnCashAccountPropertyChanged(ByVal sender As System.Object, ByVal eventArgs As System.ComponentModel.PropertyChangedEventArgs)
			' Every property name is ignored. The handler is here so that setup and desetup can
			' pass the same delegate.
			Select Case eventArgs.PropertyName
				Case Else
					Exit Sub
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _customer</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCustomer(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_customer, New PropertyChangedEventHandler(AddressOf OnCustomerPropertyChanged), "Customer", Relations.CustomerEntityUsingStrCustomerId, True, signalRelatedEntity, "CustomerServiceSale", resetFKFields, New Integer() {CInt(CustomerServiceSaleFieldIndex.StrCustomerId)} )
			Me._customer = Nothing
		End Sub

		''' <summary>Sets the sync logic for member _customer</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCustomer(ByVal relatedEntity As IEntity)
			If Not Object.ReferenceEquals(Me._customer, relatedEntity) Then
				' The Entity where we got the PK fields from and our current related entity are different.
				' Desync the current related entity and the pk fields of this entity.
				Me.DesetupSyncCustomer(True, True)

				Me._customer = CType(relatedEntity, CustomerEntity)
				Me.PerformSetupSyncRelatedEntity(Me._customer, New PropertyChangedEventHandler(AddressOf OnCustomerPropertyChanged), "Customer", Relations.CustomerEntityUsingStrCustomerId, True, Me._alreadyFetchedCustomer, New String() { })
			End If
		End Sub

		''' <summary>Handles property changed events of the related entity of type 'Customer'</summary>
		''' <param name="sender">The firing entity</param>
		''' <param name="eventArgs">PropertyChangedEventArgs instance, containing the property name of the property which has changed.</param>
		Private Sub OnCustomerPropertyChanged(ByVal sender As System.Object, ByVal eventArgs As System.ComponentModel.PropertyChangedEventArgs)
			Select Case eventArgs.PropertyName
				Case Else
					Exit Sub
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _employee</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncEmployee(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_employee, New PropertyChangedEventHandler(AddressOf OnEmployeePropertyChanged), "Employee", Relations.EmployeeEntityUsingStrSalesEmployeeId, True, signalRelatedEntity, "CustomerServiceSale", resetFKFields, New Integer() {CInt(CustomerServiceSaleFieldIndex.StrSalesEmployeeId)} )
			Me._employee = Nothing
		End Sub

		''' <summary>Sets the sync logic for member _employee</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncEmployee(ByVal relatedEntity As IEntity)
			If Not Object.ReferenceEquals(Me._employee, relatedEntity) Then
				' The Entity where we got the PK fields from and our current related entity are different.
				' Desync the current related entity and the pk fields of this entity.
				Me.DesetupSyncEmployee(True, True)

				Me._employee = CType(relatedEntity, EmployeeEntity)
				Me.PerformSetupSyncRelatedEntity(Me._employee, New PropertyChangedEventHandler(AddressOf OnEmployeePropertyChanged), "Employee", Relations.EmployeeEntityUsingStrSalesEmployeeId, True, Me._alreadyFetchedEmployee, New String() { })
			End If
		End Sub

		''' <summary>Handles property changed events of the related entity of type 'Employee'</summary>
		''' <param name="sender">The firing entity</param>
		''' <param name="eventArgs">PropertyChangedEventArgs instance, containing the property name of the property which has changed.</param>
		Private Sub OnEmployeePropertyChanged(ByVal sender As System.Object, ByVal eventArgs As System.ComponentModel.PropertyChangedEventArgs)
			Select Case eventArgs.PropertyName
				Case Else
					Exit Sub
			End Select
		End Sub


		''' <summary>Retrieves data from the persistent med, by performing the action specified by the filter bucket used, using the connection specified</summary>
		''' <param name="strCustomerServiceSaleId">PK value for CustomerServiceSale which data should be fetched into this CustomerServiceSale object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for fetching, it will be included in the ActiveContext of this object.</param>
		''' <param name="excludedIncludedFields">The optional list of fields to exclude or include during this fetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Private Function Fetch(ByVal strCustomerServiceSaleId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim toReturn As Boolean
			Try
				Me.OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
				' Writes the key straight into Fields(1) rather than through
				' CustomerServiceSaleFieldIndex, so index 1 must stay the StrCustomerServiceSaleId
				' field. FetchExisting then looks the row up by this value. A forced write also
				' goes around the normal SetValue path, so no change events or dirty-flag logic
				' run for it.
				Me.Fields(1).ForcedCurrentValueWrite(strCustomerServiceSaleId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' A missing row is not an error here. The result is True only when the fields end
				' in the Fetched state, so a key with no matching row returns False.
				toReturn = (Me.Fields.State = EntityState.Fetched)
			Finally
				Me.OnFetchComplete()
			End Try
			Return toReturn
		End Function

		''' <summary> Sets up the custom property hashtables of the entity and its fields.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim customProperties As Dictionary(Of String, String) = Nothing


			' Each field gets its own new dictionary. Reusing one instance would make all fields
			' share the same custom properties.
			customProperties = New Dictionary(Of String, String)()
			' Keys are field names and must be unique. A duplicate Add throws inside the shared
			' constructor, which makes the whole type unusable.
			_fieldsCustomProperties.Add("CntId", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerServiceSaleId", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnPaidFullInCash", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnDepositToCashAccount", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCashAccountId", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrLpono", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerId", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDeliverTo", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocument", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocumentType", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrRemarks", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecTransactionDiscount", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecTransactionAmount", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnPosted", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmPostedDate", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrGeneralLedgerId", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmExpectedPaymentDate", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnAllocated", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountAllocated", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnDeposited", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrBankDepositId", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrSalesEmployeeId", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnVoid", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("SintRecVer", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDateEntered", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUserName", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTerminalName", customProperties)
			customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVer", customProperties)
		End Sub

		''' <summary>Returns the CustomerServiceSaleRelations object which holds the relations of this entity.</summary>
		Public Shared ReadOnly Property Relations() As CustomerServiceSaleRelations
			Get
				' A new relations object is built on every call. The static relation properties
				' read from it are not cached here.
				Return New CustomerServiceSaleRelations()
			End Get
		End Property

		''' <summary>Used for prefetching the related entity in LLBLGen Pro's prefetch logic</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccount() As IPrefetchPathElement
			Get
				' Takes element 0 of GetRelationsForField("CashAccount"), so that name must stay a
				' Case label there; an empty collection would make this fail.
				Return New PrefetchPathElement(New CashAccountCollection(), CType(GetRelationsForField("CashAccount")(0), IEntityRelation), CType(EntityType.CustomerServiceSaleEntity, Integer), CType(EntityType.CashAccountEntity, Integer), 0, Nothing, Nothing, Nothing, "CashAccount", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Used for prefetching the related entity in LLBLGen Pro's prefetch logic</summary>
		Public Shared ReadOnly Property PrefetchPathCustomer() As IPrefetchPathElement
			Get
				' Takes element 0 of GetRelationsForField("Customer"), so that name must stay a
				' Case label there.
				Return New PrefetchPathElement(New CustomerCollection(), CType(GetRelationsForField("Customer")(0), IEntityRelation), CType(EntityType.CustomerServiceSaleEntity, Integer), CType(EntityType.CustomerEntity, Integer), 0, Nothing, Nothing, Nothing, "Customer", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Used for prefetching the related entity in LLBLGen Pro's prefetch logic</summary>
		Public Shared ReadOnly Property PrefetchPathEmployee() As IPrefetchPathElement
			Get
				' Takes element 0 of GetRelationsForField("Employee"), whose relation joins on
				' StrSalesEmployeeId.
				Return New PrefetchPathElement(New EmployeeCollection(), CType(GetRelationsForField("Employee")(0), IEntityRelation), CType(EntityType.CustomerServiceSaleEntity, Integer), CType(EntityType.EmployeeEntity, Integer), 0, Nothing, Nothing, Nothing, "Employee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Gets / sets related entity of type 'CashAccountEntity'. This property is not visible in databound grids.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property CashAccount() As CashAccountEntity
			Get
				Return Me.GetSingleCashAccount(False)
			End Get
			Set(ByVal value As CashAccountEntity)
				' While deserializing, the link is set up here directly. Outside deserialization
				' the change is passed to the related entity instead of being written to
				' _cashAccount here.
				If Me.IsDeserializing Then
					Me.SetupSyncCashAccount(value)
				Else
					' Setting Nothing when no CashAccount is linked does nothing.
					If (value Is Nothing) Then
						If Not Me._cashAccount Is Nothing Then
							Me._cashAccount.UnsetRelatedEntity(Me, "CustomerServiceSale")
						End If
					Else
						' Assigning the instance that is already linked does nothing.
						If Not Me._cashAccount Is value Then
							value.SetRelatedEntity(Me, "CustomerServiceSale")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for the CashAccount property. If set to true, the CashAccount property will always be fetched from the database, even when already fetched. If false, it will only be fetched if no previous fetch was done</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCashAccount() As Boolean
			Get
				Return Me._alwaysFetchCashAccount
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchCashAccount = value
			End Set
		End Property

		''' <summary>Gets / sets the flag if the entity attached to this entity was already fetched. If true and CashAccount is set to null, no query will be executed in the database, otherwise it will. If CashAccount is not null this property is set automatically to true</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCashAccount() As Boolean
			Get
				Return Me._alreadyFetchedCashAccount
			End Get
			Set(ByVal value As Boolean)
				' Lowering the flag from True to False drops the cached reference, so the next
				' read of CashAccount fetches again. Setting True, or False when it is already
				' False, keeps the reference.
				If Me._alreadyFetchedCashAccount AndAlso Not value Then
					Me._cashAccount = Nothing
				End If
				Me._alreadyFetchedCashAccount = value
			End Set
		End Property

		''' <summary>Gets / sets a boolean which determines if referenced entities are fetched with an empty new object or null instead. Default true.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property CashAccountReturnsNewIfNotFound() As Boolean
			Get
				Return Me._cashAccountReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._cashAccountReturnsNewIfNotFound = value
			End Set
		End Property


		''' <summary>Gets / sets related entity of type 'CustomerEntity'. This property is not visible in databound grids.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Customer() As CustomerEntity
			Get
				Return Me.GetSingleCustomer(False)
			End Get
			Set(ByVal value As CustomerEntity)
				If Me.IsDeserializing Then
					Me.SetupSyncCustomer(value)
				Else
					If (value Is Nothing) Then
						If Not Me._customer Is Nothing Then
							Me._customer.UnsetRelatedEntity(Me, "CustomerServiceSale")
						End If
					Else
						If Not Me._customer Is value Then
							value.SetRelatedEntity(Me, "CustomerServiceSale")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for the Customer property. If set to true, the Customer property will always be fetched from the database, even when already fetched. If false, it will only be fetched if no previous fetch was done</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomer() As Boolean
			Get
				Return Me._alwaysFetchCustomer
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchCustomer = value
			End Set
		End Property

		''' <summary>Gets / sets the flag if the entity attached to this entity was already fetched. If true and Customer is set to null, no query will be executed in the database, otherwise it will. If Customer is not null this property is set automatically to true</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomer() As Boolean
			Get
				Return Me._alreadyFetchedCustomer
			End Get
			Set(ByVal value As Boolean)
				' Lowering the flag from True to False drops the cached Customer, so the next read
				' fetches it again.
				If Me._alreadyFetchedCustomer AndAlso Not value Then
					Me._customer = Nothing
				End If
				Me._alreadyFetchedCustomer = value
			End Set
		End Property

		''' <summary>Gets / sets a boolean which determines if referenced entities are fetched with an empty new object or null instead. Default true.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property CustomerReturnsNewIfNotFound() As Boolean
			Get
				Return Me._customerReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._customerReturnsNewIfNotFound = value
			End Set
		End Property


		''' <summary>Gets / sets related entity of type 'EmployeeEntity'. This property is not visible in databound grids.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Employee() As EmployeeEntity
			Get
				Return Me.GetSingleEmployee(False)
			End Get
			Set(ByVal value As EmployeeEntity)
				If Me.IsDeserializing Then
					Me.SetupSyncEmployee(value)
				Else
					If (value Is Nothing) Then
						If Not Me._employee Is Nothing Then
							Me._employee.UnsetRelatedEntity(Me, "CustomerServiceSale")
						End If
					Else
						If Not Me._employee Is value Then
							value.SetRelatedEntity(Me, "CustomerServiceSale")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for the Employee property. If set to true, the Employee property will always be fetched from the database, even when already fetched. If false, it will only be fetched if no previous fetch was done</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchEmployee() As Boolean
			Get
				Return Me._alwaysFetchEmployee
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchEmployee = value
			End Set
		End Property

		''' <summary>Gets / sets the flag if the entity attached to this entity was already fetched. If true and Employee is set to null, no query will be executed in the database, otherwise it will. If Employee is not null this property is set automatically to true</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedEmployee() As Boolean
			Get
				Return Me._alreadyFetchedEmployee
			End Get
			Set(ByVal value As Boolean)
				' Lowering the flag from True to False drops the cached Employee, so the next read
				' fetches it again.
				If Me._alreadyFetchedEmployee AndAlso Not value Then
					Me._employee = Nothing
				End If
				Me._alreadyFetchedEmployee = value
			End Set
		End Property

		''' <summary>Gets / sets a boolean which determines if referenced entities are fetched with an empty new object or null instead. Default true.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property EmployeeReturnsNewIfNotFound() As Boolean
			Get
				Return Me._employeeReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._employeeReturnsNewIfNotFound = value
			End Set
		End Property


		''' <summary>Gets the type of the hierarchy this entity is in. </summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets or sets a value indicating whether this entity is a subtype</summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType value of this entity.</summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.CustomerServiceSaleEntity)
			End Get
		End Property

		''' <summary>Returns the name of this entity type.</summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "CustomerServiceSaleEntity"
			End Get
		End Property


		''' <summary>
		''' Hands back the shared per-type table, not a copy, so changes made through it are seen by
		''' every instance.
		''' </summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property
		''' <summary>
		''' Shadows the base member, so code calling it through this type gets this entity's table.
		''' Instance code reaches the same table through CustomPropertiesOfType.
		''' </summary>
		Public Shared Shadows ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property
		Public Shared Shadows ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity CustomerServiceSale.</summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' Has no setter; CntId can only be set by a fetch.
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.CntId), True), Integer)
			End Get
		End Property

		''' <summary>The StrCustomerServiceSaleId property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property StrCustomerServiceSaleId() As String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.StrCustomerServiceSaleId), True), String)
			End Get
			Set
				' The key has a public setter. Changing it in memory changes which row Refetch and
				' UpdateEntity act on.
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.StrCustomerServiceSaleId), Value, True)
			End Set
		End Property

		''' <summary>The BlnPaidFullInCash property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property BlnPaidFullInCash() As Boolean
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.BlnPaidFullInCash), True), Boolean)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.BlnPaidFullInCash), Value, True)
			End Set
		End Property

		''' <summary>The BlnDepositToCashAccount property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property BlnDepositToCashAccount() As Boolean
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.BlnDepositToCashAccount), True), Boolean)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.BlnDepositToCashAccount), Value, True)
			End Set
		End Property

		''' <summary>The StrCashAccountId property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property StrCashAccountId() As String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.StrCashAccountId), True), String)
			End Get
			Set
				' Setting this FK calls PerformDesyncSetupFKFieldChange, which detaches the
				' current CashAccount.
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.StrCashAccountId), Value, True)
			End Set
		End Property

		''' <summary>The DtmDate property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property DtmDate() As DateTime
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.DtmDate), True), DateTime)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.DtmDate), Value, True)
			End Set
		End Property

		''' <summary>The StrLpono property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property StrLpono() As String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.StrLpono), True), String)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.StrLpono), Value, True)
			End Set
		End Property

		''' <summary>The StrCustomerId property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property StrCustomerId() As String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.StrCustomerId), True), String)
			End Get
			Set
				' Setting this FK detaches the current Customer the same way.
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.StrCustomerId), Value, True)
			End Set
		End Property

		''' <summary>The StrDeliverTo property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property StrDeliverTo() As String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.StrDeliverTo), True), String)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.StrDeliverTo), Value, True)
			End Set
		End Property

		''' <summary>The StrOriginalDocument property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property StrOriginalDocument() As String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.StrOriginalDocument), True), String)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.StrOriginalDocument), Value, True)
			End Set
		End Property

		''' <summary>The StrOriginalDocumentType property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property StrOriginalDocumentType() As String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.StrOriginalDocumentType), True), String)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.StrOriginalDocumentType), Value, True)
			End Set
		End Property

		''' <summary>The StrRemarks property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property StrRemarks() As String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.StrRemarks), True), String)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.StrRemarks), Value, True)
			End Set
		End Property

		''' <summary>The DecTransactionDiscount property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property DecTransactionDiscount() As Double
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.DecTransactionDiscount), True), Double)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.DecTransactionDiscount), Value, True)
			End Set
		End Property

		''' <summary>The DecTransactionAmount property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property DecTransactionAmount() As Double
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.DecTransactionAmount), True), Double)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.DecTransactionAmount), Value, True)
			End Set
		End Property

		''' <summary>The BlnPosted property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property BlnPosted() As Boolean
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.BlnPosted), True), Boolean)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.BlnPosted), Value, True)
			End Set
		End Property

		''' <summary>The DtmPostedDate property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property DtmPostedDate() As System.Nullable(Of DateTime)
			Get
				' Unlike the non-nullable getters, this passes False and returns Nothing when no
				' value comes back, so a missing posted date reads as an empty Nullable.
				Dim toReturn As Object = MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.DtmPostedDate), False)
				If (toReturn Is Nothing) Then
					Return Nothing
				Else
					Return CType(toReturn, System.Nullable(Of DateTime))
				End If
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.DtmPostedDate), Value, True)
			End Set
		End Property

		''' <summary>The StrGeneralLedgerId property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property StrGeneralLedgerId() As String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.StrGeneralLedgerId), True), String)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.StrGeneralLedgerId), Value, True)
			End Set
		End Property

		''' <summary>The DtmExpectedPaymentDate property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property DtmExpectedPaymentDate() As System.Nullable(Of DateTime)
			Get
				' Same pattern as DtmPostedDate: passes False and maps a missing value to Nothing.
				Dim toReturn As Object = MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.DtmExpectedPaymentDate), False)
				If (toReturn Is Nothing) Then
					Return Nothing
				Else
					Return CType(toReturn, System.Nullable(Of DateTime))
				End If
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.DtmExpectedPaymentDate), Value, True)
			End Set
		End Property

		''' <summary>The BlnAllocated property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property BlnAllocated() As Boolean
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.BlnAllocated), True), Boolean)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.BlnAllocated), Value, True)
			End Set
		End Property

		''' <summary>The DecAmountAllocated property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property DecAmountAllocated() As Double
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.DecAmountAllocated), True), Double)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.DecAmountAllocated), Value, True)
			End Set
		End Property

		''' <summary>The BlnDeposited property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property BlnDeposited() As Boolean
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.BlnDeposited), True), Boolean)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.BlnDeposited), Value, True)
			End Set
		End Property

		''' <summary>The StrBankDepositId property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property StrBankDepositId() As String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.StrBankDepositId), True), String)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.StrBankDepositId), Value, True)
			End Set
		End Property

		''' <summary>The StrSalesEmployeeId property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property StrSalesEmployeeId() As String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.StrSalesEmployeeId), True), String)
			End Get
			Set
				' Setting this FK detaches the current Employee the same way.
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.StrSalesEmployeeId), Value, True)
			End Set
		End Property

		''' <summary>The BlnVoid property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property BlnVoid() As Boolean
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.BlnVoid), True), Boolean)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.BlnVoid), Value, True)
			End Set
		End Property

		''' <summary>The SintRecVer property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property SintRecVer() As Short
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.SintRecVer), True), Short)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.SintRecVer), Value, True)
			End Set
		End Property

		''' <summary>The DtmDateEntered property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property DtmDateEntered() As DateTime
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.DtmDateEntered), True), DateTime)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.DtmDateEntered), Value, True)
			End Set
		End Property

		''' <summary>The StrUserName property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.StrUserName), True), String)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.StrUserName), Value, True)
			End Set
		End Property

		''' <summary>The StrTerminalName property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.StrTerminalName), True), String)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.StrTerminalName), Value, True)
			End Set
		End Property

		''' <summary>The StrVer property of the Entity CustomerServiceSale.</summary>
		Public Overridable Property StrVer() As String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerServiceSaleFieldIndex.StrVer), True), String)
			End Get
			Set
				MyBase.SetValue(CInt(CustomerServiceSaleFieldIndex.StrVer), Value, True)
			End Set
		End Property


		''' <summary>The names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name CashAccount</summary>
			Public Shared ReadOnly CashAccount As String = "CashAccount"
			''' <summary>Member name Customer</summary>
			Public Shared ReadOnly Customer As String = "Customer"
			''' <summary>Member name Employee</summary>
			Public Shared ReadOnly Employee As String = "Employee"

			''' <summary>
			''' A private constructor, so MemberNames is used only through its shared fields.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
