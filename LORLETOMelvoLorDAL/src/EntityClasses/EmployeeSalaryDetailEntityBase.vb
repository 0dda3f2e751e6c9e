Imports System.ComponentModel

Namespace EntityClasses
	''' <summary>Entity base class which represents the base class for the entity 'EmployeeSalaryDetail'.<br/><br/></summary>
	<Serializable()> _
	Public MustInherit Class EmployeeSalaryDetailEntityBase
		Inherits CommonEntityBase

		#Region "Class Member Declarations"
		''' <summary>
		''' Each relation keeps its entity plus three flags. AlwaysFetch queries on every access,
		''' AlreadyFetched skips the query, and ReturnsNewIfNotFound returns an empty entity instead
		''' of Nothing on a miss.
		''' </summary>
		Private WithEvents _accountCheque As LORLETO.MelvoLor.DAL.EntityClasses.AccountChequeEntity
		Private _alwaysFetchAccountCheque, _alreadyFetchedAccountCheque, _accountChequeReturnsNewIfNotFound As Boolean
		Private WithEvents _bankAccount As LORLETO.MelvoLor.DAL.EntityClasses.BankAccountEntity
		Private _alwaysFetchBankAccount, _alreadyFetchedBankAccount, _bankAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _cashAccount As LORLETO.MelvoLor.DAL.EntityClasses.CashAccountEntity
		Private _alwaysFetchCashAccount, _alreadyFetchedCashAccount, _cashAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _currency As LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntity
		Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean
		Private WithEvents _employee As LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntity
		Private _alwaysFetchEmployee, _alreadyFetchedEmployee, _employeeReturnsNewIfNotFound As Boolean
		Private WithEvents _employeeSalary As LORLETO.MelvoLor.DAL.EntityClasses.EmployeeSalaryEntity
		Private _alwaysFetchEmployeeSalary, _alreadyFetchedEmployeeSalary, _employeeSalaryReturnsNewIfNotFound As Boolean
		Private WithEvents _paymentType As LORLETO.MelvoLor.DAL.EntityClasses.PaymentTypeEntity
		Private _alwaysFetchPaymentType, _alreadyFetchedPaymentType, _paymentTypeReturnsNewIfNotFound As Boolean

		''' <summary>
		''' Shared state, built once in the static constructor and not replaced afterwards.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
		#End Region

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.</summary>
		Shared Sub New()
			' Runs once, before the first instance of this class or a derived class exists. If it
			' fails, every later use of the type throws TypeInitializationException.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strEmployeeSalaryId">PK value for EmployeeSalaryDetail which data should be fetched into this EmployeeSalaryDetail object</param>
		''' <param name="strEmployeeId">PK value for EmployeeSalaryDetail which data should be fetched into this EmployeeSalaryDetail object</param>
		Public Sub New(ByVal strEmployeeSalaryId As System.String, ByVal strEmployeeId As System.String)
			Me.InitClassFetch(strEmployeeSalaryId, strEmployeeId, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strEmployeeSalaryId">PK value for EmployeeSalaryDetail which data should be fetched into this EmployeeSalaryDetail object</param>
		''' <param name="strEmployeeId">PK value for EmployeeSalaryDetail which data should be fetched into this EmployeeSalaryDetail object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strEmployeeSalaryId As System.String, ByVal strEmployeeId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			Me.InitClassFetch(strEmployeeSalaryId, strEmployeeId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strEmployeeSalaryId">PK value for EmployeeSalaryDetail which data should be fetched into this EmployeeSalaryDetail object</param>
		''' <param name="strEmployeeId">PK value for EmployeeSalaryDetail which data should be fetched into this EmployeeSalaryDetail object</param>
		''' <param name="validator">The custom validator object for this EmployeeSalaryDetailEntity</param>
		Public Sub New(ByVal strEmployeeSalaryId As System.String, ByVal strEmployeeId As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			Me.InitClassFetch(strEmployeeSalaryId, strEmployeeId, validator, Nothing)
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' Every key read here must match a key written in GetObjectData, name for name.
			' SerializationInfo throws SerializationException for a missing key.
			_accountCheque = CType(info.GetValue("_accountCheque", GetType(AccountChequeEntity)), AccountChequeEntity)
			If Not _accountCheque Is Nothing Then
				' Event handlers are not serialized, so the AfterSave subscription is re-attached
				' for each related entity that came back non-Nothing.
				AddHandler _accountCheque.AfterSave, AddressOf OnEntityAfterSave
			End If
			_accountChequeReturnsNewIfNotFound = info.GetBoolean("_accountChequeReturnsNewIfNotFound")
			_alwaysFetchAccountCheque = info.GetBoolean("_alwaysFetchAccountCheque")
			_alreadyFetchedAccountCheque = info.GetBoolean("_alreadyFetchedAccountCheque")
			_bankAccount = CType(info.GetValue("_bankAccount", GetType(BankAccountEntity)), BankAccountEntity)
			If Not _bankAccount Is Nothing Then
				AddHandler _bankAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			_bankAccountReturnsNewIfNotFound = info.GetBoolean("_bankAccountReturnsNewIfNotFound")
			_alwaysFetchBankAccount = info.GetBoolean("_alwaysFetchBankAccount")
			_alreadyFetchedBankAccount = info.GetBoolean("_alreadyFetchedBankAccount")
			_cashAccount = CType(info.GetValue("_cashAccount", GetType(CashAccountEntity)), CashAccountEntity)
			If Not _cashAccount Is Nothing Then
				AddHandler _cashAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			_cashAccountReturnsNewIfNotFound = info.GetBoolean("_cashAccountReturnsNewIfNotFound")
			_alwaysFetchCashAccount = info.GetBoolean("_alwaysFetchCashAccount")
			_alreadyFetchedCashAccount = info.GetBoolean("_alreadyFetchedCashAccount")
			_currency = CType(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
			If Not _currency Is Nothing Then
				AddHandler _currency.AfterSave, AddressOf OnEntityAfterSave
			End If
			_currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			_alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			_alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")
			_employee = CType(info.GetValue("_employee", GetType(EmployeeEntity)), EmployeeEntity)
			If Not _employee Is Nothing Then
				AddHandler _employee.AfterSave, AddressOf OnEntityAfterSave
			End If
			_employeeReturnsNewIfNotFound = info.GetBoolean("_employeeReturnsNewIfNotFound")
			_alwaysFetchEmployee = info.GetBoolean("_alwaysFetchEmployee")
			_alreadyFetchedEmployee = info.GetBoolean("_alreadyFetchedEmployee")
			_employeeSalary = CType(info.GetValue("_employeeSalary", GetType(EmployeeSalaryEntity)), EmployeeSalaryEntity)
			If Not _employeeSalary Is Nothing Then
				AddHandler _employeeSalary.AfterSave, AddressOf OnEntityAfterSave
			End If
			_employeeSalaryReturnsNewIfNotFound = info.GetBoolean("_employeeSalaryReturnsNewIfNotFound")
			_alwaysFetchEmployeeSalary = info.GetBoolean("_alwaysFetchEmployeeSalary")
			_alreadyFetchedEmployeeSalary = info.GetBoolean("_alreadyFetchedEmployeeSalary")
			_paymentType = CType(info.GetValue("_paymentType", GetType(PaymentTypeEntity)), PaymentTypeEntity)
			If Not _paymentType Is Nothing Then
				AddHandler _paymentType.AfterSave, AddressOf OnEntityAfterSave
			End If
			_paymentTypeReturnsNewIfNotFound = info.GetBoolean("_paymentTypeReturnsNewIfNotFound")
			_alwaysFetchPaymentType = info.GetBoolean("_alwaysFetchPaymentType")
			_alreadyFetchedPaymentType = info.GetBoolean("_alreadyFetchedPaymentType")

			' This runs last, once every related member and flag has been restored.
			MyBase.FixupDeserialization(HelperClasses.FieldInfoProviderSingleton.GetInstance(), HelperClasses.PersistenceInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		''' <summary> Performs the desync setup when a FK field value is changed. The related entity referenced by the FK field is desync'ed from the entity (reversing the entire link). </summary>
		''' <param name="fieldIndex">Index of the FK field which is changed</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' These cases are EmployeeSalaryDetailFieldIndex positions and must match the indexes
			' used by the property getters and setters: 1 StrEmployeeSalaryId, 2 StrEmployeeId, 3
			' IntPaymentTypeId, 4 StrCurrencyId, 11 StrChequeId, 14 StrBankAccountId, 15
			' StrCashAccountId. If the fields are renumbered, this Select, the GetValue/SetValue
			' indexes and Fetch must change together.
			Select Case fieldIndex
				Case 1
					' Field 1 is both half of the primary key and the FK to EmployeeSalary, so
					' editing the key also unlinks a loaded EmployeeSalary. (True, False) tells
					' the old related entity to drop this detail but leaves the FK field alone,
					' because resetting it would wipe the value just written.
					Me.DesetupSyncEmployeeSalary(True, False)
					' Clearing the flag makes the next EmployeeSalary access query again with the
					' new key value, instead of returning the entity that belonged to the old key.
					_alreadyFetchedEmployeeSalary = False
				Case 2
					' Field 2 is the other key part and the FK to Employee, so a key edit also
					' unlinks a loaded Employee.
					Me.DesetupSyncEmployee(True, False)
					_alreadyFetchedEmployee = False
				Case 3
					Me.DesetupSyncPaymentType(True, False)
					_alreadyFetchedPaymentType = False
				Case 4
					Me.DesetupSyncCurrency(True, False)
					_alreadyFetchedCurrency = False
				Case 11
					Me.DesetupSyncAccountCheque(True, False)
					_alreadyFetchedAccountCheque = False
				Case 14
					Me.DesetupSyncBankAccount(True, False)
					_alreadyFetchedBankAccount = False
				Case 15
					Me.DesetupSyncCashAccount(True, False)
					_alreadyFetchedCashAccount = False
				Case Else
					' Fields 0, 5 to 10, 12, 13 and 16 to 21 back no relation of this entity and
					' are handed to the base unchanged.
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub


		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>Inheritance info provider instance of the project this entity instance is located in.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider
			Return HelperClasses.InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Controls post-processing after a read xml fixups are made</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, each AlreadyFetched flag mirrors whether the element was present.
			' A relation missing from the XML keeps its flag False, so the getter queries on first
			' access.
			_alreadyFetchedAccountCheque = (Not Me._accountCheque Is Nothing)
			_alreadyFetchedBankAccount = (Not Me._bankAccount Is Nothing)
			_alreadyFetchedCashAccount = (Not Me._cashAccount Is Nothing)
			_alreadyFetchedCurrency = (Not Me._currency Is Nothing)
			_alreadyFetchedEmployee = (Not Me._employee Is Nothing)
			_alreadyFetchedEmployeeSalary = (Not Me._employeeSalary Is Nothing)
			_alreadyFetchedPaymentType = (Not Me._paymentType Is Nothing)
		End Sub


		''' <summary>Normally used internally, but can also be used to control how relations for fields which are of a particular type (as in entities of the same type but different subtypes can point to other entities) belong to a field.</summary>
		''' <param name="fieldName">name of a field which has to yield the relations which belong to this field. The field has to be of the same type as the complete hierarchy of this entity, not the type of this entity (in case of projection of hierarchies).</param>
		''' <returns>a collection of relations which belong to this field.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' With no hierarchy, the field-of-type lookup and the plain field lookup give the same
			' relations.
			Return EmployeeSalaryDetailEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Normally used internally, but can also be used to control how relations for fields which are of a particular type belong to a field.</summary>
		''' <param name="fieldName">name of a field which has to yield the relations which belong to this field. The field has to be of the same type as the complete hierarchy of this entity, not the type of this entity (in case of projection of hierarchies).</param>
		''' <returns>a collection of relations which belong to this field.</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' The case labels must equal the relation property names. An unknown name returns an
			' empty collection instead of throwing.
			Select Case fieldName
				Case "AccountCheque"
					toReturn.Add(Relations.AccountChequeEntityUsingStrChequeId)
				Case "BankAccount"
					toReturn.Add(Relations.BankAccountEntityUsingStrBankAccountId)
				Case "CashAccount"
					toReturn.Add(Relations.CashAccountEntityUsingStrCashAccountId)
				Case "Currency"
					toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
				Case "Employee"
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeId)
				Case "EmployeeSalary"
					toReturn.Add(Relations.EmployeeSalaryEntityUsingStrEmployeeSalaryId)
				Case "PaymentType"
					toReturn.Add(Relations.PaymentTypeEntityUsingIntPaymentTypeId)
				Case Else
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			Dim relatedEntityToSerialize As SD.LLBLGen.Pro.ORMSupportClasses.IEntity = Nothing
			relatedEntityToSerialize = Nothing
			' An entity marked for deletion writes Nothing for each related entity but still
			' writes its three flags unchanged. The deserialized copy can therefore have
			' AlreadyFetched True while holding no entity.
			If Not Me.MarkedForDeletion Then
				relatedEntityToSerialize = _accountCheque
			End If
			info.AddValue("_accountCheque", relatedEntityToSerialize)
			info.AddValue("_accountChequeReturnsNewIfNotFound", _accountChequeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccountCheque", _alwaysFetchAccountCheque)
			info.AddValue("_alreadyFetchedAccountCheque", _alreadyFetchedAccountCheque)
			' The variable is reset for each relation so that a previous relation's entity is
			' never written under this key.
			relatedEntityToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntityToSerialize = _bankAccount
			End If
			info.AddValue("_bankAccount", relatedEntityToSerialize)
			info.AddValue("_bankAccountReturnsNewIfNotFound", _bankAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchBankAccount", _alwaysFetchBankAccount)
			info.AddValue("_alreadyFetchedBankAccount", _alreadyFetchedBankAccount)
			relatedEntityToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntityToSerialize = _cashAccount
			End If
			info.AddValue("_cashAccount", relatedEntityToSerialize)
			info.AddValue("_cashAccountReturnsNewIfNotFound", _cashAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCashAccount", _alwaysFetchCashAccount)
			info.AddValue("_alreadyFetchedCashAccount", _alreadyFetchedCashAccount)
			relatedEntityToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntityToSerialize = _currency
			End If
			info.AddValue("_currency", relatedEntityToSerialize)
			info.AddValue("_currencyReturnsNewIfNotFound", _currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", _alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", _alreadyFetchedCurrency)
			relatedEntityToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntityToSerialize = _employee
			End If
			info.AddValue("_employee", relatedEntityToSerialize)
			info.AddValue("_employeeReturnsNewIfNotFound", _employeeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchEmployee", _alwaysFetchEmployee)
			info.AddValue("_alreadyFetchedEmployee", _alreadyFetchedEmployee)
			relatedEntityToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntityToSerialize = _employeeSalary
			End If
			info.AddValue("_employeeSalary", relatedEntityToSerialize)
			info.AddValue("_employeeSalaryReturnsNewIfNotFound", _employeeSalaryReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchEmployeeSalary", _alwaysFetchEmployeeSalary)
			info.AddValue("_alreadyFetchedEmployeeSalary", _alreadyFetchedEmployeeSalary)
			relatedEntityToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				relatedEntityToSerialize = _paymentType
			End If
			info.AddValue("_paymentType", relatedEntityToSerialize)
			info.AddValue("_paymentTypeReturnsNewIfNotFound", _paymentTypeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchPaymentType", _alwaysFetchPaymentType)
			info.AddValue("_alreadyFetchedPaymentType", _alreadyFetchedPaymentType)
			' Base state is written after the members. SerializationInfo is keyed by name, so the
			' order does not matter, but the names do.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			Select Case propertyName
				Case "AccountCheque"
					' The flag is raised before the assignment. SetupSyncAccountCheque passes this
					' flag to PerformSetupSyncRelatedEntity, and later getter calls return the
					' supplied entity instead of querying for it.
					_alreadyFetchedAccountCheque = True
					Me.AccountCheque = CType(entity, AccountChequeEntity)
				Case "BankAccount"
					_alreadyFetchedBankAccount = True
					Me.BankAccount = CType(entity, BankAccountEntity)
				Case "CashAccount"
					_alreadyFetchedCashAccount = True
					Me.CashAccount = CType(entity, CashAccountEntity)
				Case "Currency"
					_alreadyFetchedCurrency = True
					Me.Currency = CType(entity, CurrencyEntity)
				Case "Employee"
					_alreadyFetchedEmployee = True
					Me.Employee = CType(entity, EmployeeEntity)
				Case "EmployeeSalary"
					_alreadyFetchedEmployeeSalary = True
					Me.EmployeeSalary = CType(entity, EmployeeSalaryEntity)
				Case "PaymentType"
					_alreadyFetchedPaymentType = True
					Me.PaymentType = CType(entity, PaymentTypeEntity)
			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "AccountCheque"
					SetupSyncAccountCheque(relatedEntity)
				Case "BankAccount"
					SetupSyncBankAccount(relatedEntity)
				Case "CashAccount"
					SetupSyncCashAccount(relatedEntity)
				Case "Currency"
					SetupSyncCurrency(relatedEntity)
				Case "Employee"
					SetupSyncEmployee(relatedEntity)
				Case "EmployeeSalary"
					SetupSyncEmployeeSalary(relatedEntity)
				Case "PaymentType"
					SetupSyncPaymentType(relatedEntity)
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "AccountCheque"
					' (False, True): the call arrives through the related entity, so it is not
					' signalled back, and the FK field pointing to it is reset.
					DesetupSyncAccountCheque(False, True)
				Case "BankAccount"
					DesetupSyncBankAccount(False, True)
				Case "CashAccount"
					DesetupSyncCashAccount(False, True)
				Case "Currency"
					DesetupSyncCurrency(False, True)
				Case "Employee"
					DesetupSyncEmployee(False, True)
				Case "EmployeeSalary"
					DesetupSyncEmployeeSalary(False, True)
				Case "PaymentType"
					DesetupSyncPaymentType(False, True)
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' This entity exposes no collection members, so nothing depends on it and the list is
			' always empty.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' The private fields are read rather than the properties, so only related entities
			' already held are listed and no lazy load is triggered.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
			If Not _accountCheque Is Nothing Then
				toReturn.Add(_accountCheque)
			End If
			If Not _bankAccount Is Nothing Then
				toReturn.Add(_bankAccount)
			End If
			If Not _cashAccount Is Nothing Then
				toReturn.Add(_cashAccount)
			End If
			If Not _currency Is Nothing Then
				toReturn.Add(_currency)
			End If
			If Not _employee Is Nothing Then
				toReturn.Add(_employee)
			End If
			If Not _employeeSalary Is Nothing Then
				toReturn.Add(_employeeSalary)
			End If
			If Not _paymentType Is Nothing Then
				toReturn.Add(_paymentType)
			End If
			Return toReturn
		End Function

		''' <summary>Gets an ArrayList of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
			' There are no entity collections to report, so the list is always empty.
			Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)()
			Return toReturn
		End Function

		''' <summary> Fetches the contents of this Entity from the persistent storage.  Uses no Prefetchpath.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strEmployeeSalaryId As System.String, ByVal strEmployeeId As System.String) As Boolean
			Return FetchUsingPK(strEmployeeSalaryId, strEmployeeId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this Entity from the persistent storage.  Uses a Prefetchpath object.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strEmployeeSalaryId As System.String, ByVal strEmployeeId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Return FetchUsingPK(strEmployeeSalaryId, strEmployeeId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this Entity from the persistent storage.  Uses a Prefetchpath object and sets the context to use for the fetch.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strEmployeeSalaryId As System.String, ByVal strEmployeeId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context) As Boolean
			Return Fetch(strEmployeeSalaryId, strEmployeeId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this Entity from the persistent storage.  Uses a Prefetchpath object, sets the context to use for the fetch and the fields to exclude or include.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strEmployeeSalaryId As System.String, ByVal strEmployeeId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, ByVal excludedIncludedFields As SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strEmployeeSalaryId, strEmployeeId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches this entity from the persistent storage. Refetch is used to reget an entity from the persistent storage if it's possibly out of sync and will overwrite any modifications made to the entity.</summary>
		''' <returns>True if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Refetch uses the in-memory key values and overwrites unsaved changes. If a key part
			' was edited and not saved, a different row is loaded.
			Return Fetch(Me.StrEmployeeSalaryId, Me.StrEmployeeId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Determines whether the original value in the specified index in the Fields collection of this Entity equals the NULL value for the Field. </summary>
		''' <returns>true if the specified field's original value equals NULL</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As EmployeeSalaryDetailFieldIndex) As Boolean
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary> Determines whether the current value in the specified index in the Fields collection of this Entity equals the NULL value for the Field. </summary>
		''' <returns>true if the specified field's current value equals NULL</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As EmployeeSalaryDetailFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets a list of all the EntityRelation objects the type of this instance has.</summary>
		''' <returns>A list of all the EntityRelation objects the type of this instance has.</returns>
		Public Overrides Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' A new relations object is built for each call.
			Return (New RelationClasses.EmployeeSalaryDetailRelations).GetAllRelations()
		End Function

		''' <summary>Retrieves the related entity of type 'AccountChequeEntity', using a relation of type 'n:1'</summary>
		''' <returns>Related entity of type 'AccountChequeEntity'</returns>
		Public Overridable Function GetSingleAccountCheque() As AccountChequeEntity
			Return GetSingleAccountCheque(False)
		End Function

		''' <summary>Retrieves the related entity of type 'AccountChequeEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
		''' <returns>Related entity of type 'AccountCheque' which was fetched from the persistent storage, or a newly created entity of that type.</returns>
		Public Overridable Function GetSingleAccountCheque(ByVal forceFetch As Boolean) As AccountChequeEntity
			' A query happens only when the cheque has not been fetched yet, when forceFetch is
			' passed, or when AlwaysFetch is on. It never happens while serializing, deserializing
			' or in design mode; those paths see only what _accountCheque already holds.
			If ((Not _alreadyFetchedAccountCheque) OrElse forceFetch OrElse _alwaysFetchAccountCheque) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso (Not Me.InDesignMode) Then
				' CheckIfLazyLoadingShouldOccur can veto the query. In that case alreadyFetched
				' stays False, and the branches below decide whether to keep or replace the held
				' reference without touching the database.
				Dim alreadyFetched As Boolean, performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.AccountChequeEntityUsingStrChequeId)
				Dim entity As AccountChequeEntity = New AccountChequeEntity()
				If Me.ParticipatesInTransaction Then
					' The probe entity joins this entity's transaction so that its fetch runs
					' inside the same transaction. Further down it is removed again if nothing was
					' found.
					Me.Transaction.Add(entity)
				End If
				alreadyFetched = False
				If performLazyLoading Then
					' StrChequeId is the FK value used as the cheque's key. A miss, or a vetoed
					' load, lands in the Else branch below.
					alreadyFetched = entity.FetchUsingPK(Me.StrChequeId)
				End If
				If alreadyFetched Then
					If Me.ActiveContext IsNot Nothing Then
						' With an active context, the context's instance for this row replaces the
						' one just fetched, so the context keeps one object per row.
						entity = CType(Me.ActiveContext.Get(entity), AccountChequeEntity)
					End If
					Me.AccountCheque = entity
				Else
					' Not-found handling. ReturnsNewIfNotFound defaults to True in
					' InitClassMembers, so the property normally returns an empty new
					' AccountChequeEntity rather than Nothing. When the load was vetoed, an entity
					' already held is kept, and the empty one is used only if nothing was held.
					If _accountChequeReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso (_accountCheque Is Nothing)) Then
							Me.AccountCheque = entity
						End If
					Else
						' With ReturnsNewIfNotFound off, any miss clears the reference through the
						' property setter, and that includes a vetoed load.
						Me.AccountCheque = Nothing
					End If
				End If
				' The flag takes the fetch result, not True. After a miss it stays False, so every
				' later access queries the database again until a row exists.
				_alreadyFetchedAccountCheque = alreadyFetched
				If Me.ParticipatesInTransaction AndAlso Not alreadyFetched Then
					' An entity that was not found leaves the transaction even when it was
					' assigned as the empty placeholder. A found entity stays enlisted.
					Me.Transaction.Remove(entity)
				End If
			End If
			Return _accountCheque
		End Function

		''' <summary>Retrieves the related entity of type 'BankAccountEntity', using a relation of type 'n:1'</summary>
		''' <returns>Related entity of type 'BankAccountEntity'</returns>
		Public Overridable Function GetSingleBankAccount() As BankAccountEntity
			Return GetSingleBankAccount(False)
		End Function

		''' <summary>Retrieves the related entity of type 'BankAccountEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
		''' <returns>Related entity of type 'BankAccount' which was fetched from the persistent storage, or a newly created entity of that type.</returns>
		Public Overridable Function GetSingleBankAccount(ByVal forceFetch As Boolean) As BankAccountEntity
			' Uses the same load rules as GetSingleAccountCheque, keyed on StrBankAccountId. It
			' never queries during serialization, deserialization or design mode.
			If ((Not _alreadyFetchedBankAccount) OrElse forceFetch OrElse _alwaysFetchBankAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso (Not Me.InDesignMode) Then
				Dim alreadyFetched As Boolean, performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.BankAccountEntityUsingStrBankAccountId)
				Dim entity As BankAccountEntity = New BankAccountEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(entity)
				End If
				alreadyFetched = False
				If performLazyLoading Then
					alreadyFetched = entity.FetchUsingPK(Me.StrBankAccountId)
				End If
				If alreadyFetched Then
					If Me.ActiveContext IsNot Nothing Then
						entity = CType(Me.ActiveContext.Get(entity), BankAccountEntity)
					End If
					Me.BankAccount = entity
				Else
					If _bankAccountReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso (_bankAccount Is Nothing)) Then
							Me.BankAccount = entity
						End If
					Else
						Me.BankAccount = Nothing
					End If
				End If
				' After a miss the flag stays False, so later accesses query again.
				_alreadyFetchedBankAccount = alreadyFetched
				If Me.ParticipatesInTransaction AndAlso Not alreadyFetched Then
					Me.Transaction.Remove(entity)
				End If
			End If
			Return _bankAccount
		End Function

		''' <summary>Retrieves the related entity of type 'CashAccountEntity', using a relation of type 'n:1'</summary>
		''' <returns>Related entity of type 'CashAccountEntity'</returns>
		Public Overridable Function GetSingleCashAccount() As CashAccountEntity
			Return GetSingleCashAccount(False)
		End Function

		''' <summary>Retrieves the related entity of type 'CashAccountEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
		''' <returns>Related entity of type 'CashAccount' which was fetched from the persistent storage, or a newly created entity of that type.</returns>
		Public Overridable Function GetSingleCashAccount(ByVal forceFetch As Boolean) As CashAccountEntity
			' Uses the same load rules as GetSingleAccountCheque, keyed on StrCashAccountId.
			If ((Not _alreadyFetchedCashAccount) OrElse forceFetch OrElse _alwaysFetchCashAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso (Not Me.InDesignMode) Then
				Dim alreadyFetched As Boolean, performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CashAccountEntityUsingStrCashAccountId)
				Dim entity As CashAccountEntity = New CashAccountEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(entity)
				End If
				alreadyFetched = False
				If performLazyLoading Then
					alreadyFetched = entity.FetchUsingPK(Me.StrCashAccountId)
				End If
				If alreadyFetched Then
					If Me.ActiveContext IsNot Nothing Then
						entity = CType(Me.ActiveContext.Get(entity), CashAccountEntity)
					End If
					Me.CashAccount = entity
				Else
					If _cashAccountReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso (_cashAccount Is Nothing)) Then
							Me.CashAccount = entity
						End If
					Else
						Me.CashAccount = Nothing
					End If
				End If
				' After a miss the flag stays False, so later accesses query again.
				_alreadyFetchedCashAccount = alreadyFetched
				If Me.ParticipatesInTransaction AndAlso Not alreadyFetched Then
					Me.Transaction.Remove(entity)
				End If
			End If
			Return _cashAccount
		End Function

		''' <summary>Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		''' <returns>Related entity of type 'CurrencyEntity'</returns>
		Public Overridable Function GetSingleCurrency() As CurrencyEntity
			Return GetSingleCurrency(False)
		End Function

		''' <summary>Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
		''' <returns>Related entity of type 'Currency' which was fetched from the persistent storage, or a newly created entity of that type.</returns>
		Public Overridable Function GetSingleCurrency(ByVal forceFetch As Boolean) As CurrencyEntity
			' Uses the same load rules as GetSingleAccountCheque, keyed on StrCurrencyId.
			If ((Not _alreadyFetchedCurrency) OrElse forceFetch OrElse _alwaysFetchCurrency) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso (Not Me.InDesignMode) Then
				Dim alreadyFetched As Boolean, performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId)
				Dim entity As CurrencyEntity = New CurrencyEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(entity)
				End If
				alreadyFetched = False
				If performLazyLoading Then
					alreadyFetched = entity.FetchUsingPK(Me.StrCurrencyId)
				End If
				If alreadyFetched Then
					If Me.ActiveContext IsNot Nothing Then
						entity = CType(Me.ActiveContext.Get(entity), CurrencyEntity)
					End If
					Me.Currency = entity
				Else
					If _currencyReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso (_currency Is Nothing)) Then
							Me.Currency = entity
						End If
					Else
						Me.Currency = Nothing
					End If
				End If
				' After a miss the flag stays False, so later accesses query again.
				_alreadyFetchedCurrency = alreadyFetched
				If Me.ParticipatesInTransaction AndAlso Not alreadyFetched Then
					Me.Transaction.Remove(entity)
				End If
			End If
			Return _currency
		End Function

		''' <summary>Retrieves the related entity of type 'EmployeeEntity', using a relation of type 'n:1'</summary>
		''' <returns>Related entity of type 'EmployeeEntity'</returns>
		Public Overridable Function GetSingleEmployee() As EmployeeEntity
			Return GetSingleEmployee(False)
		End Function

		''' <summary>Retrieves the related entity of type 'EmployeeEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
		''' <returns>Related entity of type 'Employee' which was fetched from the persistent storage, or a newly created entity of that type.</returns>
		Public Overridable Function GetSingleEmployee(ByVal forceFetch As Boolean) As EmployeeEntity
			' Uses the same load rules as GetSingleAccountCheque. It is keyed on StrEmployeeId,
			' which is also half of this entity's primary key.
			If ((Not _alreadyFetchedEmployee) OrElse forceFetch OrElse _alwaysFetchEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso (Not Me.InDesignMode) Then
				Dim alreadyFetched As Boolean, performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.EmployeeEntityUsingStrEmployeeId)
				Dim entity As EmployeeEntity = New EmployeeEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(entity)
				End If
				alreadyFetched = False
				If performLazyLoading Then
					alreadyFetched = entity.FetchUsingPK(Me.StrEmployeeId)
				End If
				If alreadyFetched Then
					If Me.ActiveContext IsNot Nothing Then
						entity = CType(Me.ActiveContext.Get(entity), EmployeeEntity)
					End If
					Me.Employee = entity
				Else
					If _employeeReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso (_employee Is Nothing)) Then
							Me.Employee = entity
						End If
					Else
						Me.Employee = Nothing
					End If
				End If
				' After a miss the flag stays False, so later accesses query again.
				_alreadyFetchedEmployee = alreadyFetched
				If Me.ParticipatesInTransaction AndAlso Not alreadyFetched Then
					Me.Transaction.Remove(entity)
				End If
			End If
			Return _employee
		End Function

		''' <summary>Retrieves the related entity of type 'EmployeeSalaryEntity', using a relation of type 'n:1'</summary>
		''' <returns>Related entity of type 'EmployeeSalaryEntity'</returns>
		Public Overridable Function GetSingleEmployeeSalary() As EmployeeSalaryEntity
			Return GetSingleEmployeeSalary(False)
		End Function

		''' <summary>Retrieves the related entity of type 'EmployeeSalaryEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
		''' <returns>Related entity of type 'EmployeeSalary' which was fetched from the persistent storage, or a newly created entity of that type.</returns>
		Public Overridable Function GetSingleEmployeeSalary(ByVal forceFetch As Boolean) As EmployeeSalaryEntity
			' Uses the same load rules as GetSingleAccountCheque. It is keyed on
			' StrEmployeeSalaryId, which is also half of this entity's primary key.
			If ((Not _alreadyFetchedEmployeeSalary) OrElse forceFetch OrElse _alwaysFetchEmployeeSalary) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso (Not Me.InDesignMode) Then
				Dim alreadyFetched As Boolean, performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.EmployeeSalaryEntityUsingStrEmployeeSalaryId)
				Dim entity As EmployeeSalaryEntity = New EmployeeSalaryEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(entity)
				End If
				alreadyFetched = False
				If performLazyLoading Then
					alreadyFetched = entity.FetchUsingPK(Me.StrEmployeeSalaryId)
				End If
				If alreadyFetched Then
					If Me.ActiveContext IsNot Nothing Then
						entity = CType(Me.ActiveContext.Get(entity), EmployeeSalaryEntity)
					End If
					Me.EmployeeSalary = entity
				Else
					If _employeeSalaryReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso (_employeeSalary Is Nothing)) Then
							Me.EmployeeSalary = entity
						End If
					Else
						Me.EmployeeSalary = Nothing
					End If
				End If
				' After a miss the flag stays False, so later accesses query again.
				_alreadyFetchedEmployeeSalary = alreadyFetched
				If Me.ParticipatesInTransaction AndAlso Not alreadyFetched Then
					Me.Transaction.Remove(entity)
				End If
			End If
			Return _employeeSalary
		End Function

		''' <summary>Retrieves the related entity of type 'PaymentTypeEntity', using a relation of type 'n:1'</summary>
		''' <returns>Related entity of type 'PaymentTypeEntity'</returns>
		Public Overridable Function GetSinglePaymentType() As PaymentTypeEntity
			Return GetSinglePaymentType(False)
		End Function

		''' <summary>Retrieves the related entity of type 'PaymentTypeEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch from the persistent storage</param>
		''' <returns>Related entity of type 'PaymentType' which was fetched from the persistent storage, or a newly created entity of that type.</returns>
		Public Overridable Function GetSinglePaymentType(ByVal forceFetch As Boolean) As PaymentTypeEntity
			' Uses the same load rules as GetSingleAccountCheque, keyed on the Int32
			' IntPaymentTypeId.
			If ((Not _alreadyFetchedPaymentType) OrElse forceFetch OrElse _alwaysFetchPaymentType) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso (Not Me.InDesignMode) Then
				Dim alreadyFetched As Boolean, performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.PaymentTypeEntityUsingIntPaymentTypeId)
				Dim entity As PaymentTypeEntity = New PaymentTypeEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(entity)
				End If
				alreadyFetched = False
				If performLazyLoading Then
					alreadyFetched = entity.FetchUsingPK(Me.IntPaymentTypeId)
				End If
				If alreadyFetched Then
					If Me.ActiveContext IsNot Nothing Then
						entity = CType(Me.ActiveContext.Get(entity), PaymentTypeEntity)
					End If
					Me.PaymentType = entity
				Else
					If _paymentTypeReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso (_paymentType Is Nothing)) Then
							Me.PaymentType = entity
						End If
					Else
						Me.PaymentType = Nothing
					End If
				End If
				' After a miss the flag stays False, so later accesses query again.
				_alreadyFetchedPaymentType = alreadyFetched
				If Me.ParticipatesInTransaction AndAlso Not alreadyFetched Then
					Me.Transaction.Remove(entity)
				End If
			End If
			Return _paymentType
		End Function


		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' The fields are read directly so that propagating the context never triggers a lazy
			' load. Relations that are not loaded are skipped.
			If Not Me._accountCheque Is Nothing Then
				Me._accountCheque.ActiveContext = Me.ActiveContext
			End If
			If Not Me._bankAccount Is Nothing Then
				Me._bankAccount.ActiveContext = Me.ActiveContext
			End If
			If Not Me._cashAccount Is Nothing Then
				Me._cashAccount.ActiveContext = Me.ActiveContext
			End If
			If Not Me._currency Is Nothing Then
				Me._currency.ActiveContext = Me.ActiveContext
			End If
			If Not Me._employee Is Nothing Then
				Me._employee.ActiveContext = Me.ActiveContext
			End If
			If Not Me._employeeSalary Is Nothing Then
				Me._employeeSalary.ActiveContext = Me.ActiveContext
			End If
			If Not Me._paymentType Is Nothing Then
				Me._paymentType.ActiveContext = Me.ActiveContext
			End If
		End Sub

		''' <summary>Performs the insert action of a new Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As DaoClasses.EmployeeSalaryDetailDAO = CType(CreateDAOInstance(), DaoClasses.EmployeeSalaryDetailDAO)
			' The insert runs inside the entity's transaction when it participates in one.
			Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As DaoClasses.EmployeeSalaryDetailDAO = CType(CreateDAOInstance(), DaoClasses.EmployeeSalaryDetailDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Boolean
			Dim dao As DaoClasses.EmployeeSalaryDetailDAO = CType(CreateDAOInstance(), DaoClasses.EmployeeSalaryDetailDAO)
			' The restriction predicate is handed to the DAO together with the fields and
			' transaction, to be used as the concurrency check.
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			OnInitializing()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			Fields = CreateFields()
			' IsNew = True makes the first save go through InsertEntity.
			IsNew = True
			Validator = validatorToUse

			InitClassMembers()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty_PostInitClassMembersCall
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitialized()
		End Sub

		''' <summary>Creates the fields objects collection of this type.</summary>
		''' <returns>EntityFields object</returns>
		Protected Overridable Function CreateFields() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields
			Return FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeSalaryDetailEntity)
		End Function

		''' <summary> Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">IsolationLevel to use for the transaction</param>
		''' <param name="name">Name for the transaction</param>
		''' <returns>the new transaction object</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary> Creates a new DaoTypeDefaultValueProvider object</summary>
		''' <returns>the new DaoTypeDefaultValueProvider</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
			' This provider supplies the values that GetValue(index, True) returns for NULL
			' fields.
			Return New HelperClasses.TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or Nothing</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' All seven keys are always present, and relations that are not loaded map to Nothing.
			' The fields are read directly, so nothing is fetched here.
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
			toReturn.Add("AccountCheque", _accountCheque)
			toReturn.Add("BankAccount", _bankAccount)
			toReturn.Add("CashAccount", _cashAccount)
			toReturn.Add("Currency", _currency)
			toReturn.Add("Employee", _employee)
			toReturn.Add("EmployeeSalary", _employeeSalary)
			toReturn.Add("PaymentType", _paymentType)
			Return toReturn
		End Function

		''' <summary>Initializes the class with the data found for the Primary Key fields specified</summary>
		''' <param name="strEmployeeSalaryId">PK value for EmployeeSalaryDetail which data should be fetched into this EmployeeSalaryDetail object</param>
		''' <param name="strEmployeeId">PK value for EmployeeSalaryDetail which data should be fetched into this EmployeeSalaryDetail object</param>
		''' <param name="validator">The validator object for this EmployeeSalaryDetailEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use</param>
		Protected Overridable Sub InitClassFetch(ByVal strEmployeeSalaryId As System.String, ByVal strEmployeeId As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			' Every relation is reset to not-loaded before the fetch, so the prefetch path handed
			' to Fetch starts from a clean state.
			InitClassMembers()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END
			Fields = CreateFields()
			' Fields must exist before this call, because Fetch writes the key into Fields(1) and
			' Fields(2).
			Dim isFound As Boolean = Fetch(strEmployeeSalaryId, strEmployeeId, prefetchPathToUse, Nothing, Nothing)

			' A missing row does not make the constructor fail; it leaves IsNew True, so a later
			' save inserts. For example, New EmployeeSalaryDetailEntity("S1", "E9") with no such
			' row gives IsNew = True.
			IsNew = Not isFound
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch_AfterFetch
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers_Initializing
			' __LLBLGENPRO_USER_CODE_REGION_END

			_accountCheque = Nothing
			' ReturnsNewIfNotFound defaults to True for all seven relations. The getters therefore
			' return an empty entity rather than Nothing when the related row is missing.
			_accountChequeReturnsNewIfNotFound = True
			_alwaysFetchAccountCheque = False
			_alreadyFetchedAccountCheque = False
			_bankAccount = Nothing
			_bankAccountReturnsNewIfNotFound = True
			_alwaysFetchBankAccount = False
			_alreadyFetchedBankAccount = False
			_cashAccount = Nothing
			_cashAccountReturnsNewIfNotFound = True
			_alwaysFetchCashAccount = False
			_alreadyFetchedCashAccount = False
			_currency = Nothing
			_currencyReturnsNewIfNotFound = True
			_alwaysFetchCurrency = False
			_alreadyFetchedCurrency = False
			_employee = Nothing
			_employeeReturnsNewIfNotFound = True
			_alwaysFetchEmployee = False
			_alreadyFetchedEmployee = False
			_employeeSalary = Nothing
			_employeeSalaryReturnsNewIfNotFound = True
			_alwaysFetchEmployeeSalary = False
			_alreadyFetchedEmployeeSalary = False
			_paymentType = Nothing
			_paymentTypeReturnsNewIfNotFound = True
			_alwaysFetchPaymentType = False
			_alreadyFetchedPaymentType = False

			' Dependency injection runs after the defaults are assigned, so the defaults do not
			' overwrite injected values.
			PerformDependencyInjection()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers_InitializingEnd
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitClassMembersComplete()
		End Sub


		#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes all hashtables for the customproperty settings for this entity and its fields. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' The dictionaries are shared by all instances and derived types. _customProperties
			' stays empty, and each field gets its own empty dictionary.
			_customProperties = New Dictionary(Of String, String)
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)
			' Keys are field names, listed in field-index order 0 to 21. Dictionary.Add throws on
			' a duplicate name, and that would break type initialization.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrEmployeeSalaryId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrEmployeeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("IntPaymentTypeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DecExchangeRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DecSalary", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DecAdditions", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DecDeductions", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DecAmountRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DecAmount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrChequeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrChequeNo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DtmChequeDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrBankAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrCashAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("BlnReconciled", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DecAmountReconciled", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("BlnAllocated", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DecAmountAllocated", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("BlnReceived", fieldHashtable)
		End Sub
		#End Region


		#Region "Entity relation single synchronization"

		''' <summary> Removes the sync logic for member _accountCheque</summary>
		''' <param name="signalRelatedEntity">If set to true, then the entity assigned to the property will be desync'ed.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAccountCheque(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The handler passed here has to be removable. A new delegate to the same instance
			' method compares equal to the one hooked in SetupSyncAccountCheque, so this one
			' unhooks it. The Integer array names the FK field to reset when resetFKFields is
			' True.
			Me.PerformDesetupSyncRelatedEntity(_accountCheque, New PropertyChangedEventHandler(AddressOf OnAccountChequePropertyChanged), "AccountCheque", Relations.AccountChequeEntityUsingStrChequeId, True, signalRelatedEntity, "EmployeeSalaryDetail", resetFKFields, New Integer() {CInt(EmployeeSalaryDetailFieldIndex.StrChequeId)})
			' The member is cleared only after the base call, because
			' PerformDesetupSyncRelatedEntity still needs the outgoing instance.
			_accountCheque = Nothing
		End Sub

		''' <summary> setups the sync logic for member _accountCheque</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncAccountCheque(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Re-assigning the same instance must return here. Otherwise the desync below would
			' reset StrChequeId and unhook the handler of the very entity being kept.
			If _accountCheque Is relatedEntity Then
				Return
			End If
			' (True, True) signals the outgoing cheque and resets StrChequeId before the new
			' entity is stored. PerformSetupSyncRelatedEntity then wires up the new one.
			DesetupSyncAccountCheque(True, True)
			_accountCheque = CType(relatedEntity, AccountChequeEntity)
			Me.PerformSetupSyncRelatedEntity(_accountCheque, New PropertyChangedEventHandler(AddressOf OnAccountChequePropertyChanged), "AccountCheque", Relations.AccountChequeEntityUsingStrChequeId, True, _alreadyFetchedAccountCheque, New String() {})
		End Sub

		''' <summary> Handles property changed events of properties in a related entity.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The arguments</param>
		Private Sub OnAccountChequePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' The empty Select means no property change on the related cheque affects this entity.
			' The handler exists so that setup and desetup have a delegate to hook and unhook.
			Select Case e.PropertyName
			End Select
		End Sub


		''' <summary> Removes the sync logic for member _bankAccount</summary>
		''' <param name="signalRelatedEntity">If set to true, then the entity assigned to the property will be desync'ed.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncBankAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_bankAccount, New PropertyChangedEventHandler(AddressOf OnBankAccountPropertyChanged), "BankAccount", Relations.BankAccountEntityUsingStrBankAccountId, True, signalRelatedEntity, "EmployeeSalaryDetail", resetFKFields, New Integer() {CInt(EmployeeSalaryDetailFieldIndex.StrBankAccountId)})
			_bankAccount = Nothing
		End Sub

		''' <summary> setups the sync logic for member _bankAccount</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncBankAccount(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Same early return as SetupSyncAccountCheque. Re-assigning the held bank account must
			' not reset StrBankAccountId.
			If _bankAccount Is relatedEntity Then
				Return
			End If
			DesetupSyncBankAccount(True, True)
			_bankAccount = CType(relatedEntity, BankAccountEntity)
			Me.PerformSetupSyncRelatedEntity(_bankAccount, New PropertyChangedEventHandler(AddressOf OnBankAccountPropertyChanged), "BankAccount", Relations.BankAccountEntityUsingStrBankAccountId, True, _alreadyFetchedBankAccount, New String() {})
		End Sub

		''' <summary> Handles property changed events of properties in a related entity.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The arguments</param>
		Private Sub OnBankAccountPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
			End Select
		End Sub


		''' <summary> Removes the sync logic for member _cashAccount</summary>
		''' <param name="signalRelatedEntity">If set to true, then the entity assigned to the property will be desync'ed.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCashAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_cashAccount, New PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", Relations.CashAccountEntityUsingStrCashAccountId, True, signalRelatedEntity, "EmployeeSalaryDetail", resetFKFields, New Integer() {CInt(EmployeeSalaryDetailFieldIndex.StrCashAccountId)})
			_cashAccount = Nothing
		End Sub

		''' <summary> setups the sync logic for member _cashAccount</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCashAccount(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Same early return as SetupSyncAccountCheque. Re-assigning the held cash account must
			' not reset StrCashAccountId.
			If _cashAccount Is relatedEntity Then
				Return
			End If
			DesetupSyncCashAccount(True, True)
			_cashAccount = CType(relatedEntity, CashAccountEntity)
			Me.PerformSetupSyncRelatedEntity(_cashAccount, New PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", Relations.CashAccountEntityUsingStrCashAccountId, True, _alreadyFetchedCashAccount, New String() {})
		End Sub

		''' <summary> Handles property changed events of properties in a related entity.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The arguments</param>
		Private Sub OnCashAccountPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
			End Select
		End Sub


		''' <summary> Removes the sync logic for member _currency</summary>
		''' <param name="signalRelatedEntity">If set to true, then the entity assigned to the property will be desync'ed.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "EmployeeSalaryDetail", resetFKFields, New Integer() {CInt(EmployeeSalaryDetailFieldIndex.StrCurrencyId)})
			_currency = Nothing
		End Sub

		''' <summary> setups the sync logic for member _currency</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Same early return as SetupSyncAccountCheque. Re-assigning the held currency must not
			' reset StrCurrencyId.
			If _currency Is relatedEntity Then
				Return
			End If
			DesetupSyncCurrency(True, True)
			_currency = CType(relatedEntity, CurrencyEntity)
			Me.PerformSetupSyncRelatedEntity(_currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, _alreadyFetchedCurrency, New String() {})
		End Sub

		''' <summary> Handles property changed events of properties in a related entity.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The arguments</param>
		Private Sub OnCurrencyPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
			End Select
		End Sub


		''' <summary> Removes the sync logic for member _employee</summary>
		''' <param name="signalRelatedEntity">If set to true, then the entity assigned to the property will be desync'ed.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncEmployee(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_employee, New PropertyChangedEventHandler(AddressOf OnEmployeePropertyChanged), "Employee", Relations.EmployeeEntityUsingStrEmployeeId, True, signalRelatedEntity, "EmployeeSalaryDetail", resetFKFields, New Integer() {CInt(EmployeeSalaryDetailFieldIndex.StrEmployeeId)})
			_employee = Nothing
		End Sub

		''' <summary> setups the sync logic for member _employee</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncEmployee(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Same early return as SetupSyncAccountCheque. Without it, re-assigning the held
			' employee would reset StrEmployeeId, which is part of the primary key.
			If _employee Is relatedEntity Then
				Return
			End If
			DesetupSyncEmployee(True, True)
			_employee = CType(relatedEntity, EmployeeEntity)
			Me.PerformSetupSyncRelatedEntity(_employee, New PropertyChangedEventHandler(AddressOf OnEmployeePropertyChanged), "Employee", Relations.EmployeeEntityUsingStrEmployeeId, True, _alreadyFetchedEmployee, New String() {})
		End Sub

		''' <summary> Handles property changed events of properties in a related entity.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The arguments</param>
		Private Sub OnEmployeePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
			End Select
		End Sub


		''' <summary> Removes the sync logic for member _employeeSalary</summary>
		''' <param name="signalRelatedEntity">If set to true, then the entity assigned to the property will be desync'ed.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncEmployeeSalary(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_employeeSalary, New PropertyChangedEventHandler(AddressOf OnEmployeeSalaryPropertyChanged), "EmployeeSalary", Relations.EmployeeSalaryEntityUsingStrEmployeeSalaryId, True, signalRelatedEntity, "EmployeeSalaryDetail", resetFKFields, New Integer() {CInt(EmployeeSalaryDetailFieldIndex.StrEmployeeSalaryId)})
			_employeeSalary = Nothing
		End Sub

		''' <summary> setups the sync logic for member _employeeSalary</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncEmployeeSalary(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Same early return as SetupSyncAccountCheque. Without it, re-assigning the held
			' salary would reset StrEmployeeSalaryId, which is part of the primary key.
			If _employeeSalary Is relatedEntity Then
				Return
			End If
			DesetupSyncEmployeeSalary(True, True)
			_employeeSalary = CType(relatedEntity, EmployeeSalaryEntity)
			Me.PerformSetupSyncRelatedEntity(_employeeSalary, New PropertyChangedEventHandler(AddressOf OnEmployeeSalaryPropertyChanged), "EmployeeSalary", Relations.EmployeeSalaryEntityUsingStrEmployeeSalaryId, True, _alreadyFetchedEmployeeSalary, New String() {})
		End Sub

		''' <summary> Handles property changed events of properties in a related entity.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The arguments</param>
		Private Sub OnEmployeeSalaryPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
			End Select
		End Sub


		''' <summary> Removes the sync logic for member _paymentType</summary>
		''' <param name="signalRelatedEntity">If set to true, then the entity assigned to the property will be desync'ed.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncPaymentType(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_paymentType, New PropertyChangedEventHandler(AddressOf OnPaymentTypePropertyChanged), "PaymentType", Relations.PaymentTypeEntityUsingIntPaymentTypeId, True, signalRelatedEntity, "EmployeeSalaryDetail", resetFKFields, New Integer() {CInt(EmployeeSalaryDetailFieldIndex.IntPaymentTypeId)})
			_paymentType = Nothing
		End Sub

		''' <summary> setups the sync logic for member _paymentType</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncPaymentType(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Same early return as SetupSyncAccountCheque. Re-assigning the held payment type must
			' not reset IntPaymentTypeId.
			If _paymentType Is relatedEntity Then
				Return
			End If
			DesetupSyncPaymentType(True, True)
			_paymentType = CType(relatedEntity, PaymentTypeEntity)
			Me.PerformSetupSyncRelatedEntity(_paymentType, New PropertyChangedEventHandler(AddressOf OnPaymentTypePropertyChanged), "PaymentType", Relations.PaymentTypeEntityUsingIntPaymentTypeId, True, _alreadyFetchedPaymentType, New String() {})
		End Sub

		''' <summary> Handles property changed events of properties in a related entity.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The arguments</param>
		Private Sub OnPaymentTypePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
			End Select
		End Sub

		#End Region


		''' <summary>Fetches the contents of this Entity from the persistent storage.</summary>
		''' <param name="strEmployeeSalaryId">PK value for EmployeeSalaryDetail which data should be fetched into this EmployeeSalaryDetail object</param>
		''' <param name="strEmployeeId">PK value for EmployeeSalaryDetail which data should be fetched into this EmployeeSalaryDetail object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for this fetch</param>
		''' <param name="excludedIncludedFields">The fields to exclude or include in this fetch</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Private Function Fetch(ByVal strEmployeeSalaryId As System.String, ByVal strEmployeeId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, ByVal excludedIncludedFields As SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
			Dim toReturn As Boolean
			Try
				OnFetch()
				Dim dao As SD.LLBLGen.Pro.ORMSupportClasses.IDao = Me.CreateDAOInstance()
				' __LLBLGENPRO_USER_CODE_REGION_START FetchUsingPK
				' __LLBLGENPRO_USER_CODE_REGION_END
				Me.Fields(1).ForcedCurrentValueWrite(strEmployeeSalaryId)
				' StrEmployeeSalaryId and StrEmployeeId (fields 1 and 2) form the composite key.
				' Both are forced into this entity's own fields before FetchExisting receives Me,
				' so the fetch runs against these values and not against whatever key the entity
				' held before.
				Me.Fields(2).ForcedCurrentValueWrite(strEmployeeId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is read from the field state, not from a DAO return value. A key with no
				' matching row gives False and does not throw. For example, FetchUsingPK("S1",
				' "E9") with no such row returns False.
				toReturn = (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
				' __LLBLGENPRO_USER_CODE_REGION_START FetchUsingPKEnd
				' __LLBLGENPRO_USER_CODE_REGION_END
			Finally
				' This sits in Finally so that every OnFetch gets a matching OnFetchComplete, even
				' when the DAO throws. The exception still propagates and toReturn is not
				' returned.
				OnFetchComplete()
			End Try
			Return toReturn
		End Function

		''' <summary>Creates a new instance of the DAO class for this entity</summary>
		''' <returns>A new DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
			Return FactoryClasses.DAOFactory.CreateEmployeeSalaryDetailDAO()
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		''' <returns>factory instance</returns>
		Protected Overrides Function CreateEntityFactory() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory
			Return New FactoryClasses.EmployeeSalaryDetailEntityFactory()
		End Function


		#Region "Class Property Declarations"
		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.EmployeeSalaryDetailRelations
			Get
				' A new relations object is created on every access, so callers can modify the
				' result without affecting one another.
				Return New RelationClasses.EmployeeSalaryDetailRelations()
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AccountCheque' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathAccountCheque() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				' Indexing with (0) depends on "AccountCheque" matching a case in
				' GetRelationsForField; a mismatch leaves the collection empty and the indexer
				' fails. The first entity type is the one LLBLGenProEntityTypeValue returns.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New CollectionClasses.AccountChequeCollection(), CType(GetRelationsForField("AccountCheque")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(EntityType.EmployeeSalaryDetailEntity), CInt(EntityType.AccountChequeEntity), 0, Nothing, Nothing, Nothing, "AccountCheque", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'BankAccount' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathBankAccount() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				' Indexing with (0) depends on "BankAccount" matching a case in
				' GetRelationsForField.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New CollectionClasses.BankAccountCollection(), CType(GetRelationsForField("BankAccount")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(EntityType.EmployeeSalaryDetailEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, Nothing, "BankAccount", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CashAccount' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathCashAccount() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				' Indexing with (0) depends on "CashAccount" matching a case in
				' GetRelationsForField.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New CollectionClasses.CashAccountCollection(), CType(GetRelationsForField("CashAccount")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(EntityType.EmployeeSalaryDetailEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, Nothing, "CashAccount", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Currency' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathCurrency() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				' Indexing with (0) depends on "Currency" matching a case in GetRelationsForField.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New CollectionClasses.CurrencyCollection(), CType(GetRelationsForField("Currency")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(EntityType.EmployeeSalaryDetailEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, Nothing, "Currency", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Employee' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathEmployee() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				' Indexing with (0) depends on "Employee" matching a case in GetRelationsForField.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New CollectionClasses.EmployeeCollection(), CType(GetRelationsForField("Employee")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(EntityType.EmployeeSalaryDetailEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, Nothing, "Employee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'EmployeeSalary' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathEmployeeSalary() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				' Indexing with (0) depends on "EmployeeSalary" matching a case in
				' GetRelationsForField.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New CollectionClasses.EmployeeSalaryCollection(), CType(GetRelationsForField("EmployeeSalary")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(EntityType.EmployeeSalaryDetailEntity), CInt(EntityType.EmployeeSalaryEntity), 0, Nothing, Nothing, Nothing, "EmployeeSalary", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PaymentType' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathPaymentType() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				' Indexing with (0) depends on "PaymentType" matching a case in
				' GetRelationsForField.
				Return New SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPathElement(New CollectionClasses.PaymentTypeCollection(), CType(GetRelationsForField("PaymentType")(0), SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation), CInt(EntityType.EmployeeSalaryDetailEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, Nothing, "PaymentType", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns the full name for this entity.</summary>
		<System.Xml.Serialization.XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "EmployeeSalaryDetailEntity"
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of this entity type. The returned Hashtable contains per fieldname a hashtable of name-value pairs.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of the type of this entity instance.</summary>
		<Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' Index 0 has no setter, so CntId can only be read through this property.
				Return CInt(GetValue(0, True))
			End Get
		End Property

		''' <summary>The StrEmployeeSalaryId property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property StrEmployeeSalaryId() As System.String
			Get
				' Index 1 is half of the primary key and also the FK to EmployeeSalary. Changing
				' it goes through PerformDesyncSetupFKFieldChange case 1.
				Return CStr(GetValue(1, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(1, value, True)
			End Set
		End Property

		''' <summary>The StrEmployeeId property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property StrEmployeeId() As System.String
			Get
				' Index 2 is half of the primary key and also the FK to Employee. Changing it goes
				' through PerformDesyncSetupFKFieldChange case 2.
				Return CStr(GetValue(2, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(2, value, True)
			End Set
		End Property

		''' <summary>The IntPaymentTypeId property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property IntPaymentTypeId() As System.Int32
			Get
				Return CInt(GetValue(3, True))
			End Get
			Set(ByVal value As System.Int32)
				SetValue(3, value, True)
			End Set
		End Property

		''' <summary>The StrCurrencyId property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property StrCurrencyId() As System.String
			Get
				Return CStr(GetValue(4, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(4, value, True)
			End Set
		End Property

		''' <summary>The DecExchangeRate property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property DecExchangeRate() As System.Double
			Get
				' Passing True asks for a default in place of NULL, as supplied by the
				' TypeDefaultValue provider, so CDbl always receives a value.
				Return CDbl(GetValue(5, True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(5, value, True)
			End Set
		End Property

		''' <summary>The DecSalary property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property DecSalary() As System.Double
			Get
				Return CDbl(GetValue(6, True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(6, value, True)
			End Set
		End Property

		''' <summary>The DecAdditions property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property DecAdditions() As System.Double
			Get
				Return CDbl(GetValue(7, True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(7, value, True)
			End Set
		End Property

		''' <summary>The DecDeductions property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property DecDeductions() As System.Double
			Get
				Return CDbl(GetValue(8, True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(8, value, True)
			End Set
		End Property

		''' <summary>The DecAmountRate property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property DecAmountRate() As System.Double
			Get
				Return CDbl(GetValue(9, True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(9, value, True)
			End Set
		End Property

		''' <summary>The DecAmount property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property DecAmount() As System.Double
			Get
				Return CDbl(GetValue(10, True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(10, value, True)
			End Set
		End Property

		''' <summary>The StrChequeId property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property StrChequeId() As System.String
			Get
				Return CStr(GetValue(11, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(11, value, True)
			End Set
		End Property

		''' <summary>The StrChequeNo property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property StrChequeNo() As System.String
			Get
				Return CStr(GetValue(12, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(12, value, True)
			End Set
		End Property

		''' <summary>The DtmChequeDate property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property DtmChequeDate() As Nullable(Of System.DateTime)
			Get
				' Unlike the other getters, this passes False, so a NULL column comes back as
				' Nothing and is returned as an empty Nullable(Of DateTime).
				Dim value As Object = GetValue(13, False)
				Dim emptyValue As Nullable(Of System.DateTime) = Nothing
				If value Is Nothing Then
					Return emptyValue
				End If
				Return CType(value, Nullable(Of System.DateTime))
			End Get
			Set(ByVal value As Nullable(Of System.DateTime))
				SetValue(13, value, True)
			End Set
		End Property

		''' <summary>The StrBankAccountId property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property StrBankAccountId() As System.String
			Get
				Return CStr(GetValue(14, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(14, value, True)
			End Set
		End Property

		''' <summary>The StrCashAccountId property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property StrCashAccountId() As System.String
			Get
				Return CStr(GetValue(15, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(15, value, True)
			End Set
		End Property

		''' <summary>The StrRemarks property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property StrRemarks() As System.String
			Get
				Return CStr(GetValue(16, True))
			End Get
			Set(ByVal value As System.String)
				SetValue(16, value, True)
			End Set
		End Property

		''' <summary>The BlnReconciled property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property BlnReconciled() As System.Boolean
			Get
				Return CBool(GetValue(17, True))
			End Get
			Set(ByVal value As System.Boolean)
				SetValue(17, value, True)
			End Set
		End Property

		''' <summary>The DecAmountReconciled property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property DecAmountReconciled() As System.Double
			Get
				Return CDbl(GetValue(18, True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(18, value, True)
			End Set
		End Property

		''' <summary>The BlnAllocated property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property BlnAllocated() As System.Boolean
			Get
				Return CBool(GetValue(19, True))
			End Get
			Set(ByVal value As System.Boolean)
				SetValue(19, value, True)
			End Set
		End Property

		''' <summary>The DecAmountAllocated property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property DecAmountAllocated() As System.Double
			Get
				Return CDbl(GetValue(20, True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(20, value, True)
			End Set
		End Property

		''' <summary>The BlnReceived property of the Entity EmployeeSalaryDetail</summary>
		Public Overridable Property BlnReceived() As System.Boolean
			Get
				Return CBool(GetValue(21, True))
			End Get
			Set(ByVal value As System.Boolean)
				SetValue(21, value, True)
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'AccountChequeEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property AccountCheque() As AccountChequeEntity
			Get
				Return GetSingleAccountCheque(False)
			End Get
			Set(ByVal value As AccountChequeEntity)
				' While deserializing, the link is set up directly through SetupSyncAccountCheque
				' and the related entity is not asked to take part.
				If Me.IsDeserializing Then
					SetupSyncAccountCheque(value)
				Else
					' Outside deserialization, the related entity makes the link through its own
					' SetRelatedEntity and UnsetRelatedEntity. Assigning Nothing when nothing is
					' held does nothing, and so does assigning the instance already held.
					If value Is Nothing Then
						If Not _accountCheque Is Nothing Then
							_accountCheque.UnsetRelatedEntity(Me, "EmployeeSalaryDetail")
						End If
					Else
						If Not _accountCheque Is value Then
							value.SetRelatedEntity(Me, "EmployeeSalaryDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for AccountCheque. When set to true, AccountCheque is always refetched from the persistent storage. When set to false, the data is only fetched the first time AccountCheque is accessed.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCheque() As Boolean
			Get
				Return _alwaysFetchAccountCheque
			End Get
			Set(ByVal value As Boolean)
				' When this is True, every getter access queries the database and replaces the
				' held entity, ignoring AlreadyFetched.
				_alwaysFetchAccountCheque = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property AccountCheque already has been fetched. Setting this property to false when AccountCheque has been fetched will set AccountCheque to Nothing as well.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCheque() As Boolean
			Get
				Return _alreadyFetchedAccountCheque
			End Get
			Set(ByVal value As Boolean)
				' Clearing the flag drops the held reference directly, with no desync, so the next
				' getter call queries again. Setting it True loads nothing.
				If _alreadyFetchedAccountCheque AndAlso Not value Then
					_accountCheque = Nothing
				End If
				_alreadyFetchedAccountCheque = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property AccountCheque is not found in the database. When set to true, AccountCheque will return a new entity instance if the related entity is not found, otherwise Nothing.</summary>
		<Browsable(False)> _
		Public Property AccountChequeReturnsNewIfNotFound() As Boolean
			Get
				Return _accountChequeReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				' When this is False, a related row that is not found makes the getter return
				' Nothing.
				_accountChequeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'BankAccountEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property BankAccount() As BankAccountEntity
			Get
				Return GetSingleBankAccount(False)
			End Get
			Set(ByVal value As BankAccountEntity)
				' While deserializing, the link is set up directly and the related entity is not
				' asked to take part.
				If Me.IsDeserializing Then
					SetupSyncBankAccount(value)
				Else
					If value Is Nothing Then
						If Not _bankAccount Is Nothing Then
							_bankAccount.UnsetRelatedEntity(Me, "EmployeeSalaryDetail")
						End If
					Else
						If Not _bankAccount Is value Then
							value.SetRelatedEntity(Me, "EmployeeSalaryDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for BankAccount.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankAccount() As Boolean
			Get
				Return _alwaysFetchBankAccount
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBankAccount = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property BankAccount already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccount() As Boolean
			Get
				Return _alreadyFetchedBankAccount
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedBankAccount AndAlso Not value Then
					_bankAccount = Nothing
				End If
				_alreadyFetchedBankAccount = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property BankAccount is not found in the database.</summary>
		<Browsable(False)> _
		Public Property BankAccountReturnsNewIfNotFound() As Boolean
			Get
				Return _bankAccountReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_bankAccountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'CashAccountEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property CashAccount() As CashAccountEntity
			Get
				Return GetSingleCashAccount(False)
			End Get
			Set(ByVal value As CashAccountEntity)
				' While deserializing, the link is set up directly and the related entity is not
				' asked to take part.
				If Me.IsDeserializing Then
					SetupSyncCashAccount(value)
				Else
					If value Is Nothing Then
						If Not _cashAccount Is Nothing Then
							_cashAccount.UnsetRelatedEntity(Me, "EmployeeSalaryDetail")
						End If
					Else
						If Not _cashAccount Is value Then
							value.SetRelatedEntity(Me, "EmployeeSalaryDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for CashAccount.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCashAccount() As Boolean
			Get
				Return _alwaysFetchCashAccount
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCashAccount = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property CashAccount already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccount() As Boolean
			Get
				Return _alreadyFetchedCashAccount
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedCashAccount AndAlso Not value Then
					_cashAccount = Nothing
				End If
				_alreadyFetchedCashAccount = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property CashAccount is not found in the database.</summary>
		<Browsable(False)> _
		Public Property CashAccountReturnsNewIfNotFound() As Boolean
			Get
				Return _cashAccountReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_cashAccountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'CurrencyEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property Currency() As CurrencyEntity
			Get
				Return GetSingleCurrency(False)
			End Get
			Set(ByVal value As CurrencyEntity)
				' While deserializing, the link is set up directly and the related entity is not
				' asked to take part.
				If Me.IsDeserializing Then
					SetupSyncCurrency(value)
				Else
					If value Is Nothing Then
						If Not _currency Is Nothing Then
							_currency.UnsetRelatedEntity(Me, "EmployeeSalaryDetail")
						End If
					Else
						If Not _currency Is value Then
							value.SetRelatedEntity(Me, "EmployeeSalaryDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for Currency.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCurrency() As Boolean
			Get
				Return _alwaysFetchCurrency
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCurrency = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property Currency already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrency() As Boolean
			Get
				Return _alreadyFetchedCurrency
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedCurrency AndAlso Not value Then
					_currency = Nothing
				End If
				_alreadyFetchedCurrency = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property Currency is not found in the database.</summary>
		<Browsable(False)> _
		Public Property CurrencyReturnsNewIfNotFound() As Boolean
			Get
				Return _currencyReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_currencyReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'EmployeeEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property Employee() As EmployeeEntity
			Get
				Return GetSingleEmployee(False)
			End Get
			Set(ByVal value As EmployeeEntity)
				' While deserializing, the link is set up directly and the related entity is not
				' asked to take part.
				If Me.IsDeserializing Then
					SetupSyncEmployee(value)
				Else
					If value Is Nothing Then
						If Not _employee Is Nothing Then
							_employee.UnsetRelatedEntity(Me, "EmployeeSalaryDetail")
						End If
					Else
						If Not _employee Is value Then
							value.SetRelatedEntity(Me, "EmployeeSalaryDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for Employee.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchEmployee() As Boolean
			Get
				Return _alwaysFetchEmployee
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployee = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property Employee already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployee() As Boolean
			Get
				Return _alreadyFetchedEmployee
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedEmployee AndAlso Not value Then
					_employee = Nothing
				End If
				_alreadyFetchedEmployee = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property Employee is not found in the database.</summary>
		<Browsable(False)> _
		Public Property EmployeeReturnsNewIfNotFound() As Boolean
			Get
				Return _employeeReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_employeeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'EmployeeSalaryEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property EmployeeSalary() As EmployeeSalaryEntity
			Get
				Return GetSingleEmployeeSalary(False)
			End Get
			Set(ByVal value As EmployeeSalaryEntity)
				' While deserializing, the link is set up directly and the related entity is not
				' asked to take part.
				If Me.IsDeserializing Then
					SetupSyncEmployeeSalary(value)
				Else
					If value Is Nothing Then
						If Not _employeeSalary Is Nothing Then
							_employeeSalary.UnsetRelatedEntity(Me, "EmployeeSalaryDetail")
						End If
					Else
						If Not _employeeSalary Is value Then
							value.SetRelatedEntity(Me, "EmployeeSalaryDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for EmployeeSalary.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeSalary() As Boolean
			Get
				Return _alwaysFetchEmployeeSalary
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeSalary = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property EmployeeSalary already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeSalary() As Boolean
			Get
				Return _alreadyFetchedEmployeeSalary
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedEmployeeSalary AndAlso Not value Then
					_employeeSalary = Nothing
				End If
				_alreadyFetchedEmployeeSalary = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property EmployeeSalary is not found in the database.</summary>
		<Browsable(False)> _
		Public Property EmployeeSalaryReturnsNewIfNotFound() As Boolean
			Get
				Return _employeeSalaryReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_employeeSalaryReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'PaymentTypeEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property PaymentType() As PaymentTypeEntity
			Get
				Return GetSinglePaymentType(False)
			End Get
			Set(ByVal value As PaymentTypeEntity)
				' While deserializing, the link is set up directly and the related entity is not
				' asked to take part.
				If Me.IsDeserializing Then
					SetupSyncPaymentType(value)
				Else
					If value Is Nothing Then
						If Not _paymentType Is Nothing Then
							_paymentType.UnsetRelatedEntity(Me, "EmployeeSalaryDetail")
						End If
					Else
						If Not _paymentType Is value Then
							value.SetRelatedEntity(Me, "EmployeeSalaryDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for PaymentType.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPaymentType() As Boolean
			Get
				Return _alwaysFetchPaymentType
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPaymentType = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property PaymentType already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentType() As Boolean
			Get
				Return _alreadyFetchedPaymentType
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedPaymentType AndAlso Not value Then
					_paymentType = Nothing
				End If
				_alreadyFetchedPaymentType = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property PaymentType is not found in the database.</summary>
		<Browsable(False)> _
		Public Property PaymentTypeReturnsNewIfNotFound() As Boolean
			Get
				Return _paymentTypeReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_paymentTypeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<System.Xml.Serialization.XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				' This entity is in no inheritance hierarchy, which is why
				' GetRelationsForFieldOfType simply forwards to GetRelationsForField.
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets or sets a value indicating whether this entity is a subtype</summary>
		<Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType value for the entity of this instance.</summary>
		<Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' The same entity type (EmployeeSalaryDetailEntity) is passed as the first argument
				' of every prefetch path element above. Changing one means changing all of them.
				Return CInt(EntityType.EmployeeSalaryDetailEntity)
			End Get
		End Property
		#End Region

		''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
		Public NotInheritable Class MemberNames
			Public Shared ReadOnly AccountCheque As String = "AccountCheque"
			Public Shared ReadOnly BankAccount As String = "BankAccount"
			Public Shared ReadOnly CashAccount As String = "CashAccount"
			Public Shared ReadOnly Currency As String = "Currency"
			Public Shared ReadOnly Employee As String = "Employee"
			Public Shared ReadOnly EmployeeSalary As String = "EmployeeSalary"
			Public Shared ReadOnly PaymentType As String = "PaymentType"

			''' <summary>
			''' The private constructor keeps MemberNames from being instantiated; it only holds the
			''' relation names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
