Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the EmployeePaymentVoucherEntity class.
	''' </summary>
	<System.Serializable()> _
	Public MustInherit Class EmployeePaymentVoucherEntityBase
		Inherits CommonEntityBase


		Private WithEvents _accountCheque As AccountChequeEntity
		Private _alwaysFetchAccountCheque As Boolean
		Private _alreadyFetchedAccountCheque As Boolean
		Private _accountChequeReturnsNewIfNotFound As Boolean
		Private WithEvents _bankAccount As BankAccountEntity
		Private _alwaysFetchBankAccount As Boolean
		Private _alreadyFetchedBankAccount As Boolean
		Private _bankAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _cashAccount As CashAccountEntity
		Private _alwaysFetchCashAccount As Boolean
		Private _alreadyFetchedCashAccount As Boolean
		Private _cashAccountReturnsNewIfNotFound As Boolean
		Private WithEvents _currency As CurrencyEntity
		Private _alwaysFetchCurrency As Boolean
		Private _alreadyFetchedCurrency As Boolean
		Private _currencyReturnsNewIfNotFound As Boolean
		Private WithEvents _employee As EmployeeEntity
		Private _alwaysFetchEmployee As Boolean
		Private _alreadyFetchedEmployee As Boolean
		Private _employeeReturnsNewIfNotFound As Boolean
		Private WithEvents _employeePurpose As EmployeePurposeEntity
		Private _alwaysFetchEmployeePurpose As Boolean
		Private _alreadyFetchedEmployeePurpose As Boolean
		Private _employeePurposeReturnsNewIfNotFound As Boolean
		Private WithEvents _paymentType As PaymentTypeEntity
		Private _alwaysFetchPaymentType As Boolean
		Private _alreadyFetchedPaymentType As Boolean
		Private _paymentTypeReturnsNewIfNotFound As Boolean

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))


		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class is constructed. </summary>
		Shared Sub New()
			' Runs once per application domain, before the first instance is created. The shared
			' dictionaries are then the same objects for every instance.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub


		''' <summary>CTor</summary>
		''' <param name="strEmployeePaymentVoucherId">PK value for EmployeePaymentVoucher which data should be fetched into this EmployeePaymentVoucher object</param>
		Public Sub New(ByVal strEmployeePaymentVoucherId As System.String)
			Me.InitClassFetch(strEmployeePaymentVoucherId, Nothing, Nothing)
		End Sub


		''' <summary>CTor</summary>
		''' <param name="strEmployeePaymentVoucherId">PK value for EmployeePaymentVoucher which data should be fetched into this EmployeePaymentVoucher object</param>
		''' <param name="prefetchPathToUse">Prefetch path to be used </param>
		Public Sub New(ByVal strEmployeePaymentVoucherId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strEmployeePaymentVoucherId, Nothing, prefetchPathToUse)
		End Sub


		''' <summary>CTor</summary>
		''' <param name="strEmployeePaymentVoucherId">PK value for EmployeePaymentVoucher which data should be fetched into this EmployeePaymentVoucher object</param>
		''' <param name="validator">The custom validator object for this EmployeePaymentVoucherEntity</param>
		Public Sub New(ByVal strEmployeePaymentVoucherId As System.String, ByVal validator As IValidator)
			Me.InitClassFetch(strEmployeePaymentVoucherId, validator, Nothing)
		End Sub


		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' The base part is restored first. Then each related entity and its three flags are
			' read back under the same names that GetObjectData writes. Renaming a key on one side
			' only makes deserialization fail.
			MyBase.New(info, context)
			Me._accountCheque = DirectCast(info.GetValue("_accountCheque", GetType(AccountChequeEntity)), AccountChequeEntity)
			' Event handlers are not serialized, so the AfterSave subscription on each restored
			' related entity is wired again here. A member restored as Nothing gets no handler.
			If Not Me._accountCheque Is Nothing Then
				AddHandler Me._accountCheque.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._accountChequeReturnsNewIfNotFound = info.GetBoolean("_accountChequeReturnsNewIfNotFound")
			Me._alwaysFetchAccountCheque = info.GetBoolean("_alwaysFetchAccountCheque")
			Me._alreadyFetchedAccountCheque = info.GetBoolean("_alreadyFetchedAccountCheque")
			Me._bankAccount = DirectCast(info.GetValue("_bankAccount", GetType(BankAccountEntity)), BankAccountEntity)
			If Not Me._bankAccount Is Nothing Then
				AddHandler Me._bankAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._bankAccountReturnsNewIfNotFound = info.GetBoolean("_bankAccountReturnsNewIfNotFound")
			Me._alwaysFetchBankAccount = info.GetBoolean("_alwaysFetchBankAccount")
			Me._alreadyFetchedBankAccount = info.GetBoolean("_alreadyFetchedBankAccount")
			Me._cashAccount = DirectCast(info.GetValue("_cashAccount", GetType(CashAccountEntity)), CashAccountEntity)
			If Not Me._cashAccount Is Nothing Then
				AddHandler Me._cashAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._cashAccountReturnsNewIfNotFound = info.GetBoolean("_cashAccountReturnsNewIfNotFound")
			Me._alwaysFetchCashAccount = info.GetBoolean("_alwaysFetchCashAccount")
			Me._alreadyFetchedCashAccount = info.GetBoolean("_alreadyFetchedCashAccount")
			Me._currency = DirectCast(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
			If Not Me._currency Is Nothing Then
				AddHandler Me._currency.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			Me._alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			Me._alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")
			Me._employee = DirectCast(info.GetValue("_employee", GetType(EmployeeEntity)), EmployeeEntity)
			If Not Me._employee Is Nothing Then
				AddHandler Me._employee.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._employeeReturnsNewIfNotFound = info.GetBoolean("_employeeReturnsNewIfNotFound")
			Me._alwaysFetchEmployee = info.GetBoolean("_alwaysFetchEmployee")
			Me._alreadyFetchedEmployee = info.GetBoolean("_alreadyFetchedEmployee")
			Me._employeePurpose = DirectCast(info.GetValue("_employeePurpose", GetType(EmployeePurposeEntity)), EmployeePurposeEntity)
			If Not Me._employeePurpose Is Nothing Then
				AddHandler Me._employeePurpose.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._employeePurposeReturnsNewIfNotFound = info.GetBoolean("_employeePurposeReturnsNewIfNotFound")
			Me._alwaysFetchEmployeePurpose = info.GetBoolean("_alwaysFetchEmployeePurpose")
			Me._alreadyFetchedEmployeePurpose = info.GetBoolean("_alreadyFetchedEmployeePurpose")
			Me._paymentType = DirectCast(info.GetValue("_paymentType", GetType(PaymentTypeEntity)), PaymentTypeEntity)
			If Not Me._paymentType Is Nothing Then
				AddHandler Me._paymentType.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._paymentTypeReturnsNewIfNotFound = info.GetBoolean("_paymentTypeReturnsNewIfNotFound")
			Me._alwaysFetchPaymentType = info.GetBoolean("_alwaysFetchPaymentType")
			Me._alreadyFetchedPaymentType = info.GetBoolean("_alreadyFetchedPaymentType")

			' Runs only after every member is restored, so the fixup sees the complete object
			' graph.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub


		''' <summary>Performs the desync setup when a FK field changes value.</summary>
		''' <param name="fieldIndex">The fieldIndex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Runs when a foreign key field receives a new value. The cached related entity for
			' that key is detached, and its fetched flag is cleared so the next read loads the
			' entity for the new key. resetFKFields is False because resetting would overwrite the
			' key value just set.
			Select Case fieldIndex
				Case CInt(EmployeePaymentVoucherFieldIndex.IntPaymentTypeId)
					DesetupSyncPaymentType(True, False)
					Me._alreadyFetchedPaymentType = False
				Case CInt(EmployeePaymentVoucherFieldIndex.StrEmployeeId)
					DesetupSyncEmployee(True, False)
					Me._alreadyFetchedEmployee = False
				Case CInt(EmployeePaymentVoucherFieldIndex.StrEmployeePurposeId)
					DesetupSyncEmployeePurpose(True, False)
					Me._alreadyFetchedEmployeePurpose = False
				Case CInt(EmployeePaymentVoucherFieldIndex.StrCurrencyId)
					DesetupSyncCurrency(True, False)
					Me._alreadyFetchedCurrency = False
				Case CInt(EmployeePaymentVoucherFieldIndex.StrChequeId)
					DesetupSyncAccountCheque(True, False)
					Me._alreadyFetchedAccountCheque = False
				Case CInt(EmployeePaymentVoucherFieldIndex.StrBankAccountId)
					DesetupSyncBankAccount(True, False)
					Me._alreadyFetchedBankAccount = False
				Case CInt(EmployeePaymentVoucherFieldIndex.StrCashAccountId)
					DesetupSyncCashAccount(True, False)
					Me._alreadyFetchedCashAccount = False
				' Fields that are not foreign keys of these seven relations go to the base
				' handling.
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub


		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>ORM provider specific implementation of IInheritanceInfoProvider.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function


		''' <summary>Performs post-XML read fixup tasks.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, each fetched flag follows the presence of the object. A relation
			' that came in with the XML is not lazily reloaded. A missing one is loaded on first
			' read.
			Me._alreadyFetchedAccountCheque = (Not (Me._accountCheque Is Nothing))
			Me._alreadyFetchedBankAccount = (Not (Me._bankAccount Is Nothing))
			Me._alreadyFetchedCashAccount = (Not (Me._cashAccount Is Nothing))
			Me._alreadyFetchedCurrency = (Not (Me._currency Is Nothing))
			Me._alreadyFetchedEmployee = (Not (Me._employee Is Nothing))
			Me._alreadyFetchedEmployeePurpose = (Not (Me._employeePurpose Is Nothing))
			Me._alreadyFetchedPaymentType = (Not (Me._paymentType Is Nothing))
		End Sub


		''' <summary>Gets the relations collection paired to the field specified using it's  fieldname. </summary>
		''' <returns>Relationcollection</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As RelationCollection
			' The instance call forwards to the shared lookup, so code that only holds the base
			' type still gets this entity's relations.
			Return EmployeePaymentVoucherEntityBase.GetRelationsForField(fieldName)
		End Function


		''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on. </summary>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			' A name with no relation returns an empty collection, not an error. Callers that
			' index (0) on the result depend on each known name adding exactly one relation.
			Dim toReturn As RelationCollection = New RelationCollection()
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
				Case "EmployeePurpose"
					toReturn.Add(Relations.EmployeePurposeEntityUsingStrEmployeePurposeId)
				Case "PaymentType"
					toReturn.Add(Relations.PaymentTypeEntityUsingIntPaymentTypeId)
				' Names here must match the property names and MemberNames exactly. An unmatched
				' name falls through silently.
				Case Else
					' allowed, it can be a field without a relation, like an FK field
			End Select
			Return toReturn
		End Function


		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim toAdd As IEntity = Nothing
			toAdd = Nothing
			' A voucher marked for deletion is serialized without its related entities. The three
			' flags of each relation are still written unchanged.
			If Not Me.MarkedForDeletion Then
				toAdd = Me._accountCheque
			End If
			info.AddValue("_accountCheque", toAdd)
			info.AddValue("_accountChequeReturnsNewIfNotFound", Me._accountChequeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAccountCheque", Me._alwaysFetchAccountCheque)
			info.AddValue("_alreadyFetchedAccountCheque", Me._alreadyFetchedAccountCheque)
			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = Me._bankAccount
			End If
			info.AddValue("_bankAccount", toAdd)
			info.AddValue("_bankAccountReturnsNewIfNotFound", Me._bankAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchBankAccount", Me._alwaysFetchBankAccount)
			info.AddValue("_alreadyFetchedBankAccount", Me._alreadyFetchedBankAccount)
			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = Me._cashAccount
			End If
			info.AddValue("_cashAccount", toAdd)
			info.AddValue("_cashAccountReturnsNewIfNotFound", Me._cashAccountReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCashAccount", Me._alwaysFetchCashAccount)
			info.AddValue("_alreadyFetchedCashAccount", Me._alreadyFetchedCashAccount)
			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = Me._currency
			End If
			info.AddValue("_currency", toAdd)
			info.AddValue("_currencyReturnsNewIfNotFound", Me._currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", Me._alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", Me._alreadyFetchedCurrency)
			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = Me._employee
			End If
			info.AddValue("_employee", toAdd)
			info.AddValue("_employeeReturnsNewIfNotFound", Me._employeeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchEmployee", Me._alwaysFetchEmployee)
			info.AddValue("_alreadyFetchedEmployee", Me._alreadyFetchedEmployee)
			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = Me._employeePurpose
			End If
			info.AddValue("_employeePurpose", toAdd)
			info.AddValue("_employeePurposeReturnsNewIfNotFound", Me._employeePurposeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchEmployeePurpose", Me._alwaysFetchEmployeePurpose)
			info.AddValue("_alreadyFetchedEmployeePurpose", Me._alreadyFetchedEmployeePurpose)
			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = Me._paymentType
			End If
			info.AddValue("_paymentType", toAdd)
			info.AddValue("_paymentTypeReturnsNewIfNotFound", Me._paymentTypeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchPaymentType", Me._alwaysFetchPaymentType)
			info.AddValue("_alreadyFetchedPaymentType", Me._alreadyFetchedPaymentType)

			' The base data is added last. The deserialization constructor reads these keys by
			' name, so the order of the entries does not matter.
			MyBase.GetObjectData(info, context)
		End Sub


		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "AccountCheque"
					' The flag is set before the assignment, so it is already True if the
					' assignment reaches SetupSyncAccountCheque, which passes the flag on.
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
				Case "EmployeePurpose"
					_alreadyFetchedEmployeePurpose = True
					Me.EmployeePurpose = CType(entity, EmployeePurposeEntity)
				Case "PaymentType"
					_alreadyFetchedPaymentType = True
					Me.PaymentType = CType(entity, PaymentTypeEntity)
				' Unknown property names are ignored without an error.
				Case Else
			End Select
		End Sub


		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Called from the related side when this voucher is attached to it. An unknown
			' fieldName is ignored.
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
				Case "EmployeePurpose"
					SetupSyncEmployeePurpose(relatedEntity)
				Case "PaymentType"
					SetupSyncPaymentType(relatedEntity)
				Case Else
			End Select
		End Sub


		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' The related side calls this, so it is not signalled back (first argument False), and
			' the matching foreign key field is reset (second argument True). The
			' signalRelatedEntityManyToOne argument is not read here.
			Select Case fieldName
				Case "AccountCheque"
					DesetupSyncAccountCheque(False, True)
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


		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' No entity depends on this voucher, so the list is always empty.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function


		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' All seven relations are many-to-one, and only those already held in memory are
			' returned. Unloaded relations are not fetched here.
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
			If Not _employeePurpose Is Nothing Then
				toReturn.Add(_employeePurpose)
			End If
			If Not _paymentType Is Nothing Then
				toReturn.Add(_paymentType)
			End If
			Return toReturn
		End Function


		''' <summary>Gets an ArrayList of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' This entity has no collection members, so the list is always empty.
			Dim toReturn As New List(Of IEntityCollection)()
			Return toReturn
		End Function

#Region "Custom Property Hashtable Setup"
		''' <summary> Fills the custom properties hashtables. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Each field gets an empty dictionary. The Add order matches the field indexes used by
			' the getters: CntId is 0, StrEmployeePaymentVoucherId is 1, and so on up to StrVer at
			' 28.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeePaymentVoucherId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntPaymentTypeId", fieldHashtable)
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
			_fieldsCustomProperties.Add("StrChequeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrChequeNo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmChequeDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrBankAccountId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCashAccountId", fieldHashtable)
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

		''' <summary> Removes the sync logic for member _accountCheque</summary>
		''' <param name="signalRelatedEntity">if set to true it will call an additional method to make sure the entity is removed from the related entity's collection (if that one is already instantiated)</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAccountCheque(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The call needs the old _accountCheque reference to remove the handler and, when
			' asked, reset StrChequeId, so the member is cleared only afterwards. The
			' "EmployeePaymentVoucher" name must match the name the property setter passes to the
			' related side.
			Me.PerformDesetupSyncRelatedEntity(_accountCheque, New PropertyChangedEventHandler(AddressOf OnAccountChequePropertyChanged), "AccountCheque", Relations.AccountChequeEntityUsingStrChequeId, True, signalRelatedEntity, "EmployeePaymentVoucher", resetFKFields, New Integer() {CInt(EmployeePaymentVoucherFieldIndex.StrChequeId)})
			Me._accountCheque = Nothing
		End Sub


		''' <summary> setups the sync logic for member _accountCheque </summary>
		''' <param name="relatedEntity">Related entity to set as the AccountCheque property</param>
		Private Sub SetupSyncAccountCheque(ByVal relatedEntity As IEntity)
			' Assigning the instance already held does nothing, which prevents repeated unhooking
			' and rehooking.
			If Not _accountCheque Is relatedEntity Then
				' The old entity is detached first, with signalling and foreign key reset, so no
				' handler of the replaced instance stays attached.
				DesetupSyncAccountCheque(True, True)
				Me._accountCheque = CType(relatedEntity, AccountChequeEntity)
				' The current fetched flag is passed along, so it must already be up to date when
				' this runs.
				Me.PerformSetupSyncRelatedEntity(_accountCheque, New PropertyChangedEventHandler(AddressOf OnAccountChequePropertyChanged), "AccountCheque", Relations.AccountChequeEntityUsingStrChequeId, True, _alreadyFetchedAccountCheque, New String() {})
			End If
		End Sub


		''' <summary>Handles property change notifications which are sent from a related entity via a PropertyChanged event.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event arguments</param>
		Private Sub OnAccountChequePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' The handler exists so the same method can be passed when hooking and unhooking. .NET
			' delegates compare equal by target and method, so the new delegate in
			' DesetupSyncAccountCheque removes the one added here.
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary> Removes the sync logic for member _bankAccount</summary>
		''' <param name="signalRelatedEntity">if set to true it will call an additional method to make sure the entity is removed from the related entity's collection (if that one is already instantiated)</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncBankAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Same rules as DesetupSyncAccountCheque. The foreign key reset targets
			' StrBankAccountId.
			Me.PerformDesetupSyncRelatedEntity(_bankAccount, New PropertyChangedEventHandler(AddressOf OnBankAccountPropertyChanged), "BankAccount", Relations.BankAccountEntityUsingStrBankAccountId, True, signalRelatedEntity, "EmployeePaymentVoucher", resetFKFields, New Integer() {CInt(EmployeePaymentVoucherFieldIndex.StrBankAccountId)})
			Me._bankAccount = Nothing
		End Sub


		''' <summary> setups the sync logic for member _bankAccount </summary>
		''' <param name="relatedEntity">Related entity to set as the BankAccount property</param>
		Private Sub SetupSyncBankAccount(ByVal relatedEntity As IEntity)
			' Assigning the same instance does nothing. Otherwise the old entity is detached
			' before the new one is hooked.
			If Not _bankAccount Is relatedEntity Then
				DesetupSyncBankAccount(True, True)
				Me._bankAccount = CType(relatedEntity, BankAccountEntity)
				Me.PerformSetupSyncRelatedEntity(_bankAccount, New PropertyChangedEventHandler(AddressOf OnBankAccountPropertyChanged), "BankAccount", Relations.BankAccountEntityUsingStrBankAccountId, True, _alreadyFetchedBankAccount, New String() {})
			End If
		End Sub


		''' <summary>Handles property change notifications which are sent from a related entity via a PropertyChanged event.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event arguments</param>
		Private Sub OnBankAccountPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary> Removes the sync logic for member _cashAccount</summary>
		''' <param name="signalRelatedEntity">if set to true it will call an additional method to make sure the entity is removed from the related entity's collection (if that one is already instantiated)</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCashAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Same rules as DesetupSyncAccountCheque. The foreign key reset targets
			' StrCashAccountId.
			Me.PerformDesetupSyncRelatedEntity(_cashAccount, New PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", Relations.CashAccountEntityUsingStrCashAccountId, True, signalRelatedEntity, "EmployeePaymentVoucher", resetFKFields, New Integer() {CInt(EmployeePaymentVoucherFieldIndex.StrCashAccountId)})
			Me._cashAccount = Nothing
		End Sub


		''' <summary> setups the sync logic for member _cashAccount </summary>
		''' <param name="relatedEntity">Related entity to set as the CashAccount property</param>
		Private Sub SetupSyncCashAccount(ByVal relatedEntity As IEntity)
			' Assigning the same instance does nothing. Otherwise the old entity is detached
			' before the new one is hooked.
			If Not _cashAccount Is relatedEntity Then
				DesetupSyncCashAccount(True, True)
				Me._cashAccount = CType(relatedEntity, CashAccountEntity)
				Me.PerformSetupSyncRelatedEntity(_cashAccount, New PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", Relations.CashAccountEntityUsingStrCashAccountId, True, _alreadyFetchedCashAccount, New String() {})
			End If
		End Sub


		''' <summary>Handles property change notifications which are sent from a related entity via a PropertyChanged event.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event arguments</param>
		Private Sub OnCashAccountPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary> Removes the sync logic for member _currency</summary>
		''' <param name="signalRelatedEntity">if set to true it will call an additional method to make sure the entity is removed from the related entity's collection (if that one is already instantiated)</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Same rules as DesetupSyncAccountCheque. The foreign key reset targets StrCurrencyId.
			Me.PerformDesetupSyncRelatedEntity(_currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "EmployeePaymentVoucher", resetFKFields, New Integer() {CInt(EmployeePaymentVoucherFieldIndex.StrCurrencyId)})
			Me._currency = Nothing
		End Sub


		''' <summary> setups the sync logic for member _currency </summary>
		''' <param name="relatedEntity">Related entity to set as the Currency property</param>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
			' Assigning the same instance does nothing. Otherwise the old entity is detached
			' before the new one is hooked.
			If Not _currency Is relatedEntity Then
				DesetupSyncCurrency(True, True)
				Me._currency = CType(relatedEntity, CurrencyEntity)
				Me.PerformSetupSyncRelatedEntity(_currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, _alreadyFetchedCurrency, New String() {})
			End If
		End Sub


		''' <summary>Handles property change notifications which are sent from a related entity via a PropertyChanged event.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event arguments</param>
		Private Sub OnCurrencyPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary> Removes the sync logic for member _employee</summary>
		''' <param name="signalRelatedEntity">if set to true it will call an additional method to make sure the entity is removed from the related entity's collection (if that one is already instantiated)</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncEmployee(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Same rules as DesetupSyncAccountCheque. The foreign key reset targets StrEmployeeId.
			Me.PerformDesetupSyncRelatedEntity(_employee, New PropertyChangedEventHandler(AddressOf OnEmployeePropertyChanged), "Employee", Relations.EmployeeEntityUsingStrEmployeeId, True, signalRelatedEntity, "EmployeePaymentVoucher", resetFKFields, New Integer() {CInt(EmployeePaymentVoucherFieldIndex.StrEmployeeId)})
			Me._employee = Nothing
		End Sub


		''' <summary> setups the sync logic for member _employee </summary>
		''' <param name="relatedEntity">Related entity to set as the Employee property</param>
		Private Sub SetupSyncEmployee(ByVal relatedEntity As IEntity)
			' Assigning the same instance does nothing. Otherwise the old entity is detached
			' before the new one is hooked.
			If Not _employee Is relatedEntity Then
				DesetupSyncEmployee(True, True)
				Me._employee = CType(relatedEntity, EmployeeEntity)
				Me.PerformSetupSyncRelatedEntity(_employee, New PropertyChangedEventHandler(AddressOf OnEmployeePropertyChanged), "Employee", Relations.EmployeeEntityUsingStrEmployeeId, True, _alreadyFetchedEmployee, New String() {})
			End If
		End Sub


		''' <summary>Handles property change notifications which are sent from a related entity via a PropertyChanged event.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event arguments</param>
		Private Sub OnEmployeePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary> Removes the sync logic for member _employeePurpose</summary>
		''' <param name="signalRelatedEntity">if set to true it will call an additional method to make sure the entity is removed from the related entity's collection (if that one is already instantiated)</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncEmployeePurpose(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Same rules as DesetupSyncAccountCheque. The foreign key reset targets
			' StrEmployeePurposeId.
			Me.PerformDesetupSyncRelatedEntity(_employeePurpose, New PropertyChangedEventHandler(AddressOf OnEmployeePurposePropertyChanged), "EmployeePurpose", Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, True, signalRelatedEntity, "EmployeePaymentVoucher", resetFKFields, New Integer() {CInt(EmployeePaymentVoucherFieldIndex.StrEmployeePurposeId)})
			Me._employeePurpose = Nothing
		End Sub


		''' <summary> setups the sync logic for member _employeePurpose </summary>
		''' <param name="relatedEntity">Related entity to set as the EmployeePurpose property</param>
		Private Sub SetupSyncEmployeePurpose(ByVal relatedEntity As IEntity)
			' Assigning the same instance does nothing. Otherwise the old entity is detached
			' before the new one is hooked.
			If Not _employeePurpose Is relatedEntity Then
				DesetupSyncEmployeePurpose(True, True)
				Me._employeePurpose = CType(relatedEntity, EmployeePurposeEntity)
				Me.PerformSetupSyncRelatedEntity(_employeePurpose, New PropertyChangedEventHandler(AddressOf OnEmployeePurposePropertyChanged), "EmployeePurpose", Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, True, _alreadyFetchedEmployeePurpose, New String() {})
			End If
		End Sub


		''' <summary>Handles property change notifications which are sent from a related entity via a PropertyChanged event.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event arguments</param>
		Private Sub OnEmployeePurposePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary> Removes the sync logic for member _paymentType</summary>
		''' <param name="signalRelatedEntity">if set to true it will call an additional method to make sure the entity is removed from the related entity's collection (if that one is already instantiated)</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncPaymentType(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Same rules as DesetupSyncAccountCheque. The foreign key reset targets
			' IntPaymentTypeId.
			Me.PerformDesetupSyncRelatedEntity(_paymentType, New PropertyChangedEventHandler(AddressOf OnPaymentTypePropertyChanged), "PaymentType", Relations.PaymentTypeEntityUsingIntPaymentTypeId, True, signalRelatedEntity, "EmployeePaymentVoucher", resetFKFields, New Integer() {CInt(EmployeePaymentVoucherFieldIndex.IntPaymentTypeId)})
			Me._paymentType = Nothing
		End Sub


		''' <summary> setups the sync logic for member _paymentType </summary>
		''' <param name="relatedEntity">Related entity to set as the PaymentType property</param>
		Private Sub SetupSyncPaymentType(ByVal relatedEntity As IEntity)
			' Assigning the same instance does nothing. Otherwise the old entity is detached
			' before the new one is hooked.
			If Not _paymentType Is relatedEntity Then
				DesetupSyncPaymentType(True, True)
				Me._paymentType = CType(relatedEntity, PaymentTypeEntity)
				Me.PerformSetupSyncRelatedEntity(_paymentType, New PropertyChangedEventHandler(AddressOf OnPaymentTypePropertyChanged), "PaymentType", Relations.PaymentTypeEntityUsingIntPaymentTypeId, True, _alreadyFetchedPaymentType, New String() {})
			End If
		End Sub


		''' <summary>Handles property change notifications which are sent from a related entity via a PropertyChanged event.</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event arguments</param>
		Private Sub OnPaymentTypePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub

		''' <summary>Fetches the entity, specified by the passed in primary key value, into this empty entity object.</summary>
		''' <param name="strEmployeePaymentVoucherId">PK value for EmployeePaymentVoucher which data should be fetched into this EmployeePaymentVoucher object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <param name="contextToUse">The context to use for fetching, and transactional behavior.</param>
		''' <param name="excludedIncludedFields">The exclude include field list to alter the field list to fetch.</param>
		Private Function Fetch(ByVal strEmployeePaymentVoucherId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim successful As Boolean
			Try
				' OnFetchComplete is in the Finally block, so it runs even when the DAO throws.
				' The exception still reaches the caller.
				Me.OnFetch()

				Dim dao As IDao = Me.CreateDAOInstance()

				' Field index 1 is StrEmployeePaymentVoucherId, in the order used by the property
				' getters and the custom-property table. The key is written straight into that
				' field before the DAO reads it.
				Me.Fields(1).ForcedCurrentValueWrite(strEmployeePaymentVoucherId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' The result is True only when the fields end up in the Fetched state. A key with
				' no row gives False.
				successful = (Me.Fields.State = EntityState.Fetched)
			Finally
				Me.OnFetchComplete()
			End Try
			Return successful
		End Function


		''' <summary>Creates a DAO instance so code further down the inheritance hierarchy doesn't have to concern itself with the actual call to make to the static factory, so the cast and the needed reference to the factory are all located in 1 place</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateEmployeePaymentVoucherDAO()
		End Function


		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New EmployeePaymentVoucherEntityFactory()
		End Function


#Region "Class Property Declarations"
		''' <summary>Returns a new EmployeePaymentVoucherRelations object which holds the relations of this entity.</summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.EmployeePaymentVoucherRelations
			Get
				' Each call builds a new relations object.
				Return New RelationClasses.EmployeePaymentVoucherRelations
			End Get
		End Property


		''' <summary>Returns a new IPrefetchPathElement object which targets the AccountCheque relation of this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCheque() As IPrefetchPathElement
			Get
				' The first entity type is the one LLBLGenProEntityTypeValue returns. Index (0)
				' relies on GetRelationsForField returning exactly one relation for this name.
				Return New PrefetchPathElement(New AccountChequeCollection(), CType(GetRelationsForField("AccountCheque")(0), IEntityRelation), CInt(EntityType.EmployeePaymentVoucherEntity), CInt(EntityType.AccountChequeEntity), 0, Nothing, Nothing, Nothing, "AccountCheque", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which targets the BankAccount relation of this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccount() As IPrefetchPathElement
			Get
				' Relies on GetRelationsForField("BankAccount") returning exactly one relation.
				Return New PrefetchPathElement(New BankAccountCollection(), CType(GetRelationsForField("BankAccount")(0), IEntityRelation), CInt(EntityType.EmployeePaymentVoucherEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, Nothing, "BankAccount", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which targets the CashAccount relation of this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccount() As IPrefetchPathElement
			Get
				' Relies on GetRelationsForField("CashAccount") returning exactly one relation.
				Return New PrefetchPathElement(New CashAccountCollection(), CType(GetRelationsForField("CashAccount")(0), IEntityRelation), CInt(EntityType.EmployeePaymentVoucherEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, Nothing, "CashAccount", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which targets the Currency relation of this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathCurrency() As IPrefetchPathElement
			Get
				' Relies on GetRelationsForField("Currency") returning exactly one relation.
				Return New PrefetchPathElement(New CurrencyCollection(), CType(GetRelationsForField("Currency")(0), IEntityRelation), CInt(EntityType.EmployeePaymentVoucherEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, Nothing, "Currency", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which targets the Employee relation of this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployee() As IPrefetchPathElement
			Get
				' Relies on GetRelationsForField("Employee") returning exactly one relation.
				Return New PrefetchPathElement(New EmployeeCollection(), CType(GetRelationsForField("Employee")(0), IEntityRelation), CInt(EntityType.EmployeePaymentVoucherEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, Nothing, "Employee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which targets the EmployeePurpose relation of this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeePurpose() As IPrefetchPathElement
			Get
				' Relies on GetRelationsForField("EmployeePurpose") returning exactly one
				' relation.
				Return New PrefetchPathElement(New EmployeePurposeCollection(), CType(GetRelationsForField("EmployeePurpose")(0), IEntityRelation), CInt(EntityType.EmployeePaymentVoucherEntity), CInt(EntityType.EmployeePurposeEntity), 0, Nothing, Nothing, Nothing, "EmployeePurpose", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which targets the PaymentType relation of this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentType() As IPrefetchPathElement
			Get
				' Relies on GetRelationsForField("PaymentType") returning exactly one relation.
				Return New PrefetchPathElement(New PaymentTypeCollection(), CType(GetRelationsForField("PaymentType")(0), IEntityRelation), CInt(EntityType.EmployeePaymentVoucherEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, Nothing, "PaymentType", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>The name of this entity type.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "EmployeePaymentVoucherEntity"
			End Get
		End Property

		''' <summary>Returns the custom properties hashtable for this entity type.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' The shared dictionary itself is returned, so a change through it is seen by
				' every instance.
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns the custom properties hashtable of the fields for this entity type.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of the type of this entity instance.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' The shared dictionary itself is returned, so a change through it is seen by
				' every instance.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The CntId property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' Read-only, because no setter writes field 0.
				Return CInt(GetValue(0, True))
			End Get
		End Property

		''' <summary>The StrEmployeePaymentVoucherId property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property StrEmployeePaymentVoucherId() As String
			Get
				Return CStr(GetValue(1, True))
			End Get
			Set(ByVal value As String)
				SetValue(1, value, True)
			End Set
		End Property

		''' <summary>The IntPaymentTypeId property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property IntPaymentTypeId() As Integer
			Get
				Return CInt(GetValue(2, True))
			End Get
			Set(ByVal value As Integer)
				SetValue(2, value, True)
			End Set
		End Property

		''' <summary>The DtmDate property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property DtmDate() As System.DateTime
			Get
				Return CDate(GetValue(3, True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(3, value, True)
			End Set
		End Property

		''' <summary>The StrEmployeeId property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property StrEmployeeId() As String
			Get
				Return CStr(GetValue(4, True))
			End Get
			Set(ByVal value As String)
				SetValue(4, value, True)
			End Set
		End Property

		''' <summary>The StrEmployeePurposeId property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property StrEmployeePurposeId() As String
			Get
				Return CStr(GetValue(5, True))
			End Get
			Set(ByVal value As String)
				SetValue(5, value, True)
			End Set
		End Property

		''' <summary>The StrCurrencyId property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property StrCurrencyId() As String
			Get
				Return CStr(GetValue(6, True))
			End Get
			Set(ByVal value As String)
				SetValue(6, value, True)
			End Set
		End Property

		''' <summary>The DecExchangeRate property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property DecExchangeRate() As Double
			Get
				Return CDbl(GetValue(7, True))
			End Get
			Set(ByVal value As Double)
				SetValue(7, value, True)
			End Set
		End Property

		''' <summary>The DecAmountRate property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property DecAmountRate() As Double
			Get
				Return CDbl(GetValue(8, True))
			End Get
			Set(ByVal value As Double)
				SetValue(8, value, True)
			End Set
		End Property

		''' <summary>The DecAmount property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property DecAmount() As Double
			Get
				Return CDbl(GetValue(9, True))
			End Get
			Set(ByVal value As Double)
				SetValue(9, value, True)
			End Set
		End Property

		''' <summary>The StrChequeId property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property StrChequeId() As String
			Get
				Return CStr(GetValue(10, True))
			End Get
			Set(ByVal value As String)
				SetValue(10, value, True)
			End Set
		End Property

		''' <summary>The StrChequeNo property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property StrChequeNo() As String
			Get
				Return CStr(GetValue(11, True))
			End Get
			Set(ByVal value As String)
				SetValue(11, value, True)
			End Set
		End Property

		''' <summary>The DtmChequeDate property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property DtmChequeDate() As Nullable(Of System.DateTime)
			Get
				' Unlike the non-nullable fields, the value is read with False, and a Nothing
				' result comes back as an empty Nullable rather than a converted default.
				Dim valueToReturn As Object = GetValue(12, False)
				If valueToReturn Is Nothing Then
					Return Nothing
				End If
				Return CType(valueToReturn, Nullable(Of System.DateTime))
			End Get
			Set(ByVal value As Nullable(Of System.DateTime))
				SetValue(12, value, True)
			End Set
		End Property

		''' <summary>The StrBankAccountId property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property StrBankAccountId() As String
			Get
				Return CStr(GetValue(13, True))
			End Get
			Set(ByVal value As String)
				SetValue(13, value, True)
			End Set
		End Property

		''' <summary>The StrCashAccountId property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property StrCashAccountId() As String
			Get
				Return CStr(GetValue(14, True))
			End Get
			Set(ByVal value As String)
				SetValue(14, value, True)
			End Set
		End Property

		''' <summary>The StrRemarks property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property StrRemarks() As String
			Get
				Return CStr(GetValue(15, True))
			End Get
			Set(ByVal value As String)
				SetValue(15, value, True)
			End Set
		End Property

		''' <summary>The BlnPosted property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property BlnPosted() As Boolean
			Get
				Return CBool(GetValue(16, True))
			End Get
			Set(ByVal value As Boolean)
				SetValue(16, value, True)
			End Set
		End Property

		''' <summary>The DtmPostedDate property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property DtmPostedDate() As Nullable(Of System.DateTime)
			Get
				' Same null handling as DtmChequeDate. A Nothing value gives an empty Nullable.
				Dim valueToReturn As Object = GetValue(17, False)
				If valueToReturn Is Nothing Then
					Return Nothing
				End If
				Return CType(valueToReturn, Nullable(Of System.DateTime))
			End Get
			Set(ByVal value As Nullable(Of System.DateTime))
				SetValue(17, value, True)
			End Set
		End Property

		''' <summary>The StrGeneralLedgerId property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property StrGeneralLedgerId() As String
			Get
				Return CStr(GetValue(18, True))
			End Get
			Set(ByVal value As String)
				SetValue(18, value, True)
			End Set
		End Property

		''' <summary>The BlnReconciled property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property BlnReconciled() As Boolean
			Get
				Return CBool(GetValue(19, True))
			End Get
			Set(ByVal value As Boolean)
				SetValue(19, value, True)
			End Set
		End Property

		''' <summary>The DecAmountReconciled property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property DecAmountReconciled() As Double
			Get
				Return CDbl(GetValue(20, True))
			End Get
			Set(ByVal value As Double)
				SetValue(20, value, True)
			End Set
		End Property

		''' <summary>The BlnAllocated property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property BlnAllocated() As Boolean
			Get
				Return CBool(GetValue(21, True))
			End Get
			Set(ByVal value As Boolean)
				SetValue(21, value, True)
			End Set
		End Property

		''' <summary>The DecAmountAllocated property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property DecAmountAllocated() As Double
			Get
				Return CDbl(GetValue(22, True))
			End Get
			Set(ByVal value As Double)
				SetValue(22, value, True)
			End Set
		End Property

		''' <summary>The BlnVoid property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property BlnVoid() As Boolean
			Get
				Return CBool(GetValue(23, True))
			End Get
			Set(ByVal value As Boolean)
				SetValue(23, value, True)
			End Set
		End Property

		''' <summary>The SintRecVer property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property SintRecVer() As Short
			Get
				' The getter converts with CShort, so the stored value must fit in Short.
				Return CShort(GetValue(24, True))
			End Get
			Set(ByVal value As Short)
				SetValue(24, value, True)
			End Set
		End Property

		''' <summary>The DtmDateEntered property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CDate(GetValue(25, True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(25, value, True)
			End Set
		End Property

		''' <summary>The StrUserName property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CStr(GetValue(26, True))
			End Get
			Set(ByVal value As String)
				SetValue(26, value, True)
			End Set
		End Property

		''' <summary>The StrTerminalName property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CStr(GetValue(27, True))
			End Get
			Set(ByVal value As String)
				SetValue(27, value, True)
			End Set
		End Property

		''' <summary>The StrVer property of the Entity EmployeePaymentVoucher</summary>
		Public Overridable Property StrVer() As String
			Get
				Return CStr(GetValue(28, True))
			End Get
			Set(ByVal value As String)
				SetValue(28, value, True)
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'AccountChequeEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property AccountCheque() As AccountChequeEntity
			Get
				' Reading this property may query the database, because it goes through
				' GetSingleAccountCheque(False).
				Return GetSingleAccountCheque(False)
			End Get
			Set(ByVal value As AccountChequeEntity)
				' During deserialization the sync is set up directly, without calling back into
				' the related entity.
				If Me.IsDeserializing Then
					SetupSyncAccountCheque(value)
				Else
					' Setting Nothing while nothing is set does nothing. Otherwise the current
					' cheque is asked to detach this voucher.
					If value Is Nothing Then
						If Not _accountCheque Is Nothing Then
							_accountCheque.UnsetRelatedEntity(Me, "EmployeePaymentVoucher")
						End If
					Else
						' Attaching goes through the related entity, which calls back
						' SetRelatedEntity on this voucher. Assigning the instance already held
						' does nothing.
						If Not _accountCheque Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "EmployeePaymentVoucher")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for AccountCheque.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCheque() As Boolean
			Get
				Return _alwaysFetchAccountCheque
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAccountCheque = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property AccountCheque already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCheque() As Boolean
			Get
				Return _alreadyFetchedAccountCheque
			End Get
			Set(ByVal value As Boolean)
				' Clearing the flag from True to False also drops the cached entity, so the next
				' read reloads it. Setting True loads nothing.
				If _alreadyFetchedAccountCheque AndAlso Not value Then
					_accountCheque = Nothing
				End If
				_alreadyFetchedAccountCheque = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property AccountCheque is not found in the database.</summary>
		<Browsable(False)> _
		Public Property AccountChequeReturnsNewIfNotFound() As Boolean
			Get
				Return _accountChequeReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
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
				' Same rules as the AccountCheque setter: direct sync while deserializing,
				' otherwise attach or detach through the related entity.
				If Me.IsDeserializing Then
					SetupSyncBankAccount(value)
				Else
					If value Is Nothing Then
						If Not _bankAccount Is Nothing Then
							_bankAccount.UnsetRelatedEntity(Me, "EmployeePaymentVoucher")
						End If
					Else
						If Not _bankAccount Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "EmployeePaymentVoucher")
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
				' Clearing the flag from True to False also drops the cached BankAccount.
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
				' Same rules as the AccountCheque setter.
				If Me.IsDeserializing Then
					SetupSyncCashAccount(value)
				Else
					If value Is Nothing Then
						If Not _cashAccount Is Nothing Then
							_cashAccount.UnsetRelatedEntity(Me, "EmployeePaymentVoucher")
						End If
					Else
						If Not _cashAccount Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "EmployeePaymentVoucher")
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
				' Clearing the flag from True to False also drops the cached CashAccount.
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
				' Same rules as the AccountCheque setter.
				If Me.IsDeserializing Then
					SetupSyncCurrency(value)
				Else
					If value Is Nothing Then
						If Not _currency Is Nothing Then
							_currency.UnsetRelatedEntity(Me, "EmployeePaymentVoucher")
						End If
					Else
						If Not _currency Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "EmployeePaymentVoucher")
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
				' Clearing the flag from True to False also drops the cached Currency.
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
				' Same rules as the AccountCheque setter.
				If Me.IsDeserializing Then
					SetupSyncEmployee(value)
				Else
					If value Is Nothing Then
						If Not _employee Is Nothing Then
							_employee.UnsetRelatedEntity(Me, "EmployeePaymentVoucher")
						End If
					Else
						If Not _employee Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "EmployeePaymentVoucher")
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
				' Clearing the flag from True to False also drops the cached Employee.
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

		''' <summary>Gets / sets related entity of type 'EmployeePurposeEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property EmployeePurpose() As EmployeePurposeEntity
			Get
				Return GetSingleEmployeePurpose(False)
			End Get
			Set(ByVal value As EmployeePurposeEntity)
				' Same rules as the AccountCheque setter.
				If Me.IsDeserializing Then
					SetupSyncEmployeePurpose(value)
				Else
					If value Is Nothing Then
						If Not _employeePurpose Is Nothing Then
							_employeePurpose.UnsetRelatedEntity(Me, "EmployeePaymentVoucher")
						End If
					Else
						If Not _employeePurpose Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "EmployeePaymentVoucher")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for EmployeePurpose.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeePurpose() As Boolean
			Get
				Return _alwaysFetchEmployeePurpose
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeePurpose = value
			End Set
		End Property

		''' <summary>Gets / Sets the lazy loading flag if the property EmployeePurpose already has been fetched.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeePurpose() As Boolean
			Get
				Return _alreadyFetchedEmployeePurpose
			End Get
			Set(ByVal value As Boolean)
				' Clearing the flag from True to False also drops the cached EmployeePurpose.
				If _alreadyFetchedEmployeePurpose AndAlso Not value Then
					_employeePurpose = Nothing
				End If
				_alreadyFetchedEmployeePurpose = value
			End Set
		End Property

		''' <summary>Gets / sets the flag for what to do if the related entity available through the property EmployeePurpose is not found in the database.</summary>
		<Browsable(False)> _
		Public Property EmployeePurposeReturnsNewIfNotFound() As Boolean
			Get
				Return _employeePurposeReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_employeePurposeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'PaymentTypeEntity'. This property is not visible in databound grids.</summary>
		<Browsable(False)> _
		Public Overridable Property PaymentType() As PaymentTypeEntity
			Get
				Return GetSinglePaymentType(False)
			End Get
			Set(ByVal value As PaymentTypeEntity)
				' Same rules as the AccountCheque setter.
				If Me.IsDeserializing Then
					SetupSyncPaymentType(value)
				Else
					If value Is Nothing Then
						If Not _paymentType Is Nothing Then
							_paymentType.UnsetRelatedEntity(Me, "EmployeePaymentVoucher")
						End If
					Else
						If Not _paymentType Is value Then
							CType(value, IEntity).SetRelatedEntity(Me, "EmployeePaymentVoucher")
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
				' Clearing the flag from True to False also drops the cached PaymentType.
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
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets whether this entity is a subtype.</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property
#End Region

#Region "Custom Entity Properties"
		''' <summary>The Entity Type of this entity instance as a number.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' Matches the first entity type in every PrefetchPath property of this class.
				Return CInt(EntityType.EmployeePaymentVoucherEntity)
			End Get
		End Property
#End Region


		''' <summary>Creates a new IEntityFields object which will contain the entity's field information</summary>
		Protected Overridable Overloads Function CreateFields() As IEntityFields
			' The field order of this fields object must match the indexes 0 to 28 used by the
			' property accessors.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeePaymentVoucherEntity)
		End Function

#Region "Transaction Creator"
		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function
#End Region

		''' <summary>Creates a new typedefault value provider instance</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function


		''' <summary>Gets all related data objects, as they were fetched with their corresponding entities, assigned to the member variables prefixed with underscores. Key of returned hashtable is the name of the related 
		''' entity, e.g. 'Customers' for the related property 'Customers' in the parent object, value is the related entity object itself</summary>
		''' <returns>Hashtable</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)
			' Keys match MemberNames. A relation that is not set is added with a Nothing value, so
			' all seven keys are always present.
			toReturn.Add("AccountCheque", Me._accountCheque)
			toReturn.Add("BankAccount", Me._bankAccount)
			toReturn.Add("CashAccount", Me._cashAccount)
			toReturn.Add("Currency", Me._currency)
			toReturn.Add("Employee", Me._employee)
			toReturn.Add("EmployeePurpose", Me._employeePurpose)
			toReturn.Add("PaymentType", Me._paymentType)
			Return toReturn
		End Function


		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			_accountCheque = Nothing
			' Every ReturnsNewIfNotFound flag starts True, so a missing related row yields an
			' empty entity instead of Nothing.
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
			_employeePurpose = Nothing
			_employeePurposeReturnsNewIfNotFound = True
			_alwaysFetchEmployeePurpose = False
			_alreadyFetchedEmployeePurpose = False
			_paymentType = Nothing
			_paymentTypeReturnsNewIfNotFound = True
			_alwaysFetchPaymentType = False
			_alreadyFetchedPaymentType = False
			' Dependency injection runs after all members are reset and before
			' OnInitClassMembersComplete, so the completion hook sees injected values.
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub


		''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">The validator object for this EmployeePaymentVoucherEntity</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			Me.OnInitializing()

			' A fresh field set with IsNew True means a later save inserts this voucher.
			Me.Fields = Me.CreateFields()
			Me.IsNew = True

			Me.Validator = validatorToUse

			Me.InitClassMembers()

			Me.OnInitialized()
		End Sub


		''' <summary>Initializes the class for loading the entity's data from the database, using the passed in prefetchPathToUse object. The other String parameter(s) are the PK(s) of the entity to load. After
		''' initialization, the entity is usually populated with data from the persistent storage, using a Fetch() call or by setting it as an embedded entity in a prefetch path.</summary>
		''' <param name="validator">The validator object for this EmployeePaymentVoucherEntity</param>
		''' <param name="strEmployeePaymentVoucherId">PK value for EmployeePaymentVoucher which data should be fetched into this EmployeePaymentVoucher object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Protected Overridable Sub InitClassFetch(ByVal strEmployeePaymentVoucherId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			Me.OnInitializing()

			Me.Validator = validator
			Me.InitClassMembers()

			' Fields must exist before Fetch, which writes the key into field 1. The order here
			' differs from InitClassEmpty, where the fields are created before the members.
			Me.Fields = Me.CreateFields()

			Dim wasSuccesful As Boolean = Me.Fetch(strEmployeePaymentVoucherId, prefetchPathToUse, Nothing, Nothing)
			' When the key is not found, the entity is treated as new, so saving it inserts
			' instead of updating.
			Me.IsNew = (wasSuccesful = False)

			Me.OnInitialized()
		End Sub

#Region "Custom Methods"
		''' <summary>Fetches the entity, specified by the passed in primary key value from the persistent storage.</summary>
		''' <param name="strEmployeePaymentVoucherId">PK value for EmployeePaymentVoucher which data should be fetched into this EmployeePaymentVoucher object</param>
		Public Function FetchUsingPK(ByVal strEmployeePaymentVoucherId As System.String) As Boolean
			Return FetchUsingPK(strEmployeePaymentVoucherId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the entity, specified by the passed in primary key value from the persistent storage.</summary>
		''' <param name="strEmployeePaymentVoucherId">PK value for EmployeePaymentVoucher which data should be fetched into this EmployeePaymentVoucher object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Function FetchUsingPK(ByVal strEmployeePaymentVoucherId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strEmployeePaymentVoucherId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the entity, specified by the passed in primary key value from the persistent storage.</summary>
		''' <param name="strEmployeePaymentVoucherId">PK value for EmployeePaymentVoucher which data should be fetched into this EmployeePaymentVoucher object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <param name="contextToUse">The context to use for fetching, and transactional behavior.</param>
		Public Function FetchUsingPK(ByVal strEmployeePaymentVoucherId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strEmployeePaymentVoucherId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the entity, specified by the passed in primary key value from the persistent storage, using the ExcludeIncludeFieldsList instance to alter the Field list to fetch.</summary>
		''' <param name="strEmployeePaymentVoucherId">PK value for EmployeePaymentVoucher which data should be fetched into this EmployeePaymentVoucher object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <param name="contextToUse">The context to use for fetching, and transactional behavior.</param>
		''' <param name="excludedIncludedFields">The exclude include field list to alter the field list to fetch.</param>
		Public Function FetchUsingPK(ByVal strEmployeePaymentVoucherId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strEmployeePaymentVoucherId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches this entity from the persistent storage</summary>
		Public Overrides Function Refetch() As Boolean
			' Uses the key currently in memory. If StrEmployeePaymentVoucherId was changed, this
			' fetches the row for the changed key.
			Return Me.Fetch(Me.StrEmployeePaymentVoucherId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Tests original value content, of the field denoted by the passed in enum value, for null. If the field doesn't support null, it will always return false
		''' </summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As EmployeePaymentVoucherFieldIndex) As Boolean
			' Reads the field's stored null state, not the in-memory current value.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>
		''' Tests current value in field, of the field denoted by the passed in enum value, for null. If the field doesn't support null, it will always return false
		''' </summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As EmployeePaymentVoucherFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>
		''' Gets a list of all the relations this Entity has. Specializations of EntityBase should override this method and return their RelationClasses based list
		''' </summary>
		''' <returns>instance of ListOfRelations</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is built on every call.
			Return (New LORLETO.MelvoLor.DAL.RelationClasses.EmployeePaymentVoucherRelations()).GetAllRelations()
		End Function

		''' <summary>Gets a single related entity from the database if not yet fetched and stores it in the member variable associated with the related entity.</summary>
		Public Overridable Function GetSingleAccountCheque() As AccountChequeEntity
			Return Me.GetSingleAccountCheque(False)
		End Function
		''' <summary>Gets a single related entity from the database if not yet fetched and stores it in the member variable associated with the related entity.</summary>
		''' <param name="forceFetch">When true it will discard any changes currently in the entity and refetches from the persistent storage.</param>
		Public Overridable Function GetSingleAccountCheque(ByVal forceFetch As Boolean) As AccountChequeEntity
			' Loads only when the entity is not yet fetched, or when forceFetch or
			' AlwaysFetchAccountCheque is set. It never loads while serializing, deserializing or
			' in design mode, and then returns the current member as it stands, which may be
			' Nothing. With AlwaysFetchAccountCheque set, every read of AccountCheque goes to the
			' database.
			If ((Not _alreadyFetchedAccountCheque) Or forceFetch Or _alwaysFetchAccountCheque) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The result of this check decides two things: whether the database is queried at
				' all, and whether an in-memory AccountCheque may be replaced when nothing is
				' found.
				Dim shouldLazyLoad As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.AccountChequeEntityUsingStrChequeId)
				Dim newEntity As AccountChequeEntity = New AccountChequeEntity()

				' The empty entity joins the transaction before the fetch, so the fetch runs
				' inside it. It is removed again below if nothing was loaded.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If

				Dim fetchResult As Boolean = False
				If shouldLazyLoad Then
					' The key is StrChequeId. If that key is null or has no matching row,
					' fetchResult stays False.
					fetchResult = newEntity.FetchUsingPK(Me.StrChequeId)
				End If
				If fetchResult Then
					' With an active context, the context may return an instance it already tracks
					' for this key, so one row maps to one object.
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), AccountChequeEntity)
					End If
					Me.AccountCheque = newEntity
				Else
					If _accountChequeReturnsNewIfNotFound Then
						' After a failed load, the empty entity replaces the current one. When no
						' load was attempted, the empty entity is used only if nothing is set, so
						' an AccountCheque assigned in memory survives.
						If shouldLazyLoad OrElse ((Not shouldLazyLoad) AndAlso (Me._accountCheque Is Nothing)) Then
							Me.AccountCheque = newEntity
						End If
					Else
						' With ReturnsNewIfNotFound off, a miss detaches any current AccountCheque
						' through the property setter.
						Me.AccountCheque = Nothing
					End If
				End If
				' A miss leaves the flag False, so the next read tries the database again instead
				' of caching the miss.
				_alreadyFetchedAccountCheque = fetchResult

				' A new entity that was never loaded must not stay in the transaction, or the
				' transaction would keep tracking an empty object.
				If Me.ParticipatesInTransaction AndAlso (Not fetchResult) Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _accountCheque
		End Function

		''' <summary>Gets a single related entity from the database if not yet fetched and stores it in the member variable associated with the related entity.</summary>
		Public Overridable Function GetSingleBankAccount() As BankAccountEntity
			Return Me.GetSingleBankAccount(False)
		End Function
		''' <summary>Gets a single related entity from the database if not yet fetched and stores it in the member variable associated with the related entity.</summary>
		''' <param name="forceFetch">When true it will discard any changes currently in the entity and refetches from the persistent storage.</param>
		Public Overridable Function GetSingleBankAccount(ByVal forceFetch As Boolean) As BankAccountEntity
			' Same load rules as GetSingleAccountCheque, keyed on StrBankAccountId.
			If ((Not _alreadyFetchedBankAccount) Or forceFetch Or _alwaysFetchBankAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldLazyLoad As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.BankAccountEntityUsingStrBankAccountId)
				Dim newEntity As BankAccountEntity = New BankAccountEntity()

				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If

				Dim fetchResult As Boolean = False
				If shouldLazyLoad Then
					fetchResult = newEntity.FetchUsingPK(Me.StrBankAccountId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), BankAccountEntity)
					End If
					Me.BankAccount = newEntity
				Else
					If _bankAccountReturnsNewIfNotFound Then
						' A failed load replaces the current BankAccount. With no load attempted,
						' an existing in-memory BankAccount is kept.
						If shouldLazyLoad OrElse ((Not shouldLazyLoad) AndAlso (Me._bankAccount Is Nothing)) Then
							Me.BankAccount = newEntity
						End If
					Else
						Me.BankAccount = Nothing
					End If
				End If
				' A miss is not cached, so the next read retries.
				_alreadyFetchedBankAccount = fetchResult

				If Me.ParticipatesInTransaction AndAlso (Not fetchResult) Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _bankAccount
		End Function

		''' <summary>Gets a single related entity from the database if not yet fetched and stores it in the member variable associated with the related entity.</summary>
		Public Overridable Function GetSingleCashAccount() As CashAccountEntity
			Return Me.GetSingleCashAccount(False)
		End Function
		''' <summary>Gets a single related entity from the database if not yet fetched and stores it in the member variable associated with the related entity.</summary>
		''' <param name="forceFetch">When true it will discard any changes currently in the entity and refetches from the persistent storage.</param>
		Public Overridable Function GetSingleCashAccount(ByVal forceFetch As Boolean) As CashAccountEntity
			' Same load rules as GetSingleAccountCheque, keyed on StrCashAccountId.
			If ((Not _alreadyFetchedCashAccount) Or forceFetch Or _alwaysFetchCashAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldLazyLoad As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CashAccountEntityUsingStrCashAccountId)
				Dim newEntity As CashAccountEntity = New CashAccountEntity()

				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If

				Dim fetchResult As Boolean = False
				If shouldLazyLoad Then
					fetchResult = newEntity.FetchUsingPK(Me.StrCashAccountId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), CashAccountEntity)
					End If
					Me.CashAccount = newEntity
				Else
					If _cashAccountReturnsNewIfNotFound Then
						' A failed load replaces the current CashAccount. With no load attempted,
						' an existing one is kept.
						If shouldLazyLoad OrElse ((Not shouldLazyLoad) AndAlso (Me._cashAccount Is Nothing)) Then
							Me.CashAccount = newEntity
						End If
					Else
						Me.CashAccount = Nothing
					End If
				End If
				' A miss is not cached, so the next read retries.
				_alreadyFetchedCashAccount = fetchResult

				If Me.ParticipatesInTransaction AndAlso (Not fetchResult) Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _cashAccount
		End Function

		''' <summary>Gets a single related entity from the database if not yet fetched and stores it in the member variable associated with the related entity.</summary>
		Public Overridable Function GetSingleCurrency() As CurrencyEntity
			Return Me.GetSingleCurrency(False)
		End Function
		''' <summary>Gets a single related entity from the database if not yet fetched and stores it in the member variable associated with the related entity.</summary>
		''' <param name="forceFetch">When true it will discard any changes currently in the entity and refetches from the persistent storage.</param>
		Public Overridable Function GetSingleCurrency(ByVal forceFetch As Boolean) As CurrencyEntity
			' Same load rules as GetSingleAccountCheque, keyed on StrCurrencyId.
			If ((Not _alreadyFetchedCurrency) Or forceFetch Or _alwaysFetchCurrency) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldLazyLoad As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId)
				Dim newEntity As CurrencyEntity = New CurrencyEntity()

				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If

				Dim fetchResult As Boolean = False
				If shouldLazyLoad Then
					fetchResult = newEntity.FetchUsingPK(Me.StrCurrencyId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), CurrencyEntity)
					End If
					Me.Currency = newEntity
				Else
					If _currencyReturnsNewIfNotFound Then
						' A failed load replaces the current Currency. With no load attempted, an
						' existing one is kept.
						If shouldLazyLoad OrElse ((Not shouldLazyLoad) AndAlso (Me._currency Is Nothing)) Then
							Me.Currency = newEntity
						End If
					Else
						Me.Currency = Nothing
					End If
				End If
				' A miss is not cached, so the next read retries.
				_alreadyFetchedCurrency = fetchResult

				If Me.ParticipatesInTransaction AndAlso (Not fetchResult) Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _currency
		End Function

		''' <summary>Gets a single related entity from the database if not yet fetched and stores it in the member variable associated with the related entity.</summary>
		Public Overridable Function GetSingleEmployee() As EmployeeEntity
			Return Me.GetSingleEmployee(False)
		End Function
		''' <summary>Gets a single related entity from the database if not yet fetched and stores it in the member variable associated with the related entity.</summary>
		''' <param name="forceFetch">When true it will discard any changes currently in the entity and refetches from the persistent storage.</param>
		Public Overridable Function GetSingleEmployee(ByVal forceFetch As Boolean) As EmployeeEntity
			' Same load rules as GetSingleAccountCheque, keyed on StrEmployeeId.
			If ((Not _alreadyFetchedEmployee) Or forceFetch Or _alwaysFetchEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldLazyLoad As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.EmployeeEntityUsingStrEmployeeId)
				Dim newEntity As EmployeeEntity = New EmployeeEntity()

				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If

				Dim fetchResult As Boolean = False
				If shouldLazyLoad Then
					fetchResult = newEntity.FetchUsingPK(Me.StrEmployeeId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), EmployeeEntity)
					End If
					Me.Employee = newEntity
				Else
					If _employeeReturnsNewIfNotFound Then
						' A failed load replaces the current Employee. With no load attempted, an
						' existing one is kept.
						If shouldLazyLoad OrElse ((Not shouldLazyLoad) AndAlso (Me._employee Is Nothing)) Then
							Me.Employee = newEntity
						End If
					Else
						Me.Employee = Nothing
					End If
				End If
				' A miss is not cached, so the next read retries.
				_alreadyFetchedEmployee = fetchResult

				If Me.ParticipatesInTransaction AndAlso (Not fetchResult) Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _employee
		End Function

		''' <summary>Gets a single related entity from the database if not yet fetched and stores it in the member variable associated with the related entity.</summary>
		Public Overridable Function GetSingleEmployeePurpose() As EmployeePurposeEntity
			Return Me.GetSingleEmployeePurpose(False)
		End Function
		''' <summary>Gets a single related entity from the database if not yet fetched and stores it in the member variable associated with the related entity.</summary>
		''' <param name="forceFetch">When true it will discard any changes currently in the entity and refetches from the persistent storage.</param>
		Public Overridable Function GetSingleEmployeePurpose(ByVal forceFetch As Boolean) As EmployeePurposeEntity
			' Same load rules as GetSingleAccountCheque, keyed on StrEmployeePurposeId.
			If ((Not _alreadyFetchedEmployeePurpose) Or forceFetch Or _alwaysFetchEmployeePurpose) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldLazyLoad As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.EmployeePurposeEntityUsingStrEmployeePurposeId)
				Dim newEntity As EmployeePurposeEntity = New EmployeePurposeEntity()

				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If

				Dim fetchResult As Boolean = False
				If shouldLazyLoad Then
					fetchResult = newEntity.FetchUsingPK(Me.StrEmployeePurposeId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), EmployeePurposeEntity)
					End If
					Me.EmployeePurpose = newEntity
				Else
					If _employeePurposeReturnsNewIfNotFound Then
						' A failed load replaces the current EmployeePurpose. With no load
						' attempted, an existing one is kept.
						If shouldLazyLoad OrElse ((Not shouldLazyLoad) AndAlso (Me._employeePurpose Is Nothing)) Then
							Me.EmployeePurpose = newEntity
						End If
					Else
						Me.EmployeePurpose = Nothing
					End If
				End If
				' A miss is not cached, so the next read retries.
				_alreadyFetchedEmployeePurpose = fetchResult

				If Me.ParticipatesInTransaction AndAlso (Not fetchResult) Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _employeePurpose
		End Function

		''' <summary>Gets a single related entity from the database if not yet fetched and stores it in the member variable associated with the related entity.</summary>
		Public Overridable Function GetSinglePaymentType() As PaymentTypeEntity
			Return Me.GetSinglePaymentType(False)
		End Function
		''' <summary>Gets a single related entity from the database if not yet fetched and stores it in the member variable associated with the related entity.</summary>
		''' <param name="forceFetch">When true it will discard any changes currently in the entity and refetches from the persistent storage.</param>
		Public Overridable Function GetSinglePaymentType(ByVal forceFetch As Boolean) As PaymentTypeEntity
			' Same load rules as GetSingleAccountCheque. This is the only relation keyed on an
			' Integer field, IntPaymentTypeId.
			If ((Not _alreadyFetchedPaymentType) Or forceFetch Or _alwaysFetchPaymentType) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldLazyLoad As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.PaymentTypeEntityUsingIntPaymentTypeId)
				Dim newEntity As PaymentTypeEntity = New PaymentTypeEntity()

				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If

				Dim fetchResult As Boolean = False
				If shouldLazyLoad Then
					fetchResult = newEntity.FetchUsingPK(Me.IntPaymentTypeId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), PaymentTypeEntity)
					End If
					Me.PaymentType = newEntity
				Else
					If _paymentTypeReturnsNewIfNotFound Then
						' A failed load replaces the current PaymentType. With no load attempted,
						' an existing one is kept.
						If shouldLazyLoad OrElse ((Not shouldLazyLoad) AndAlso (Me._paymentType Is Nothing)) Then
							Me.PaymentType = newEntity
						End If
					Else
						Me.PaymentType = Nothing
					End If
				End If
				' A miss is not cached, so the next read retries.
				_alreadyFetchedPaymentType = fetchResult

				If Me.ParticipatesInTransaction AndAlso (Not fetchResult) Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _paymentType
		End Function

		''' <summary> Adds the internal references to the context</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Only related entities already held get the context. Nothing is loaded here.
			If Not _accountCheque Is Nothing Then
				_accountCheque.ActiveContext = Me.ActiveContext
			End If
			If Not _bankAccount Is Nothing Then
				_bankAccount.ActiveContext = Me.ActiveContext
			End If
			If Not _cashAccount Is Nothing Then
				_cashAccount.ActiveContext = Me.ActiveContext
			End If
			If Not _currency Is Nothing Then
				_currency.ActiveContext = Me.ActiveContext
			End If
			If Not _employee Is Nothing Then
				_employee.ActiveContext = Me.ActiveContext
			End If
			If Not _employeePurpose Is Nothing Then
				_employeePurpose.ActiveContext = Me.ActiveContext
			End If
			If Not _paymentType Is Nothing Then
				_paymentType.ActiveContext = Me.ActiveContext
			End If
		End Sub

		''' <summary>Performs the insert action of a new Entity to the persistent storage.</summary>
		Protected Overrides Function InsertEntity() As Boolean
			' The cast requires CreateDAOInstance to return an EmployeePaymentVoucherDAO. An
			' override that returns another type throws InvalidCastException here.
			Dim dao As EmployeePaymentVoucherDAO = CType(Me.CreateDAOInstance(), EmployeePaymentVoucherDAO)
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Saves an update to persistent storage for this entity</summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As EmployeePaymentVoucherDAO = CType(Me.CreateDAOInstance(), EmployeePaymentVoucherDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Saves an update to persistent storage for this entity usign the specified updateRestriction</summary>
		''' <param name="updateRestriction">Predicate Expression to be used as the update restriction.</param>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			' The restriction is passed to the DAO, which uses it in the update condition.
			Dim dao As EmployeePaymentVoucherDAO = CType(Me.CreateDAOInstance(), EmployeePaymentVoucherDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function
#End Region

#Region "Class Member Names"
		''' <summary>Names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the names in the Select Case blocks and the keys in
			''' GetRelatedData.
			''' </summary>
			Public Shared ReadOnly AccountCheque As String = "AccountCheque"
			Public Shared ReadOnly BankAccount As String = "BankAccount"
			Public Shared ReadOnly CashAccount As String = "CashAccount"
			Public Shared ReadOnly Currency As String = "Currency"
			Public Shared ReadOnly Employee As String = "Employee"
			Public Shared ReadOnly EmployeePurpose As String = "EmployeePurpose"
			Public Shared ReadOnly PaymentType As String = "PaymentType"

			''' <summary>
			''' The private constructor prevents creating instances, since only the shared names are
			''' meant to be used.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
#End Region

	End Class
End Namespace
