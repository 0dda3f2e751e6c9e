Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Linq
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the EmployeeReceiptVoucherEntity class.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class EmployeeReceiptVoucherEntityBase
		Inherits CommonEntityBase
		#Region "Class Member Declarations"
		Private WithEvents _bank As BankEntity
		Private _alwaysFetchBank, _alreadyFetchedBank, _bankReturnsNewIfNotFound As Boolean
		Private WithEvents _bankAccount As BankAccountEntity
		Private _alwaysFetchBankAccount, _alreadyFetchedBankAccount, _bankAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _cashAccount As CashAccountEntity
		Private _alwaysFetchCashAccount, _alreadyFetchedCashAccount, _cashAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _currency As CurrencyEntity
		Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean
		Private WithEvents _employee As EmployeeEntity
		Private _alwaysFetchEmployee, _alreadyFetchedEmployee, _employeeReturnsNewIfNotFound As Boolean
		Private WithEvents _employeePurpose As EmployeePurposeEntity
		Private _alwaysFetchEmployeePurpose, _alreadyFetchedEmployeePurpose, _employeePurposeReturnsNewIfNotFound As Boolean
		Private WithEvents _paymentType As PaymentTypeEntity
		Private _alwaysFetchPaymentType, _alreadyFetchedPaymentType, _paymentTypeReturnsNewIfNotFound As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
		#End Region

		''' <summary>
		''' Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.
		''' </summary>
		Shared Sub New()
			' Because this is a shared constructor, the tables exist before any instance, or any
			' derived class, reads CustomProperties.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strEmployeeReceiptVoucherId">PK value for EmployeeReceiptVoucher which data should be fetched into this EmployeeReceiptVoucher object</param>
		Public Sub New(ByVal strEmployeeReceiptVoucherId As String)
			InitClassFetch(strEmployeeReceiptVoucherId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strEmployeeReceiptVoucherId">PK value for EmployeeReceiptVoucher which data should be fetched into this EmployeeReceiptVoucher object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use.</param>
		Public Sub New(ByVal strEmployeeReceiptVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strEmployeeReceiptVoucherId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strEmployeeReceiptVoucherId">PK value for EmployeeReceiptVoucher which data should be fetched into this EmployeeReceiptVoucher object</param>
		''' <param name="validator">The custom validator object for this EmployeeReceiptVoucherEntity</param>
		Public Sub New(ByVal strEmployeeReceiptVoucherId As String, ByVal validator As IValidator)
			InitClassFetch(strEmployeeReceiptVoucherId, validator, Nothing)
		End Sub

		''' <summary> Protected constructor, for (de)serialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Every value is read under the same key GetObjectData writes it with. A key renamed
			' on one side only makes GetValue or GetBoolean throw a SerializationException.
			MyBase.New(info, context)
			' A bank written as Nothing, as happens for an entity marked for deletion, comes back
			' as Nothing, so the handler below is attached only to a restored bank.
			Me._bank = DirectCast(info.GetValue("_bank", GetType(BankEntity)), BankEntity)
			If (Not Me._bank Is Nothing) Then
				' Subscribes this entity to the restored bank's AfterSave event so
				' OnEntityAfterSave runs when that bank is saved.
				AddHandler Me._bank.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._bankReturnsNewIfNotFound = info.GetBoolean("_bankReturnsNewIfNotFound")
			Me._alwaysFetchBank = info.GetBoolean("_alwaysFetchBank")
			Me._alreadyFetchedBank = info.GetBoolean("_alreadyFetchedBank")

			' The same pattern as the bank block follows for the other six members, in the order
			' GetObjectData writes them.
			Me._bankAccount = DirectCast(info.GetValue("_bankAccount", GetType(BankAccountEntity)), BankAccountEntity)
			If (Not Me._bankAccount Is Nothing) Then
				AddHandler Me._bankAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._bankAccountReturnsNewIfNotFound = info.GetBoolean("_bankAccountReturnsNewIfNotFound")
			Me._alwaysFetchBankAccount = info.GetBoolean("_alwaysFetchBankAccount")
			Me._alreadyFetchedBankAccount = info.GetBoolean("_alreadyFetchedBankAccount")

			Me._cashAccount = DirectCast(info.GetValue("_cashAccount", GetType(CashAccountEntity)), CashAccountEntity)
			If (Not Me._cashAccount Is Nothing) Then
				AddHandler Me._cashAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._cashAccountReturnsNewIfNotFound = info.GetBoolean("_cashAccountReturnsNewIfNotFound")
			Me._alwaysFetchCashAccount = info.GetBoolean("_alwaysFetchCashAccount")
			Me._alreadyFetchedCashAccount = info.GetBoolean("_alreadyFetchedCashAccount")

			Me._currency = DirectCast(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
			If (Not Me._currency Is Nothing) Then
				AddHandler Me._currency.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			Me._alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			Me._alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")

			Me._employee = DirectCast(info.GetValue("_employee", GetType(EmployeeEntity)), EmployeeEntity)
			If (Not Me._employee Is Nothing) Then
				AddHandler Me._employee.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._employeeReturnsNewIfNotFound = info.GetBoolean("_employeeReturnsNewIfNotFound")
			Me._alwaysFetchEmployee = info.GetBoolean("_alwaysFetchEmployee")
			Me._alreadyFetchedEmployee = info.GetBoolean("_alreadyFetchedEmployee")

			Me._employeePurpose = DirectCast(info.GetValue("_employeePurpose", GetType(EmployeePurposeEntity)), EmployeePurposeEntity)
			If (Not Me._employeePurpose Is Nothing) Then
				AddHandler Me._employeePurpose.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._employeePurposeReturnsNewIfNotFound = info.GetBoolean("_employeePurposeReturnsNewIfNotFound")
			Me._alwaysFetchEmployeePurpose = info.GetBoolean("_alwaysFetchEmployeePurpose")
			Me._alreadyFetchedEmployeePurpose = info.GetBoolean("_alreadyFetchedEmployeePurpose")

			Me._paymentType = DirectCast(info.GetValue("_paymentType", GetType(PaymentTypeEntity)), PaymentTypeEntity)
			If (Not Me._paymentType Is Nothing) Then
				AddHandler Me._paymentType.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._paymentTypeReturnsNewIfNotFound = info.GetBoolean("_paymentTypeReturnsNewIfNotFound")
			Me._alwaysFetchPaymentType = info.GetBoolean("_alwaysFetchPaymentType")
			Me._alreadyFetchedPaymentType = info.GetBoolean("_alreadyFetchedPaymentType")

			' Runs after all members are restored, handing the base class the shared field and
			' persistence info providers.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <inheritdoc/>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' A changed foreign key field no longer matches the loaded related entity. The link is
			' removed with a signal to the related side, but the FK field is not reset because it
			' already holds the new value. Clearing the fetched flag makes the next read load the
			' entity for the new key.
			Select Case CType(fieldIndex, EmployeeReceiptVoucherFieldIndex)
				Case EmployeeReceiptVoucherFieldIndex.IntPaymentTypeId
					DesetupSyncPaymentType(True, False)
					Me._alreadyFetchedPaymentType = False
				Case EmployeeReceiptVoucherFieldIndex.StrCashAccountId
					DesetupSyncCashAccount(True, False)
					Me._alreadyFetchedCashAccount = False
				Case EmployeeReceiptVoucherFieldIndex.StrEmployeeId
					DesetupSyncEmployee(True, False)
					Me._alreadyFetchedEmployee = False
				Case EmployeeReceiptVoucherFieldIndex.StrEmployeePurposeId
					DesetupSyncEmployeePurpose(True, False)
					Me._alreadyFetchedEmployeePurpose = False
				Case EmployeeReceiptVoucherFieldIndex.StrCurrencyId
					DesetupSyncCurrency(True, False)
					Me._alreadyFetchedCurrency = False
				Case EmployeeReceiptVoucherFieldIndex.StrBankId
					DesetupSyncBank(True, False)
					Me._alreadyFetchedBank = False
				Case EmployeeReceiptVoucherFieldIndex.StrBankAccountId
					DesetupSyncBankAccount(True, False)
					Me._alreadyFetchedBankAccount = False
				' Fields that are not foreign keys of these seven relations get the base handling.
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <inheritdoc/>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <inheritdoc/>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, each fetched flag follows whether its member came back. Members
			' present in the XML are not fetched again, and absent ones are loaded on first
			' access.
			Me._alreadyFetchedBank = Not (Me._bank Is Nothing)
			Me._alreadyFetchedBankAccount = Not (Me._bankAccount Is Nothing)
			Me._alreadyFetchedCashAccount = Not (Me._cashAccount Is Nothing)
			Me._alreadyFetchedCurrency = Not (Me._currency Is Nothing)
			Me._alreadyFetchedEmployee = Not (Me._employee Is Nothing)
			Me._alreadyFetchedEmployeePurpose = Not (Me._employeePurpose Is Nothing)
			Me._alreadyFetchedPaymentType = Not (Me._paymentType Is Nothing)
		End Sub

		''' <inheritdoc/>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			' Unknown field names give an empty collection, not an error. Each known name yields
			' exactly one relation, which the PrefetchPath properties read as element 0.
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				Case "Bank"
					toReturn.Add(Relations.BankEntityUsingStrBankId)
				Case "BankAccount"
					toReturn.Add(Relations.BankAccountEntityUsingStrBankAccountId)
				Case "CashAccount"
					toReturn.Add(Relations.CashAccountEntityUsingStrCashAccountId)
				Case "Currency"
					toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
				Case "Employee"
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeId)
				Case "EmployeePurpose"
					toReturn.Add(Relations.EmployeePurposeEntityUsingStrEmployeePurposeId)
				Case "PaymentType"
					toReturn.Add(Relations.PaymentTypeEntityUsingIntPaymentTypeId)
				Case Else
			End Select
			Return toReturn
		End Function

		''' <inheritdoc/>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim toSerialize As IEntity = Nothing
			Dim collectionToSerialize As IEntityCollection = Nothing
			toSerialize = Nothing
			toSerialize = Nothing
			' An entity marked for deletion writes Nothing for each related member, so its related
			' graph is not serialized with it. The three flags are still written so the keys stay
			' the same for the deserialization constructor.
			If (Not Me.MarkedForDeletion) Then
				toSerialize = Me._bank
			End If
			info.AddValue("_bank", toSerialize)
			info.AddValue("_bankReturnsNewIfNotFound", Me._bankReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchBank", Me._alwaysFetchBank)
			info.AddValue("_alreadyFetchedBank", Me._alreadyFetchedBank)

			toSerialize = Nothing
			If (Not Me.MarkedForDeletion) Then
				toSerialize = Me._bankAccount
			End If
			info.AddValue("_bankAccount", toSerialize)
			info.AddValue("_bankAccountReturnsNewIfNotFound", Me._bankAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchBankAccount", Me._alwaysFetchBankAccount)
			info.AddValue("_alreadyFetchedBankAccount", Me._alreadyFetchedBankAccount)

			toSerialize = Nothing
			If (Not Me.MarkedForDeletion) Then
				toSerialize = Me._cashAccount
			End If
			info.AddValue("_cashAccount", toSerialize)
			info.AddValue("_cashAccountReturnsNewIfNotFound", Me._cashAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCashAccount", Me._alwaysFetchCashAccount)
			info.AddValue("_alreadyFetchedCashAccount", Me._alreadyFetchedCashAccount)

			toSerialize = Nothing
			If (Not Me.MarkedForDeletion) Then
				toSerialize = Me._currency
			End If
			info.AddValue("_currency", toSerialize)
			info.AddValue("_currencyReturnsNewIfNotFound", Me._currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", Me._alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", Me._alreadyFetchedCurrency)

			toSerialize = Nothing
			If (Not Me.MarkedForDeletion) Then
				toSerialize = Me._employee
			End If
			info.AddValue("_employee", toSerialize)
			info.AddValue("_employeeReturnsNewIfNotFound", Me._employeeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchEmployee", Me._alwaysFetchEmployee)
			info.AddValue("_alreadyFetchedEmployee", Me._alreadyFetchedEmployee)

			toSerialize = Nothing
			If (Not Me.MarkedForDeletion) Then
				toSerialize = Me._employeePurpose
			End If
			info.AddValue("_employeePurpose", toSerialize)
			info.AddValue("_employeePurposeReturnsNewIfNotFound", Me._employeePurposeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchEmployeePurpose", Me._alwaysFetchEmployeePurpose)
			info.AddValue("_alreadyFetchedEmployeePurpose", Me._alreadyFetchedEmployeePurpose)

			toSerialize = Nothing
			If (Not Me.MarkedForDeletion) Then
				toSerialize = Me._paymentType
			End If
			info.AddValue("_paymentType", toSerialize)
			info.AddValue("_paymentTypeReturnsNewIfNotFound", Me._paymentTypeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchPaymentType", Me._alwaysFetchPaymentType)
			info.AddValue("_alreadyFetchedPaymentType", Me._alreadyFetchedPaymentType)
			' The base class data is written after this class's members.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <inheritdoc/>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Bank"
					' The flag is set before the assignment, so the sync setup sees the entity as
					' loaded and later reads of Bank do not fetch it again unless AlwaysFetchBank
					' is on.
					Me._alreadyFetchedBank = True
					Me.Bank = CType(entity, BankEntity)
				Case "BankAccount"
					Me._alreadyFetchedBankAccount = True
					Me.BankAccount = CType(entity, BankAccountEntity)
				Case "CashAccount"
					Me._alreadyFetchedCashAccount = True
					Me.CashAccount = CType(entity, CashAccountEntity)
				Case "Currency"
					Me._alreadyFetchedCurrency = True
					Me.Currency = CType(entity, CurrencyEntity)
				Case "Employee"
					Me._alreadyFetchedEmployee = True
					Me.Employee = CType(entity, EmployeeEntity)
				Case "EmployeePurpose"
					Me._alreadyFetchedEmployeePurpose = True
					Me.EmployeePurpose = CType(entity, EmployeePurposeEntity)
				Case "PaymentType"
					Me._alreadyFetchedPaymentType = True
					Me.PaymentType = CType(entity, PaymentTypeEntity)
				' Unknown property names are ignored without an error.
				Case Else
			End Select
		End Sub

		''' <inheritdoc/>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Bank"
					Me.SetupSyncBank(relatedEntity)
				Case "BankAccount"
					Me.SetupSyncBankAccount(relatedEntity)
				Case "CashAccount"
					Me.SetupSyncCashAccount(relatedEntity)
				Case "Currency"
					Me.SetupSyncCurrency(relatedEntity)
				Case "Employee"
					Me.SetupSyncEmployee(relatedEntity)
				Case "EmployeePurpose"
					Me.SetupSyncEmployeePurpose(relatedEntity)
				Case "PaymentType"
					Me.SetupSyncPaymentType(relatedEntity)
				Case Else
			End Select
		End Sub

		''' <inheritdoc/>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' The related entity is not signalled back here, only unlinked on this side. The FK
			' field is reset because the link is gone.
			Select Case fieldName
				Case "Bank"
					DesetupSyncBank(False, True)
				Case "BankAccount"
					DesetupSyncBankAccount(False, True)
				Case "CashAccount"
					DesetupSyncCashAccount(False, True)
				Case "Currency"
					DesetupSyncCurrency(False, True)
				Case "Employee"
					DesetupSyncEmployee(False, True)
				Case "EmployeePurpose"
					DesetupSyncEmployeePurpose(False, True)
				Case "PaymentType"
					DesetupSyncPaymentType(False, True)
				Case Else
			End Select
		End Sub

		''' <inheritdoc/>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Always empty in this class.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <inheritdoc/>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Lists the related entities this voucher points to through its foreign keys, skipping
			' members that are Nothing.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			If (Not Me._bank Is Nothing) Then
				toReturn.Add(Me._bank)
			End If
			If (Not Me._bankAccount Is Nothing) Then
				toReturn.Add(Me._bankAccount)
			End If
			If (Not Me._cashAccount Is Nothing) Then
				toReturn.Add(Me._cashAccount)
			End If
			If (Not Me._currency Is Nothing) Then
				toReturn.Add(Me._currency)
			End If
			If (Not Me._employee Is Nothing) Then
				toReturn.Add(Me._employee)
			End If
			If (Not Me._employeePurpose Is Nothing) Then
				toReturn.Add(Me._employeePurpose)
			End If
			If (Not Me._paymentType Is Nothing) Then
				toReturn.Add(Me._paymentType)
			End If
			Return toReturn
		End Function

		''' <inheritdoc/>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' Always empty: this class declares no collection members.
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			Return toReturn
		End Function


		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strEmployeeReceiptVoucherId">PK value for EmployeeReceiptVoucher which data should be fetched into this EmployeeReceiptVoucher object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strEmployeeReceiptVoucherId As String) As Boolean
			Return FetchUsingPK(strEmployeeReceiptVoucherId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strEmployeeReceiptVoucherId">PK value for EmployeeReceiptVoucher which data should be fetched into this EmployeeReceiptVoucher object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strEmployeeReceiptVoucherId As String, prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strEmployeeReceiptVoucherId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strEmployeeReceiptVoucherId">PK value for EmployeeReceiptVoucher which data should be fetched into this EmployeeReceiptVoucher object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strEmployeeReceiptVoucherId As String, prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strEmployeeReceiptVoucherId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strEmployeeReceiptVoucherId">PK value for EmployeeReceiptVoucher which data should be fetched into this EmployeeReceiptVoucher object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		''' <param name="excludedIncludedFields">ExcludeIncludeFieldsList instance to add exclude / include instructions to for the fetch query.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strEmployeeReceiptVoucherId As String, prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strEmployeeReceiptVoucherId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary> Retrieves the entity using a PK which is located in the entity itself. </summary>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Reuses the key currently in the entity. Changing StrEmployeeReceiptVoucherId
			' beforehand fetches a different row into this object.
			Return Fetch(Me.StrEmployeeReceiptVoucherId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Determines whether the value for the specified EmployeeReceiptVoucherFieldIndex is NULL in the database. If the field is new, it will check if the current value is null (GetCurrentFieldValue)</summary>
		''' <param name="fieldIndex">Index of the field to test if is null</param>
		''' <returns>true if field value is NULL, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As EmployeeReceiptVoucherFieldIndex) As Boolean
			' Reads the null state of the field held in this entity. No query is sent.
			Return Me.Fields(CType(fieldIndex, Integer)).IsNull
		End Function

		''' <summary> Determines whether the value for the specified EmployeeReceiptVoucherFieldIndex on this instance is NULL. Does not query the database.</summary>
		''' <param name="fieldIndex">Index of the field to test if is null</param>
		''' <returns>true if the field's value is null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As EmployeeReceiptVoucherFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CType(fieldIndex, Integer))
		End Function

		''' <summary> Gets all relations of the EmployeeReceiptVoucherEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New EmployeeReceiptVoucherRelations()).GetAllRelations()
		End Function

		''' <summary> Retrieves the related entity of type 'BankEntity' which is related to this entity with the relation 'FK_EmployeeReceiptVoucher_Bank', and
		''' returns it.
		''' </summary>
		''' <returns>BankEntity</returns>
		Public Overridable Function GetSingleBank() As BankEntity
			Return GetSingleBank(False)
		End Function

		''' <summary> Retrieves the related entity of type 'BankEntity' which is related to this entity with the relation 'FK_EmployeeReceiptVoucher_Bank', and
		''' returns it.
		''' </summary>
		''' <param name="forceFetch">When set to true, it will discard any previously loaded version of the related entity and fetches a fresh version from the persistent storage</param>
		''' <returns>BankEntity</returns>
		Public Overridable Function GetSingleBank(ByVal forceFetch As Boolean) As BankEntity
			' The fetch runs only when the bank is not loaded yet, when forceFetch is True, or
			' when AlwaysFetchBank is on. It never runs while this entity is being serialized,
			' being deserialized or used in design mode, so in those phases the getter returns
			' whatever _bank already holds.
			If ((Not Me._alreadyFetchedBank) Or forceFetch Or Me._alwaysFetchBank) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim success As Boolean
				' The base class decides whether lazy loading may happen for this relation. When
				' it says no, no query is sent and success stays False, so the branches below only
				' decide what to keep in _bank.
				Dim shouldFetch As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.BankEntityUsingStrBankId)
				Dim entity As BankEntity = New BankEntity()
				' The new entity joins this voucher's transaction before its fetch, so the lookup
				' runs inside the same transaction as the voucher. It is taken out again below
				' when nothing was loaded.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(entity)
				End If
				success = False
				If shouldFetch Then
					success = entity.FetchUsingPK(StrBankId)
				End If
				If success Then
					' With an active context, the fetched object is replaced by the instance the
					' context returns for it. This keeps one object per bank row among the
					' entities held in that context.
					If Not Me.ActiveContext Is Nothing Then
						entity = CType(Me.ActiveContext.[Get](entity), BankEntity)
					End If
					' Assigning through the Bank property instead of the field routes the change
					' through the related entity's SetRelatedEntity, so both sides of the relation
					' are linked.
					Me.Bank = entity
				ElseIf Me._bankReturnsNewIfNotFound Then
					' On a miss with BankReturnsNewIfNotFound on, an empty BankEntity is attached
					' instead of Nothing. When lazy loading was skipped, an existing _bank is kept
					' and only a missing one is filled.
					If shouldFetch OrElse ((Not shouldFetch) AndAlso (Me._bank Is Nothing)) Then
						Me.Bank = entity
					End If
				Else
					' With BankReturnsNewIfNotFound off, a failed or skipped fetch clears the
					' relation, so callers must be ready for Nothing.
					Me.Bank = Nothing
				End If
				' Only a real load marks the bank as fetched. After a miss or a skipped fetch, the
				' next read of Bank goes to the database again.
				Me._alreadyFetchedBank = success
				' An entity that loaded nothing is removed from the transaction, so only fetched
				' entities stay enlisted in it.
				If (Me.ParticipatesInTransaction AndAlso (Not success)) Then
					Me.Transaction.Remove(entity)
				End If
			End If
			Return Me._bank
		End Function

		''' <summary> Retrieves the related entity of type 'BankAccountEntity' which is related to this entity with the relation 'FK_EmployeeReceiptVoucher_BankAccount', and
		''' returns it.
		''' </summary>
		''' <returns>BankAccountEntity</returns>
		Public Overridable Function GetSingleBankAccount() As BankAccountEntity
			Return GetSingleBankAccount(False)
		End Function

		''' <summary> Retrieves the related entity of type 'BankAccountEntity' which is related to this entity with the relation 'FK_EmployeeReceiptVoucher_BankAccount', and
		''' returns it.
		''' </summary>
		''' <param name="forceFetch">When set to true, it will discard any previously loaded version of the related entity and fetches a fresh version from the persistent storage</param>
		''' <returns>BankAccountEntity</returns>
		Public Overridable Function GetSingleBankAccount(ByVal forceFetch As Boolean) As BankAccountEntity
			' Same rules as GetSingleBank: the fetch runs only when BankAccount is not loaded, is
			' forced, or AlwaysFetchBankAccount is on, and never while serializing, deserializing
			' or in design mode.
			If ((Not Me._alreadyFetchedBankAccount) Or forceFetch Or Me._alwaysFetchBankAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim success As Boolean
				Dim shouldFetch As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.BankAccountEntityUsingStrBankAccountId)
				Dim entity As BankAccountEntity = New BankAccountEntity()
				' Joins the transaction before the fetch, and is removed below when nothing loads.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(entity)
				End If
				success = False
				If shouldFetch Then
					success = entity.FetchUsingPK(StrBankAccountId)
				End If
				If success Then
					If Not Me.ActiveContext Is Nothing Then
						entity = CType(Me.ActiveContext.[Get](entity), BankAccountEntity)
					End If
					Me.BankAccount = entity
				ElseIf Me._bankAccountReturnsNewIfNotFound Then
					' On a miss an empty BankAccountEntity is attached. When lazy loading was
					' skipped, an existing _bankAccount is kept.
					If shouldFetch OrElse ((Not shouldFetch) AndAlso (Me._bankAccount Is Nothing)) Then
						Me.BankAccount = entity
					End If
				Else
					Me.BankAccount = Nothing
				End If
				' Only a real load sets the flag, so a miss is retried on the next read.
				Me._alreadyFetchedBankAccount = success
				If (Me.ParticipatesInTransaction AndAlso (Not success)) Then
					Me.Transaction.Remove(entity)
				End If
			End If
			Return Me._bankAccount
		End Function

		''' <summary> Retrieves the related entity of type 'CashAccountEntity' which is related to this entity with the relation 'FK_EmployeeReceiptVoucher_CashAccount', and
		''' returns it.
		''' </summary>
		''' <returns>CashAccountEntity</returns>
		Public Overridable Function GetSingleCashAccount() As CashAccountEntity
			Return GetSingleCashAccount(False)
		End Function

		''' <summary> Retrieves the related entity of type 'CashAccountEntity' which is related to this entity with the relation 'FK_EmployeeReceiptVoucher_CashAccount', and
		''' returns it.
		''' </summary>
		''' <param name="forceFetch">When set to true, it will discard any previously loaded version of the related entity and fetches a fresh version from the persistent storage</param>
		''' <returns>CashAccountEntity</returns>
		Public Overridable Function GetSingleCashAccount(ByVal forceFetch As Boolean) As CashAccountEntity
			' Same rules as GetSingleBank, keyed on StrCashAccountId and AlwaysFetchCashAccount.
			If ((Not Me._alreadyFetchedCashAccount) Or forceFetch Or Me._alwaysFetchCashAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim success As Boolean
				Dim shouldFetch As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.CashAccountEntityUsingStrCashAccountId)
				Dim entity As CashAccountEntity = New CashAccountEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(entity)
				End If
				success = False
				If shouldFetch Then
					success = entity.FetchUsingPK(StrCashAccountId)
				End If
				If success Then
					If Not Me.ActiveContext Is Nothing Then
						entity = CType(Me.ActiveContext.[Get](entity), CashAccountEntity)
					End If
					Me.CashAccount = entity
				ElseIf Me._cashAccountReturnsNewIfNotFound Then
					' On a miss an empty CashAccountEntity is attached. When lazy loading was
					' skipped, an existing _cashAccount is kept.
					If shouldFetch OrElse ((Not shouldFetch) AndAlso (Me._cashAccount Is Nothing)) Then
						Me.CashAccount = entity
					End If
				Else
					Me.CashAccount = Nothing
				End If
				' Only a real load sets the flag, so a miss is retried on the next read.
				Me._alreadyFetchedCashAccount = success
				If (Me.ParticipatesInTransaction AndAlso (Not success)) Then
					Me.Transaction.Remove(entity)
				End If
			End If
			Return Me._cashAccount
		End Function

		''' <summary> Retrieves the related entity of type 'CurrencyEntity' which is related to this entity with the relation 'FK_EmployeeReceiptVoucher_Currency', and
		''' returns it.
		''' </summary>
		''' <returns>CurrencyEntity</returns>
		Public Overridable Function GetSingleCurrency() As CurrencyEntity
			Return GetSingleCurrency(False)
		End Function

		''' <summary> Retrieves the related entity of type 'CurrencyEntity' which is related to this entity with the relation 'FK_EmployeeReceiptVoucher_Currency', and
		''' returns it.
		''' </summary>
		''' <param name="forceFetch">When set to true, it will discard any previously loaded version of the related entity and fetches a fresh version from the persistent storage</param>
		''' <returns>CurrencyEntity</returns>
		Public Overridable Function GetSingleCurrency(ByVal forceFetch As Boolean) As CurrencyEntity
			' Same rules as GetSingleBank, keyed on StrCurrencyId and AlwaysFetchCurrency.
			If ((Not Me._alreadyFetchedCurrency) Or forceFetch Or Me._alwaysFetchCurrency) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim success As Boolean
				Dim shouldFetch As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId)
				Dim entity As CurrencyEntity = New CurrencyEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(entity)
				End If
				success = False
				If shouldFetch Then
					success = entity.FetchUsingPK(StrCurrencyId)
				End If
				If success Then
					If Not Me.ActiveContext Is Nothing Then
						entity = CType(Me.ActiveContext.[Get](entity), CurrencyEntity)
					End If
					Me.Currency = entity
				ElseIf Me._currencyReturnsNewIfNotFound Then
					' On a miss an empty CurrencyEntity is attached. When lazy loading was
					' skipped, an existing _currency is kept.
					If shouldFetch OrElse ((Not shouldFetch) AndAlso (Me._currency Is Nothing)) Then
						Me.Currency = entity
					End If
				Else
					Me.Currency = Nothing
				End If
				' Only a real load sets the flag, so a miss is retried on the next read.
				Me._alreadyFetchedCurrency = success
				If (Me.ParticipatesInTransaction AndAlso (Not success)) Then
					Me.Transaction.Remove(entity)
				End If
			End If
			Return Me._currency
		End Function

		''' <summary> Retrieves the related entity of type 'EmployeeEntity' which is related to this entity with the relation 'FK_EmployeeReceiptVoucher_Employee', and
		''' returns it.
		''' </summary>
		''' <returns>EmployeeEntity</returns>
		Public Overridable Function GetSingleEmployee() As EmployeeEntity
			Return GetSingleEmployee(False)
		End Function

		''' <summary> Retrieves the related entity of type 'EmployeeEntity' which is related to this entity with the relation 'FK_EmployeeReceiptVoucher_Employee', and
		''' returns it.
		''' </summary>
		''' <param name="forceFetch">When set to true, it will discard any previously loaded version of the related entity and fetches a fresh version from the persistent storage</param>
		''' <returns>EmployeeEntity</returns>
		Public Overridable Function GetSingleEmployee(ByVal forceFetch As Boolean) As EmployeeEntity
			' Same rules as GetSingleBank, keyed on StrEmployeeId and AlwaysFetchEmployee.
			If ((Not Me._alreadyFetchedEmployee) Or forceFetch Or Me._alwaysFetchEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim success As Boolean
				Dim shouldFetch As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.EmployeeEntityUsingStrEmployeeId)
				Dim entity As EmployeeEntity = New EmployeeEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(entity)
				End If
				success = False
				If shouldFetch Then
					success = entity.FetchUsingPK(StrEmployeeId)
				End If
				If success Then
					If Not Me.ActiveContext Is Nothing Then
						entity = CType(Me.ActiveContext.[Get](entity), EmployeeEntity)
					End If
					Me.Employee = entity
				ElseIf Me._employeeReturnsNewIfNotFound Then
					' On a miss an empty EmployeeEntity is attached. When lazy loading was
					' skipped, an existing _employee is kept.
					If shouldFetch OrElse ((Not shouldFetch) AndAlso (Me._employee Is Nothing)) Then
						Me.Employee = entity
					End If
				Else
					Me.Employee = Nothing
				End If
				' Only a real load sets the flag, so a miss is retried on the next read.
				Me._alreadyFetchedEmployee = success
				If (Me.ParticipatesInTransaction AndAlso (Not success)) Then
					Me.Transaction.Remove(entity)
				End If
			End If
			Return Me._employee
		End Function

		''' <summary> Retrieves the related entity of type 'EmployeePurposeEntity' which is related to this entity with the relation 'FK_EmployeeReceiptVoucher_EmployeePurpose', and
		''' returns it.
		''' </summary>
		''' <returns>EmployeePurposeEntity</returns>
		Public Overridable Function GetSingleEmployeePurpose() As EmployeePurposeEntity
			Return GetSingleEmployeePurpose(False)
		End Function

		''' <summary> Retrieves the related entity of type 'EmployeePurposeEntity' which is related to this entity with the relation 'FK_EmployeeReceiptVoucher_EmployeePurpose', and
		''' returns it.
		''' </summary>
		''' <param name="forceFetch">When set to true, it will discard any previously loaded version of the related entity and fetches a fresh version from the persistent storage</param>
		''' <returns>EmployeePurposeEntity</returns>
		Public Overridable Function GetSingleEmployeePurpose(ByVal forceFetch As Boolean) As EmployeePurposeEntity
			' Same rules as GetSingleBank, keyed on StrEmployeePurposeId and
			' AlwaysFetchEmployeePurpose.
			If ((Not Me._alreadyFetchedEmployeePurpose) Or forceFetch Or Me._alwaysFetchEmployeePurpose) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim success As Boolean
				Dim shouldFetch As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.EmployeePurposeEntityUsingStrEmployeePurposeId)
				Dim entity As EmployeePurposeEntity = New EmployeePurposeEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(entity)
				End If
				success = False
				If shouldFetch Then
					success = entity.FetchUsingPK(StrEmployeePurposeId)
				End If
				If success Then
					If Not Me.ActiveContext Is Nothing Then
						entity = CType(Me.ActiveContext.[Get](entity), EmployeePurposeEntity)
					End If
					Me.EmployeePurpose = entity
				ElseIf Me._employeePurposeReturnsNewIfNotFound Then
					' On a miss an empty EmployeePurposeEntity is attached. When lazy loading was
					' skipped, an existing _employeePurpose is kept.
					If shouldFetch OrElse ((Not shouldFetch) AndAlso (Me._employeePurpose Is Nothing)) Then
						Me.EmployeePurpose = entity
					End If
				Else
					Me.EmployeePurpose = Nothing
				End If
				' Only a real load sets the flag, so a miss is retried on the next read.
				Me._alreadyFetchedEmployeePurpose = success
				If (Me.ParticipatesInTransaction AndAlso (Not success)) Then
					Me.Transaction.Remove(entity)
				End If
			End If
			Return Me._employeePurpose
		End Function

		''' <summary> Retrieves the related entity of type 'PaymentTypeEntity' which is related to this entity with the relation 'FK_EmployeeReceiptVoucher_PaymentType', and
		''' returns it.
		''' </summary>
		''' <returns>PaymentTypeEntity</returns>
		Public Overridable Function GetSinglePaymentType() As PaymentTypeEntity
			Return GetSinglePaymentType(False)
		End Function

		''' <summary> Retrieves the related entity of type 'PaymentTypeEntity' which is related to this entity with the relation 'FK_EmployeeReceiptVoucher_PaymentType', and
		''' returns it.
		''' </summary>
		''' <param name="forceFetch">When set to true, it will discard any previously loaded version of the related entity and fetches a fresh version from the persistent storage</param>
		''' <returns>PaymentTypeEntity</returns>
		Public Overridable Function GetSinglePaymentType(ByVal forceFetch As Boolean) As PaymentTypeEntity
			' Same rules as GetSingleBank, keyed on the Integer IntPaymentTypeId and
			' AlwaysFetchPaymentType.
			If ((Not Me._alreadyFetchedPaymentType) Or forceFetch Or Me._alwaysFetchPaymentType) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim success As Boolean
				Dim shouldFetch As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.PaymentTypeEntityUsingIntPaymentTypeId)
				Dim entity As PaymentTypeEntity = New PaymentTypeEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(entity)
				End If
				success = False
				If shouldFetch Then
					success = entity.FetchUsingPK(IntPaymentTypeId)
				End If
				If success Then
					If Not Me.ActiveContext Is Nothing Then
						entity = CType(Me.ActiveContext.[Get](entity), PaymentTypeEntity)
					End If
					Me.PaymentType = entity
				ElseIf Me._paymentTypeReturnsNewIfNotFound Then
					' On a miss an empty PaymentTypeEntity is attached. When lazy loading was
					' skipped, an existing _paymentType is kept.
					If shouldFetch OrElse ((Not shouldFetch) AndAlso (Me._paymentType Is Nothing)) Then
						Me.PaymentType = entity
					End If
				Else
					Me.PaymentType = Nothing
				End If
				' Only a real load sets the flag, so a miss is retried on the next read.
				Me._alreadyFetchedPaymentType = success
				If (Me.ParticipatesInTransaction AndAlso (Not success)) Then
					Me.Transaction.Remove(entity)
				End If
			End If
			Return Me._paymentType
		End Function

		''' <summary> Adds the member entities to the active context.</summary>
		''' <remarks>only uses the single member entities</remarks>
		Protected Overrides Sub AddInternalsToContext()
			' Members that are still Nothing are skipped. Only loaded related entities get this
			' entity's context.
			If Not Me._bank Is Nothing Then
				Me._bank.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._bankAccount Is Nothing Then
				Me._bankAccount.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._cashAccount Is Nothing Then
				Me._cashAccount.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._currency Is Nothing Then
				Me._currency.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._employee Is Nothing Then
				Me._employee.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._employeePurpose Is Nothing Then
				Me._employeePurpose.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._paymentType Is Nothing Then
				Me._paymentType.ActiveContext = MyBase.ActiveContext
			End If
		End Sub


		''' <summary> Saves the entity to the database. Used internally for persistence</summary>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As EmployeeReceiptVoucherDAO = DirectCast(Me.CreateDAOInstance(), EmployeeReceiptVoucherDAO)
			' The insert goes through the voucher's own transaction, so it commits or rolls back
			' with that transaction.
			Return dao.AddNew(MyBase.Fields, Me.Transaction)
		End Function

		''' <summary> Updates the entity in the database. Used internally for persistence.</summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As EmployeeReceiptVoucherDAO = DirectCast(Me.CreateDAOInstance(), EmployeeReceiptVoucherDAO)
			Return dao.UpdateExisting(MyBase.Fields, Me.Transaction)
		End Function

		''' <summary> Updates the entity in the database, using the predicateexpression passed. Used internally for persistence.</summary>
		''' <param name="updateRestriction">Predicate expression to use to determine which rows to update</param>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As EmployeeReceiptVoucherDAO = DirectCast(Me.CreateDAOInstance(), EmployeeReceiptVoucherDAO)
			' updateRestriction is passed to the DAO together with the fields to decide which rows
			' the update touches.
			Return dao.UpdateExisting(MyBase.Fields, Me.Transaction, updateRestriction)
		End Function


		''' <summary> Initializes the class to empty</summary>
		''' <param name="validatorToUse">The validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			' New fields and IsNew True make this an unsaved record.
			MyBase.Fields = CreateFields()
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary> Creates the Fields object for this type.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeReceiptVoucherEntity)
		End Function

		''' <summary> Creates a new ITransaction object by using the factory for that</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary> Creates the type default value provider, which will provide the default value to fields.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary> Gets all the entities which are directly related to this entity, keyed by their property name.</summary>
		''' <remarks>Uses the member variables, doesn't fetch data or a graph</remarks>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' Keys are the member names, and values may be Nothing. The fields are read directly,
			' so building this dictionary never starts a fetch.
			toReturn.Add("Bank", Me._bank)
			toReturn.Add("BankAccount", Me._bankAccount)
			toReturn.Add("CashAccount", Me._cashAccount)
			toReturn.Add("Currency", Me._currency)
			toReturn.Add("Employee", Me._employee)
			toReturn.Add("EmployeePurpose", Me._employeePurpose)
			toReturn.Add("PaymentType", Me._paymentType)
			Return toReturn
		End Function

		''' <summary> Initializes the class with the passed in PK values</summary>
		''' <param name="validator">The custom validator object for this EmployeeReceiptVoucherEntity</param>
		Protected Overridable Sub InitClassFetch(ByVal strEmployeeReceiptVoucherId As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			MyBase.Validator = validator
			' Members and fields are both set up before Fetch runs.
			InitClassMembers()
			MyBase.Fields = CreateFields()
			' Fetch
			Dim wasSuccesful As Boolean = Fetch(strEmployeeReceiptVoucherId, prefetchPathToUse, Nothing, Nothing)
			' A key with no matching row leaves the entity marked as new, so a later save goes
			' through InsertEntity instead of UpdateEntity.
			MyBase.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub

		''' <summary> Initializes the member variables of this entity, to their default values.</summary>
		Private Sub InitClassMembers()
			' init member vars
			Me._bank = Nothing
			' By default every related getter returns an empty entity rather than Nothing when the
			' lookup fails. Set the matching ReturnsNewIfNotFound property to False to get Nothing
			' instead.
			Me._bankReturnsNewIfNotFound = True
			' AlwaysFetch starts off and nothing is marked as fetched, so each related member
			' loads on its first read only.
			Me._alwaysFetchBank = False
			Me._alreadyFetchedBank = False

			Me._bankAccount = Nothing
			Me._bankAccountReturnsNewIfNotFound = True
			Me._alwaysFetchBankAccount = False
			Me._alreadyFetchedBankAccount = False

			Me._cashAccount = Nothing
			Me._cashAccountReturnsNewIfNotFound = True
			Me._alwaysFetchCashAccount = False
			Me._alreadyFetchedCashAccount = False

			Me._currency = Nothing
			Me._currencyReturnsNewIfNotFound = True
			Me._alwaysFetchCurrency = False
			Me._alreadyFetchedCurrency = False

			Me._employee = Nothing
			Me._employeeReturnsNewIfNotFound = True
			Me._alwaysFetchEmployee = False
			Me._alreadyFetchedEmployee = False

			Me._employeePurpose = Nothing
			Me._employeePurposeReturnsNewIfNotFound = True
			Me._alwaysFetchEmployeePurpose = False
			Me._alreadyFetchedEmployeePurpose = False

			Me._paymentType = Nothing
			Me._paymentTypeReturnsNewIfNotFound = True
			Me._alwaysFetchPaymentType = False
			Me._alreadyFetchedPaymentType = False


			' Runs after the defaults above, so they do not overwrite what it sets.
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Runs once per type, from the shared constructor. The keys follow the field index
			' order used by the properties below, from CntId at 0 to StrVer at 31. Every inner
			' dictionary starts empty, as does _customProperties.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing


			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeeReceiptVoucherId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntPaymentTypeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnDepositToCashAccount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCashAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeePurposeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecExchangeRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrChequeNo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmChequeDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrBankId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrBankAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmPostedDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrGeneralLedgerId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnReconciled", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountReconciled", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnAllocated", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountAllocated", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnDeposited", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrBankDepositId", fieldHashtable)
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

		''' <summary>Removes the sync logic for member _bank</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncBank(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The StrBankId field index is passed so that field can be reset when resetFKFields is
			' True. "EmployeeReceiptVoucher" is the same relation name the Bank setter passes to
			' the bank.
			Me.PerformDesetupSyncRelatedEntity(_bank, AddressOf OnBankPropertyChanged, "Bank", Relations.BankEntityUsingStrBankId, True, signalRelatedEntity, "EmployeeReceiptVoucher", resetFKFields, New Integer() { CInt(EmployeeReceiptVoucherFieldIndex.StrBankId) } )
			' The member is cleared only after the base call, which is handed the old instance to
			' unlink.
			Me._bank = Nothing
		End Sub

		''' <summary>setups the sync logic for member _bank</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncBank(ByVal relatedEntity As IEntity)
			' Assigning the instance already held does nothing. Without this guard the same entity
			' would be unlinked and linked again.
			If Not Object.ReferenceEquals(_bank, relatedEntity) Then
				' The previous bank is unlinked first, with a signal and an FK reset, before the
				' new one is stored and linked.
				DesetupSyncBank(True, True)
				Me._bank = CType(relatedEntity, BankEntity)
				' _alreadyFetchedBank is passed as it stands. SetRelatedEntityProperty sets it to
				' True before assigning, so entities handed in that way are linked as already
				' loaded.
				Me.PerformSetupSyncRelatedEntity(_bank, AddressOf OnBankPropertyChanged, "Bank", Relations.BankEntityUsingStrBankId, True, _alreadyFetchedBank, New String() {})
			End If
		End Sub

		''' <summary>Handles property changed events on the members entity related to this one through the specified sync logic</summary>
		Private Sub OnBankPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _bankAccount</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncBankAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_bankAccount, AddressOf OnBankAccountPropertyChanged, "BankAccount", Relations.BankAccountEntityUsingStrBankAccountId, True, signalRelatedEntity, "EmployeeReceiptVoucher", resetFKFields, New Integer() { CInt(EmployeeReceiptVoucherFieldIndex.StrBankAccountId) } )
			Me._bankAccount = Nothing
		End Sub

		''' <summary>setups the sync logic for member _bankAccount</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncBankAccount(ByVal relatedEntity As IEntity)
			' Assigning the instance already held does nothing. Otherwise the old bank account is
			' unlinked, with an FK reset, before the new one is linked.
			If Not Object.ReferenceEquals(_bankAccount, relatedEntity) Then
				DesetupSyncBankAccount(True, True)
				Me._bankAccount = CType(relatedEntity, BankAccountEntity)
				Me.PerformSetupSyncRelatedEntity(_bankAccount, AddressOf OnBankAccountPropertyChanged, "BankAccount", Relations.BankAccountEntityUsingStrBankAccountId, True, _alreadyFetchedBankAccount, New String() {})
			End If
		End Sub

		''' <summary>Handles property changed events on the members entity related to this one through the specified sync logic</summary>
		Private Sub OnBankAccountPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _cashAccount</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCashAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_cashAccount, AddressOf OnCashAccountPropertyChanged, "CashAccount", Relations.CashAccountEntityUsingStrCashAccountId, True, signalRelatedEntity, "EmployeeReceiptVoucher", resetFKFields, New Integer() { CInt(EmployeeReceiptVoucherFieldIndex.StrCashAccountId) } )
			Me._cashAccount = Nothing
		End Sub

		''' <summary>setups the sync logic for member _cashAccount</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCashAccount(ByVal relatedEntity As IEntity)
			' Assigning the instance already held does nothing. Otherwise the old cash account is
			' unlinked, with an FK reset, before the new one is linked.
			If Not Object.ReferenceEquals(_cashAccount, relatedEntity) Then
				DesetupSyncCashAccount(True, True)
				Me._cashAccount = CType(relatedEntity, CashAccountEntity)
				Me.PerformSetupSyncRelatedEntity(_cashAccount, AddressOf OnCashAccountPropertyChanged, "CashAccount", Relations.CashAccountEntityUsingStrCashAccountId, True, _alreadyFetchedCashAccount, New String() {})
			End If
		End Sub

		''' <summary>Handles property changed events on the members entity related to this one through the specified sync logic</summary>
		Private Sub OnCashAccountPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _currency</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_currency, AddressOf OnCurrencyPropertyChanged, "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "EmployeeReceiptVoucher", resetFKFields, New Integer() { CInt(EmployeeReceiptVoucherFieldIndex.StrCurrencyId) } )
			Me._currency = Nothing
		End Sub

		''' <summary>setups the sync logic for member _currency</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
			' Assigning the instance already held does nothing. Otherwise the old currency is
			' unlinked, with an FK reset, before the new one is linked.
			If Not Object.ReferenceEquals(_currency, relatedEntity) Then
				DesetupSyncCurrency(True, True)
				Me._currency = CType(relatedEntity, CurrencyEntity)
				Me.PerformSetupSyncRelatedEntity(_currency, AddressOf OnCurrencyPropertyChanged, "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, _alreadyFetchedCurrency, New String() {})
			End If
		End Sub

		''' <summary>Handles property changed events on the members entity related to this one through the specified sync logic</summary>
		Private Sub OnCurrencyPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _employee</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncEmployee(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_employee, AddressOf OnEmployeePropertyChanged, "Employee", Relations.EmployeeEntityUsingStrEmployeeId, True, signalRelatedEntity, "EmployeeReceiptVoucher", resetFKFields, New Integer() { CInt(EmployeeReceiptVoucherFieldIndex.StrEmployeeId) } )
			Me._employee = Nothing
		End Sub

		''' <summary>setups the sync logic for member _employee</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncEmployee(ByVal relatedEntity As IEntity)
			' Assigning the instance already held does nothing. Otherwise the old employee is
			' unlinked, with an FK reset, before the new one is linked.
			If Not Object.ReferenceEquals(_employee, relatedEntity) Then
				DesetupSyncEmployee(True, True)
				Me._employee = CType(relatedEntity, EmployeeEntity)
				Me.PerformSetupSyncRelatedEntity(_employee, AddressOf OnEmployeePropertyChanged, "Employee", Relations.EmployeeEntityUsingStrEmployeeId, True, _alreadyFetchedEmployee, New String() {})
			End If
		End Sub

		''' <summary>Handles property changed events on the members entity related to this one through the specified sync logic</summary>
		Private Sub OnEmployeePropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _employeePurpose</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncEmployeePurpose(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_employeePurpose, AddressOf OnEmployeePurposePropertyChanged, "EmployeePurpose", Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, True, signalRelatedEntity, "EmployeeReceiptVoucher", resetFKFields, New Integer() { CInt(EmployeeReceiptVoucherFieldIndex.StrEmployeePurposeId) } )
			Me._employeePurpose = Nothing
		End Sub

		''' <summary>setups the sync logic for member _employeePurpose</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncEmployeePurpose(ByVal relatedEntity As IEntity)
			' Assigning the instance already held does nothing. Otherwise the old purpose is
			' unlinked, with an FK reset, before the new one is linked.
			If Not Object.ReferenceEquals(_employeePurpose, relatedEntity) Then
				DesetupSyncEmployeePurpose(True, True)
				Me._employeePurpose = CType(relatedEntity, EmployeePurposeEntity)
				Me.PerformSetupSyncRelatedEntity(_employeePurpose, AddressOf OnEmployeePurposePropertyChanged, "EmployeePurpose", Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, True, _alreadyFetchedEmployeePurpose, New String() {})
			End If
		End Sub

		''' <summary>Handles property changed events on the members entity related to this one through the specified sync logic</summary>
		Private Sub OnEmployeePurposePropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _paymentType</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncPaymentType(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_paymentType, AddressOf OnPaymentTypePropertyChanged, "PaymentType", Relations.PaymentTypeEntityUsingIntPaymentTypeId, True, signalRelatedEntity, "EmployeeReceiptVoucher", resetFKFields, New Integer() { CInt(EmployeeReceiptVoucherFieldIndex.IntPaymentTypeId) } )
			Me._paymentType = Nothing
		End Sub

		''' <summary>setups the sync logic for member _paymentType</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncPaymentType(ByVal relatedEntity As IEntity)
			' Assigning the instance already held does nothing. Otherwise the old payment type is
			' unlinked, with an FK reset, before the new one is linked.
			If Not Object.ReferenceEquals(_paymentType, relatedEntity) Then
				DesetupSyncPaymentType(True, True)
				Me._paymentType = CType(relatedEntity, PaymentTypeEntity)
				Me.PerformSetupSyncRelatedEntity(_paymentType, AddressOf OnPaymentTypePropertyChanged, "PaymentType", Relations.PaymentTypeEntityUsingIntPaymentTypeId, True, _alreadyFetchedPaymentType, New String() {})
			End If
		End Sub

		''' <summary>Handles property changed events on the members entity related to this one through the specified sync logic</summary>
		Private Sub OnPaymentTypePropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary> Fetches the entity from the persistent storage using the PK value passed.</summary>
		''' <param name="prefetchPathToUse">Prefetch path to use. If Nothing is specified an empty prefetch path is used</param>
		''' <param name="contextToUse">Context to use for fetch. If Nothing is specified, no context is used.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Private Function Fetch(ByVal strEmployeeReceiptVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim toReturn As Boolean
			Try
				Me.OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
				' Field 1 is StrEmployeeReceiptVoucherId. The key is written with
				' ForcedCurrentValueWrite rather than SetValue before FetchExisting reads the row
				' for it.
				DirectCast(Me.Fields(1), IEntityFieldCore).ForcedCurrentValueWrite(strEmployeeReceiptVoucherId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success means the fields reached the Fetched state. A key with no matching row
				' leaves them in another state and the result is False.
				toReturn = (Me.Fields.State = EntityState.Fetched)
			Finally
				' OnFetchComplete runs even when the DAO throws, so each OnFetch is paired with an
				' OnFetchComplete. The exception still reaches the caller.
				Me.OnFetchComplete()
			End Try
			Return toReturn
		End Function

		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class calls this to get the DAO for this entity type.
			Return DAOFactory.CreateEmployeeReceiptVoucherDAO()
		End Function

		''' <summary> Creates a new entity factory</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New EmployeeReceiptVoucherEntityFactory()
		End Function


		#Region "Class Property Declarations"
		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As EmployeeReceiptVoucherRelations
			Get
				' A new relations object is built on every call.
				Return New EmployeeReceiptVoucherRelations()
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable for the entity type, containing property name - value pairs, which generally result from .config file settings.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'Bank' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathBank() As IPrefetchPathElement
			Get
				' Element 0 is the only relation GetRelationsForField returns for "Bank". The
				' element is typed ManyToOne, matching the single bank a voucher refers to through
				' StrBankId.
				Return New PrefetchPathElement(New BankCollection(), CType(GetRelationsForField("Bank")(0), IEntityRelation), CInt(EntityType.EmployeeReceiptVoucherEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, Nothing, "Bank", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'BankAccount' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathBankAccount() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New BankAccountCollection(), CType(GetRelationsForField("BankAccount")(0), IEntityRelation), CInt(EntityType.EmployeeReceiptVoucherEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, Nothing, "BankAccount", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'CashAccount' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathCashAccount() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CashAccountCollection(), CType(GetRelationsForField("CashAccount")(0), IEntityRelation), CInt(EntityType.EmployeeReceiptVoucherEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, Nothing, "CashAccount", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'Currency' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathCurrency() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CurrencyCollection(), CType(GetRelationsForField("Currency")(0), IEntityRelation), CInt(EntityType.EmployeeReceiptVoucherEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, Nothing, "Currency", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'Employee' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathEmployee() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeeCollection(), CType(GetRelationsForField("Employee")(0), IEntityRelation), CInt(EntityType.EmployeeReceiptVoucherEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, Nothing, "Employee", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'EmployeePurpose' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathEmployeePurpose() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeePurposeCollection(), CType(GetRelationsForField("EmployeePurpose")(0), IEntityRelation), CInt(EntityType.EmployeeReceiptVoucherEntity), CInt(EntityType.EmployeePurposeEntity), 0, Nothing, Nothing, Nothing, "EmployeePurpose", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'PaymentType' for this entity.</summary>
		''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
		Public Shared ReadOnly Property PrefetchPathPaymentType() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New PaymentTypeCollection(), CType(GetRelationsForField("PaymentType")(0), IEntityRelation), CInt(EntityType.EmployeeReceiptVoucherEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, Nothing, "PaymentType", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>The name of the Entity as used by the LLBLGen Pro ORM Framework</summary>
		<XmlIgnore(), Browsable(False)>
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "EmployeeReceiptVoucherEntity"
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable of this entity instance, containing property name - value pairs, which generally result from .config file settings.</summary>
		<XmlIgnore(), Browsable(False)>
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable, per field, containing property name - value pairs, which generally result from .config file settings.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable, per field, containing property name - value pairs, which generally result from .config file settings.</summary>
		<XmlIgnore(), Browsable(False)>
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary> Gets the value of the field CntId</summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' CntId has no setter, so field 0 is only read through this property.
				Return CType(GetValue(0, True), Integer)
			End Get
		End Property

		''' <summary> Gets / sets the value of the field StrEmployeeReceiptVoucherId</summary>
		Public Overridable Property StrEmployeeReceiptVoucherId() As String
			Get
				' Field 1 is the primary key, the same field Fetch writes the requested key into.
				Return CType(GetValue(1, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(1, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field IntPaymentTypeId</summary>
		Public Overridable Property IntPaymentTypeId() As Integer
			Get
				' This foreign key is an Integer, while the other six are strings.
				' GetSinglePaymentType fetches with it.
				Return CType(GetValue(2, True), Integer)
			End Get
			Set(ByVal value As Integer)
				SetValue(2, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field BlnDepositToCashAccount</summary>
		Public Overridable Property BlnDepositToCashAccount() As Boolean
			Get
				Return CType(GetValue(3, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(3, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field StrCashAccountId</summary>
		Public Overridable Property StrCashAccountId() As String
			Get
				Return CType(GetValue(4, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(4, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field DtmDate</summary>
		Public Overridable Property DtmDate() As Date
			Get
				Return CType(GetValue(5, True), Date)
			End Get
			Set(ByVal value As Date)
				SetValue(5, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field StrEmployeeId</summary>
		Public Overridable Property StrEmployeeId() As String
			Get
				Return CType(GetValue(6, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(6, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field StrEmployeePurposeId</summary>
		Public Overridable Property StrEmployeePurposeId() As String
			Get
				Return CType(GetValue(7, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(7, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field StrCurrencyId</summary>
		Public Overridable Property StrCurrencyId() As String
			Get
				Return CType(GetValue(8, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(8, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field DecExchangeRate</summary>
		Public Overridable Property DecExchangeRate() As Double
			Get
				Return CType(GetValue(9, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(9, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field DecAmountRate</summary>
		Public Overridable Property DecAmountRate() As Double
			Get
				Return CType(GetValue(10, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(10, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field DecAmount</summary>
		Public Overridable Property DecAmount() As Double
			Get
				Return CType(GetValue(11, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(11, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field StrChequeNo</summary>
		Public Overridable Property StrChequeNo() As String
			Get
				Return CType(GetValue(12, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(12, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field DtmChequeDate</summary>
		Public Overridable Property DtmChequeDate() As Nullable(Of Date)
			Get
				' Passing False keeps a database NULL as Nothing, which is returned as an empty
				' Nullable(Of Date). The non-nullable getters pass True instead.
				Dim value As Object = GetValue(13, False)
				If value Is Nothing Then
					Return CType(Nothing, Nullable(Of Date))
				End If
				Return CType(value, Nullable(Of Date))
			End Get
			Set(value As Nullable(Of Date))
				SetValue(13, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field StrBankId</summary>
		Public Overridable Property StrBankId() As String
			Get
				Return CType(GetValue(14, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(14, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field StrBankAccountId</summary>
		Public Overridable Property StrBankAccountId() As String
			Get
				Return CType(GetValue(15, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(15, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field StrRemarks</summary>
		Public Overridable Property StrRemarks() As String
			Get
				Return CType(GetValue(16, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(16, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field BlnPosted</summary>
		Public Overridable Property BlnPosted() As Boolean
			Get
				Return CType(GetValue(17, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(17, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field DtmPostedDate</summary>
		Public Overridable Property DtmPostedDate() As Nullable(Of Date)
			Get
				' Same NULL handling as DtmChequeDate.
				Dim value As Object = GetValue(18, False)
				If value Is Nothing Then
					Return CType(Nothing, Nullable(Of Date))
				End If
				Return CType(value, Nullable(Of Date))
			End Get
			Set(value As Nullable(Of Date))
				SetValue(18, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field StrGeneralLedgerId</summary>
		Public Overridable Property StrGeneralLedgerId() As String
			Get
				Return CType(GetValue(19, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(19, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field BlnReconciled</summary>
		Public Overridable Property BlnReconciled() As Boolean
			Get
				Return CType(GetValue(20, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(20, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field DecAmountReconciled</summary>
		Public Overridable Property DecAmountReconciled() As Double
			Get
				Return CType(GetValue(21, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(21, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field BlnAllocated</summary>
		Public Overridable Property BlnAllocated() As Boolean
			Get
				Return CType(GetValue(22, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(22, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field DecAmountAllocated</summary>
		Public Overridable Property DecAmountAllocated() As Double
			Get
				Return CType(GetValue(23, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(23, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field BlnDeposited</summary>
		Public Overridable Property BlnDeposited() As Boolean
			Get
				Return CType(GetValue(24, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(24, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field StrBankDepositId</summary>
		Public Overridable Property StrBankDepositId() As String
			Get
				Return CType(GetValue(25, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(25, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field BlnVoid</summary>
		Public Overridable Property BlnVoid() As Boolean
			Get
				Return CType(GetValue(26, True), Boolean)
			End Get
			Set(ByVal value As Boolean)
				SetValue(26, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field SintRecVer</summary>
		Public Overridable Property SintRecVer() As Short
			Get
				Return CType(GetValue(27, True), Short)
			End Get
			Set(ByVal value As Short)
				SetValue(27, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field DtmDateEntered</summary>
		Public Overridable Property DtmDateEntered() As Date
			Get
				Return CType(GetValue(28, True), Date)
			End Get
			Set(ByVal value As Date)
				SetValue(28, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field StrUserName</summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CType(GetValue(29, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(29, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field StrTerminalName</summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(GetValue(30, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(30, value, True)
			End Set
		End Property

		''' <summary> Gets / sets the value of the field StrVer</summary>
		Public Overridable Property StrVer() As String
			Get
				Return CType(GetValue(31, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(31, value, True)
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'BankEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property Bank() As BankEntity
			Get
				' Reading the property may send a query, as described in GetSingleBank.
				Return GetSingleBank(False)
			End Get
			Set(value As BankEntity)
				' During deserialization the link is set up on this side only, without calling
				' into the related entity.
				If Me.IsDeserializing Then
					SetupSyncBank(value)
				Else
					' Setting Nothing asks the current bank to drop this voucher. When no bank is
					' held, nothing happens.
					If value Is Nothing Then
						If _bank IsNot Nothing Then
							_bank.UnsetRelatedEntity(Me, "EmployeeReceiptVoucher")
						End If
					Else
						' A different bank links itself through its SetRelatedEntity. Assigning
						' the bank already held does nothing.
						If _bank IsNot value Then
							value.SetRelatedEntity(Me, "EmployeeReceiptVoucher")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>
		''' When True, every read of Bank goes to the database, even after a successful load.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBank() As Boolean
			Get
				Return _alwaysFetchBank
			End Get
			Set(value As Boolean)
				_alwaysFetchBank = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedBank() As Boolean
			Get
				Return _alreadyFetchedBank
			End Get
			Set(value As Boolean)
				' Turning the flag from True to False also drops the cached bank, so the next read
				' of Bank fetches it again. Setting it to True leaves _bank as it is.
				If _alreadyFetchedBank AndAlso Not value Then
					Me._bank = Nothing
				End If
				_alreadyFetchedBank = value
			End Set
		End Property

		''' <summary>
		''' Chooses between an empty BankEntity and Nothing when the bank lookup fails. The default
		''' is True.
		''' </summary>
		<Browsable(False)> _
		Public Property BankReturnsNewIfNotFound() As Boolean
			Get
				Return _bankReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				_bankReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'BankAccountEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property BankAccount() As BankAccountEntity
			Get
				Return GetSingleBankAccount(False)
			End Get
			Set(value As BankAccountEntity)
				' During deserialization the link is set up on this side only. Otherwise the bank
				' account itself links or unlinks, as the Bank setter does.
				If Me.IsDeserializing Then
					SetupSyncBankAccount(value)
				Else
					If value Is Nothing Then
						If _bankAccount IsNot Nothing Then
							_bankAccount.UnsetRelatedEntity(Me, "EmployeeReceiptVoucher")
						End If
					Else
						If _bankAccount IsNot value Then
							value.SetRelatedEntity(Me, "EmployeeReceiptVoucher")
						End If
					End If
				End If
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchBankAccount() As Boolean
			Get
				Return _alwaysFetchBankAccount
			End Get
			Set(value As Boolean)
				_alwaysFetchBankAccount = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccount() As Boolean
			Get
				Return _alreadyFetchedBankAccount
			End Get
			Set(value As Boolean)
				' Turning the flag from True to False drops the cached bank account, so the next
				' read fetches it again.
				If _alreadyFetchedBankAccount AndAlso Not value Then
					Me._bankAccount = Nothing
				End If
				_alreadyFetchedBankAccount = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property BankAccountReturnsNewIfNotFound() As Boolean
			Get
				Return _bankAccountReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				_bankAccountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'CashAccountEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property CashAccount() As CashAccountEntity
			Get
				Return GetSingleCashAccount(False)
			End Get
			Set(value As CashAccountEntity)
				' During deserialization the link is set up on this side only. Otherwise the cash
				' account itself links or unlinks.
				If Me.IsDeserializing Then
					SetupSyncCashAccount(value)
				Else
					If value Is Nothing Then
						If _cashAccount IsNot Nothing Then
							_cashAccount.UnsetRelatedEntity(Me, "EmployeeReceiptVoucher")
						End If
					Else
						If _cashAccount IsNot value Then
							value.SetRelatedEntity(Me, "EmployeeReceiptVoucher")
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
			Set(value As Boolean)
				_alwaysFetchCashAccount = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccount() As Boolean
			Get
				Return _alreadyFetchedCashAccount
			End Get
			Set(value As Boolean)
				' Turning the flag from True to False drops the cached cash account, so the next
				' read fetches it again.
				If _alreadyFetchedCashAccount AndAlso Not value Then
					Me._cashAccount = Nothing
				End If
				_alreadyFetchedCashAccount = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property CashAccountReturnsNewIfNotFound() As Boolean
			Get
				Return _cashAccountReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				_cashAccountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'CurrencyEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property Currency() As CurrencyEntity
			Get
				Return GetSingleCurrency(False)
			End Get
			Set(value As CurrencyEntity)
				' During deserialization the link is set up on this side only. Otherwise the
				' currency itself links or unlinks.
				If Me.IsDeserializing Then
					SetupSyncCurrency(value)
				Else
					If value Is Nothing Then
						If _currency IsNot Nothing Then
							_currency.UnsetRelatedEntity(Me, "EmployeeReceiptVoucher")
						End If
					Else
						If _currency IsNot value Then
							value.SetRelatedEntity(Me, "EmployeeReceiptVoucher")
						End If
					End If
				End If
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCurrency() As Boolean
			Get
				Return _alwaysFetchCurrency
			End Get
			Set(value As Boolean)
				_alwaysFetchCurrency = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCurrency() As Boolean
			Get
				Return _alreadyFetchedCurrency
			End Get
			Set(value As Boolean)
				' Turning the flag from True to False drops the cached currency, so the next read
				' fetches it again.
				If _alreadyFetchedCurrency AndAlso Not value Then
					Me._currency = Nothing
				End If
				_alreadyFetchedCurrency = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property CurrencyReturnsNewIfNotFound() As Boolean
			Get
				Return _currencyReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				_currencyReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'EmployeeEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property Employee() As EmployeeEntity
			Get
				Return GetSingleEmployee(False)
			End Get
			Set(value As EmployeeEntity)
				' During deserialization the link is set up on this side only. Otherwise the
				' employee itself links or unlinks.
				If Me.IsDeserializing Then
					SetupSyncEmployee(value)
				Else
					If value Is Nothing Then
						If _employee IsNot Nothing Then
							_employee.UnsetRelatedEntity(Me, "EmployeeReceiptVoucher")
						End If
					Else
						If _employee IsNot value Then
							value.SetRelatedEntity(Me, "EmployeeReceiptVoucher")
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
			Set(value As Boolean)
				_alwaysFetchEmployee = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployee() As Boolean
			Get
				Return _alreadyFetchedEmployee
			End Get
			Set(value As Boolean)
				' Turning the flag from True to False drops the cached employee, so the next read
				' fetches it again.
				If _alreadyFetchedEmployee AndAlso Not value Then
					Me._employee = Nothing
				End If
				_alreadyFetchedEmployee = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property EmployeeReturnsNewIfNotFound() As Boolean
			Get
				Return _employeeReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				_employeeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'EmployeePurposeEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property EmployeePurpose() As EmployeePurposeEntity
			Get
				Return GetSingleEmployeePurpose(False)
			End Get
			Set(value As EmployeePurposeEntity)
				' During deserialization the link is set up on this side only. Otherwise the
				' purpose itself links or unlinks.
				If Me.IsDeserializing Then
					SetupSyncEmployeePurpose(value)
				Else
					If value Is Nothing Then
						If _employeePurpose IsNot Nothing Then
							_employeePurpose.UnsetRelatedEntity(Me, "EmployeeReceiptVoucher")
						End If
					Else
						If _employeePurpose IsNot value Then
							value.SetRelatedEntity(Me, "EmployeeReceiptVoucher")
						End If
					End If
				End If
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeePurpose() As Boolean
			Get
				Return _alwaysFetchEmployeePurpose
			End Get
			Set(value As Boolean)
				_alwaysFetchEmployeePurpose = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeePurpose() As Boolean
			Get
				Return _alreadyFetchedEmployeePurpose
			End Get
			Set(value As Boolean)
				' Turning the flag from True to False drops the cached purpose, so the next read
				' fetches it again.
				If _alreadyFetchedEmployeePurpose AndAlso Not value Then
					Me._employeePurpose = Nothing
				End If
				_alreadyFetchedEmployeePurpose = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property EmployeePurposeReturnsNewIfNotFound() As Boolean
			Get
				Return _employeePurposeReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				_employeePurposeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'PaymentTypeEntity'.</summary>
		<Browsable(False)> _
		Public Overridable Property PaymentType() As PaymentTypeEntity
			Get
				Return GetSinglePaymentType(False)
			End Get
			Set(value As PaymentTypeEntity)
				' During deserialization the link is set up on this side only. Otherwise the
				' payment type itself links or unlinks.
				If Me.IsDeserializing Then
					SetupSyncPaymentType(value)
				Else
					If value Is Nothing Then
						If _paymentType IsNot Nothing Then
							_paymentType.UnsetRelatedEntity(Me, "EmployeeReceiptVoucher")
						End If
					Else
						If _paymentType IsNot value Then
							value.SetRelatedEntity(Me, "EmployeeReceiptVoucher")
						End If
					End If
				End If
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPaymentType() As Boolean
			Get
				Return _alwaysFetchPaymentType
			End Get
			Set(value As Boolean)
				_alwaysFetchPaymentType = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentType() As Boolean
			Get
				Return _alreadyFetchedPaymentType
			End Get
			Set(value As Boolean)
				' Turning the flag from True to False drops the cached payment type, so the next
				' read fetches it again.
				If _alreadyFetchedPaymentType AndAlso Not value Then
					Me._paymentType = Nothing
				End If
				_alreadyFetchedPaymentType = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property PaymentTypeReturnsNewIfNotFound() As Boolean
			Get
				Return _paymentTypeReturnsNewIfNotFound
			End Get
			Set(value As Boolean)
				_paymentTypeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>The LLBLGenProIsInHierarchyOfType property specifies of which type in an inheritance hierarchy this entity is.</summary>
		<XmlIgnore(), Browsable(False)>
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Returns true if this entity is a subtype in an inheritance hierarchy.</summary>
		<XmlIgnore(), Browsable(False)>
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary> Represents the entity type, which is used to discriminate between entity types</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' The value comes from the shared EntityType enumeration and matches the type
				' passed to CreateFields and the prefetch paths.
				Return CInt(EntityType.EmployeeReceiptVoucherEntity)
			End Get
		End Property
		#End Region

		''' <summary>Names of the related entity members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the names used in GetRelationsForField,
			''' SetRelatedEntityProperty, SetRelatedEntity, UnsetRelatedEntity and GetRelatedData.
			''' </summary>
			Public Shared ReadOnly Bank As String = "Bank"
			Public Shared ReadOnly BankAccount As String = "BankAccount"
			Public Shared ReadOnly CashAccount As String = "CashAccount"
			Public Shared ReadOnly Currency As String = "Currency"
			Public Shared ReadOnly Employee As String = "Employee"
			Public Shared ReadOnly EmployeePurpose As String = "EmployeePurpose"
			Public Shared ReadOnly PaymentType As String = "PaymentType"

			''' <summary>
			''' The private constructor stops instances, since the class only holds shared names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
	End Class
End Namespace
