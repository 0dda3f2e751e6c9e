' Builds AccountCheque entity objects on top of the ORM support library and rebuilds them from
' serialized form. Before any instance exists, the shared constructor calls
' SetupCustomPropertyHashtables once for the type. The public constructors then either start an
' empty entity through InitClassEmpty or pass a string primary key to InitClassFetch, optionally
' with a validator or a prefetch path. The serialization constructor reads back, by string key,
' each related collection together with its always-fetch and already-fetched flags. It then
' restores the single related bank account, re-attaches that account's AfterSave handler and
' finishes with the base fixup. When the bank-account foreign-key field changes, the desync
' override detaches the bank account and clears its already-fetched flag, and it leaves every
' other field index to the base class.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class AccountChequeEntityBase
		Inherits CommonEntityBase


		''' <summary>
		''' A shared constructor runs once, before the first instance is created or a shared member
		''' is used. SetupCustomPropertyHashtables is therefore called a single time for the whole
		''' type, not once per entity.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub
		

		#Region "Class Property Declarations"
		''' <summary>
		''' WithEvents lets Handles clauses bind to this collection's events. Assigning a new
		''' instance to the field, as the serialization constructor does, moves those bindings onto
		''' the new object.
		''' </summary>
		Private WithEvents _vendorCollectionViaVendorPaymentVoucher As VendorCollection
		''' <summary>
		''' The related bank account, also declared WithEvents. It may be Nothing, which the
		''' serialization constructor checks before it wires AfterSave with AddHandler.
		''' </summary>
		Private WithEvents _bankAccount As BankAccountEntity
		
		#End Region

		#Region "Constructors"
		''' <summary>Initializes a new instance of this class using the passed in values.</summary>
		Public Sub New()
			' The base constructor runs first, then InitClassEmpty receives Nothing. This is the
			' only public constructor here that takes no key.
			MyBase.New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary>Initializes a new instance of this class using the passed in values.</summary>
		''' <param name="strChequeId">PK value for AccountCheque which data should be fetched into this AccountCheque object</param>
		Public Sub New(ByVal strChequeId As String)
			' Passes the key to InitClassFetch with Nothing for both the validator and the
			' prefetch path. The two overloads below differ from this one only in which of those
			' two slots they fill.
			MyBase.New()
			Me.InitClassFetch(strChequeId, Nothing, Nothing)
		End Sub
		''' <summary>Initializes a new instance of this class using the passed in values.</summary>
		''' <param name="strChequeId">PK value for AccountCheque which data should be fetched into this AccountCheque object</param>
		''' <param name="prefetchPathToUse">The (generated) prefetch path elements to use for this fetch</param>
		Public Sub New(ByVal strChequeId As String, ByVal prefetchPathToUse As IPrefetchPath)
			' Puts the prefetch path in the third slot and leaves the validator slot Nothing. No
			' public constructor here fills both slots at once.
			MyBase.New()
			Me.InitClassFetch(strChequeId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>Initializes a new instance of this class using the passed in values. Allows a validator to be specified which is used to validate the new entity object</summary>
		''' <param name="strChequeId">PK value for AccountCheque which data should be fetched into this AccountCheque object</param>
		''' <param name="validator">The validator object for this AccountChequeEntity</param>
		Public Sub New(ByVal strChequeId As String, ByVal validator As IValidator)
			' Puts the validator in the second slot and leaves the prefetch path Nothing. This
			' overload and the previous one both take a String plus an interface, so New(key,
			' Nothing) is ambiguous and will not compile without a cast that picks one.
			MyBase.New()
			Me.InitClassFetch(strChequeId, validator, Nothing)
		End Sub
		''' <summary>Protected constructor, for (de-)serialization</summary>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			' VB requires the base constructor call to come first, and info and context go to the
			' base before this class reads its own values. Every key read below must exist in
			' info, because SerializationInfo.GetValue and GetBoolean throw SerializationException
			' for a missing name.
			MyBase.New(info, context)
			
			' Each relation is restored as a triple: the collection, its always-fetch flag and its
			' already-fetched flag. DirectCast lets a stored Nothing through, but an object of
			' another type throws InvalidCastException. Reading both flags with the collection
			' carries the same combination of collection and flags across serialization.
			_customerPaymentVoucher = DirectCast(info.GetValue("_customerPaymentVoucher", GetType(CustomerPaymentVoucherCollection)), CustomerPaymentVoucherCollection)
			_alwaysFetchCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCustomerPaymentVoucher")
			_alreadyFetchedCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCustomerPaymentVoucher")

			' Same triple pattern as above, for the EmployeePaymentVoucherCollection relation.
			_employeePaymentVoucher = DirectCast(info.GetValue("_employeePaymentVoucher", GetType(EmployeePaymentVoucherCollection)), EmployeePaymentVoucherCollection)
			_alwaysFetchEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchEmployeePaymentVoucher")
			_alreadyFetchedEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedEmployeePaymentVoucher")

			_employeeSalaryDetail = DirectCast(info.GetValue("_employeeSalaryDetail", GetType(EmployeeSalaryDetailCollection)), EmployeeSalaryDetailCollection)
			_alwaysFetchEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchEmployeeSalaryDetail")
			_alreadyFetchedEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedEmployeeSalaryDetail")

			' Same triple pattern as above, for the MiscellaneousPaymentCollection relation.
			_miscellaneousPayment = DirectCast(info.GetValue("_miscellaneousPayment", GetType(MiscellaneousPaymentCollection)), MiscellaneousPaymentCollection)
			_alwaysFetchMiscellaneousPayment = info.GetBoolean("_alwaysFetchMiscellaneousPayment")
			_alreadyFetchedMiscellaneousPayment = info.GetBoolean("_alreadyFetchedMiscellaneousPayment")

			_vendorPaymentVoucher = DirectCast(info.GetValue("_vendorPaymentVoucher", GetType(VendorPaymentVoucherCollection)), VendorPaymentVoucherCollection)
			_alwaysFetchVendorPaymentVoucher = info.GetBoolean("_alwaysFetchVendorPaymentVoucher")
			_alreadyFetchedVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedVendorPaymentVoucher")

			' The last collection whose name has no Via suffix; six such relations are read from
			' the first triple down to this one.
			_withdrawal = DirectCast(info.GetValue("_withdrawal", GetType(WithdrawalCollection)), WithdrawalCollection)
			_alwaysFetchWithdrawal = info.GetBoolean("_alwaysFetchWithdrawal")
			_alreadyFetchedWithdrawal = info.GetBoolean("_alreadyFetchedWithdrawal")
			' From here on, each collection name ends in Via plus the name of one of the six
			' relations read above. For example, BankCollectionViaVendorPaymentVoucher uses the
			' VendorPaymentVoucher suffix. Each is still read as the same triple of collection,
			' always-fetch flag and already-fetched flag.
			_bankCollectionViaVendorPaymentVoucher = DirectCast(info.GetValue("_bankCollectionViaVendorPaymentVoucher", GetType(BankCollection)), BankCollection)
			_alwaysFetchBankCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchBankCollectionViaVendorPaymentVoucher")
			_alreadyFetchedBankCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedBankCollectionViaVendorPaymentVoucher")

			' Six BankAccountCollection fields follow, one per suffix. All six share one type, so
			' a key paired with the wrong field would not fail the cast and would silently load
			' the wrong data.
			_bankAccountCollectionViaEmployeeSalaryDetail = DirectCast(info.GetValue("_bankAccountCollectionViaEmployeeSalaryDetail", GetType(BankAccountCollection)), BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail")
			_bankAccountCollectionViaWithdrawal = DirectCast(info.GetValue("_bankAccountCollectionViaWithdrawal", GetType(BankAccountCollection)), BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaWithdrawal = info.GetBoolean("_alwaysFetchBankAccountCollectionViaWithdrawal")
			_alreadyFetchedBankAccountCollectionViaWithdrawal = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaWithdrawal")
			_bankAccountCollectionViaVendorPaymentVoucher = DirectCast(info.GetValue("_bankAccountCollectionViaVendorPaymentVoucher", GetType(BankAccountCollection)), BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaVendorPaymentVoucher")
			_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher")
			_bankAccountCollectionViaCustomerPaymentVoucher = DirectCast(info.GetValue("_bankAccountCollectionViaCustomerPaymentVoucher", GetType(BankAccountCollection)), BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher")
			_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher")
			_bankAccountCollectionViaMiscellaneousPayment = DirectCast(info.GetValue("_bankAccountCollectionViaMiscellaneousPayment", GetType(BankAccountCollection)), BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchBankAccountCollectionViaMiscellaneousPayment")
			_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment")
			_bankAccountCollectionViaEmployeePaymentVoucher = DirectCast(info.GetValue("_bankAccountCollectionViaEmployeePaymentVoucher", GetType(BankAccountCollection)), BankAccountCollection)
			_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher")
			' Six CashAccountCollection fields follow, one per suffix. The same caution applies,
			' since a swapped key and field cast without error.
			_cashAccountCollectionViaEmployeeSalaryDetail = DirectCast(info.GetValue("_cashAccountCollectionViaEmployeeSalaryDetail", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail")
			_cashAccountCollectionViaMiscellaneousPayment = DirectCast(info.GetValue("_cashAccountCollectionViaMiscellaneousPayment", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchCashAccountCollectionViaMiscellaneousPayment")
			_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment")
			_cashAccountCollectionViaVendorPaymentVoucher = DirectCast(info.GetValue("_cashAccountCollectionViaVendorPaymentVoucher", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher")
			_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher")
			_cashAccountCollectionViaCustomerPaymentVoucher = DirectCast(info.GetValue("_cashAccountCollectionViaCustomerPaymentVoucher", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher")
			_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher")
			_cashAccountCollectionViaWithdrawal = DirectCast(info.GetValue("_cashAccountCollectionViaWithdrawal", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaWithdrawal = info.GetBoolean("_alwaysFetchCashAccountCollectionViaWithdrawal")
			_alreadyFetchedCashAccountCollectionViaWithdrawal = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaWithdrawal")
			_cashAccountCollectionViaEmployeePaymentVoucher = DirectCast(info.GetValue("_cashAccountCollectionViaEmployeePaymentVoucher", GetType(CashAccountCollection)), CashAccountCollection)
			_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher")
			' Four CurrencyCollection fields follow, covering the two payment-voucher suffixes,
			' MiscellaneousPayment and EmployeeSalaryDetail.
			_currencyCollectionViaEmployeePaymentVoucher = DirectCast(info.GetValue("_currencyCollectionViaEmployeePaymentVoucher", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher")
			_currencyCollectionViaCustomerPaymentVoucher = DirectCast(info.GetValue("_currencyCollectionViaCustomerPaymentVoucher", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher")
			_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher")
			_currencyCollectionViaMiscellaneousPayment = DirectCast(info.GetValue("_currencyCollectionViaMiscellaneousPayment", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchCurrencyCollectionViaMiscellaneousPayment")
			_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment")
			_currencyCollectionViaEmployeeSalaryDetail = DirectCast(info.GetValue("_currencyCollectionViaEmployeeSalaryDetail", GetType(CurrencyCollection)), CurrencyCollection)
			_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail")
			' From here the collection types mostly appear once or twice each. Employee and Payee
			' collections each have two suffixes, so their keys must still match exactly.
			_customerCollectionViaCustomerPaymentVoucher = DirectCast(info.GetValue("_customerCollectionViaCustomerPaymentVoucher", GetType(CustomerCollection)), CustomerCollection)
			_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher")
			_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher")
			_employeeCollectionViaEmployeePaymentVoucher = DirectCast(info.GetValue("_employeeCollectionViaEmployeePaymentVoucher", GetType(EmployeeCollection)), EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher")
			_employeeCollectionViaEmployeeSalaryDetail = DirectCast(info.GetValue("_employeeCollectionViaEmployeeSalaryDetail", GetType(EmployeeCollection)), EmployeeCollection)
			_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail")
			_employeePurposeCollectionViaEmployeePaymentVoucher = DirectCast(info.GetValue("_employeePurposeCollectionViaEmployeePaymentVoucher", GetType(EmployeePurposeCollection)), EmployeePurposeCollection)
			_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher")
			_employeeSalaryCollectionViaEmployeeSalaryDetail = DirectCast(info.GetValue("_employeeSalaryCollectionViaEmployeeSalaryDetail", GetType(EmployeeSalaryCollection)), EmployeeSalaryCollection)
			_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail")
			' Two PayeeCollection fields share one type, so the Withdrawal and
			' MiscellaneousPayment keys must not be swapped.
			_payeeCollectionViaWithdrawal = DirectCast(info.GetValue("_payeeCollectionViaWithdrawal", GetType(PayeeCollection)), PayeeCollection)
			_alwaysFetchPayeeCollectionViaWithdrawal = info.GetBoolean("_alwaysFetchPayeeCollectionViaWithdrawal")
			_alreadyFetchedPayeeCollectionViaWithdrawal = info.GetBoolean("_alreadyFetchedPayeeCollectionViaWithdrawal")
			_payeeCollectionViaMiscellaneousPayment = DirectCast(info.GetValue("_payeeCollectionViaMiscellaneousPayment", GetType(PayeeCollection)), PayeeCollection)
			_alwaysFetchPayeeCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchPayeeCollectionViaMiscellaneousPayment")
			_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedPayeeCollectionViaMiscellaneousPayment")
			' Six PaymentTypeCollection fields follow, one per suffix. They carry the same risk of
			' silent mix-ups as the other same-typed groups.
			_paymentTypeCollectionViaEmployeePaymentVoucher = DirectCast(info.GetValue("_paymentTypeCollectionViaEmployeePaymentVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher")
			_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher")
			_paymentTypeCollectionViaCustomerPaymentVoucher = DirectCast(info.GetValue("_paymentTypeCollectionViaCustomerPaymentVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher")
			_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher")
			_paymentTypeCollectionViaWithdrawal = DirectCast(info.GetValue("_paymentTypeCollectionViaWithdrawal", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaWithdrawal = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaWithdrawal")
			_alreadyFetchedPaymentTypeCollectionViaWithdrawal = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaWithdrawal")
			_paymentTypeCollectionViaEmployeeSalaryDetail = DirectCast(info.GetValue("_paymentTypeCollectionViaEmployeeSalaryDetail", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail")
			_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail")
			_paymentTypeCollectionViaMiscellaneousPayment = DirectCast(info.GetValue("_paymentTypeCollectionViaMiscellaneousPayment", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment")
			_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment")
			_paymentTypeCollectionViaVendorPaymentVoucher = DirectCast(info.GetValue("_paymentTypeCollectionViaVendorPaymentVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
			_alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher")
			_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher")
			' Assigning this WithEvents field moves any Handles clauses bound to it onto the
			' deserialized collection.
			_vendorCollectionViaVendorPaymentVoucher = DirectCast(info.GetValue("_vendorCollectionViaVendorPaymentVoucher", GetType(VendorCollection)), VendorCollection)
			_alwaysFetchVendorCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchVendorCollectionViaVendorPaymentVoucher")
			_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedVendorCollectionViaVendorPaymentVoucher")
			' The one single-entity relation. Besides the usual two fetch flags, it carries an
			' extra flag that is read below.
			_bankAccount = DirectCast(info.GetValue("_bankAccount", GetType(BankAccountEntity)), BankAccountEntity)
			' AddHandler on a Nothing reference would throw a NullReferenceException, so the
			' AfterSave subscription is restored only when a bank account was actually stored.
			' Without this subscription, OnEntityAfterSave would not run when that deserialized
			' bank account is saved.
			If Not _bankAccount Is Nothing Then
				AddHandler _bankAccount.AfterSave, AddressOf OnEntityAfterSave
			End If
			' Values in SerializationInfo are looked up by name, so reading this flag after the
			' entity is a matter of layout, not a requirement.
			_bankAccountReturnsNewIfNotFound = info.GetBoolean("_bankAccountReturnsNewIfNotFound")
			_alwaysFetchBankAccount = info.GetBoolean("_alwaysFetchBankAccount")
			_alreadyFetchedBankAccount = info.GetBoolean("_alreadyFetchedBankAccount")
			' The final step, run only after every relation field and flag above has been
			' assigned. It receives the field-info and persistence-info provider instances
			' obtained through their GetInstance methods.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub


		#End Region 

		''' <summary>Performs the desync setup when an FK field is changed. This can be used to sync other fields, depending on the fieldIndex specified. Is used in the setter of the properties mapped onto the FK fields. Base class method does the general
		''' action. Override in derived classes to add more logic based on the fieldindex specified, which specifies the field which changes</summary>
		''' <param name="fieldIndex">The field index of the field which value changed.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' CType from Integer to an enum does not check the value. An index with no named
			' member matches no specific Case and falls to the base class.
			Dim typedFieldIndex As AccountChequeFieldIndex = CType(fieldIndex, AccountChequeFieldIndex)
			Select Case typedFieldIndex
				' Only this foreign-key index gets local handling. For example, a change to
				' StrBankAccountId arrives with fieldIndex equal to
				' CInt(AccountChequeFieldIndex.StrBankAccountId) and runs the two lines below. In
				' that branch the base method is not called.
				Case AccountChequeFieldIndex.StrBankAccountId
					' Detaches the related bank account with the arguments True and False before
					' the fetch flag is reset.
					DesetupSyncBankAccount(True, False)
					' Clearing the flag means the bank account is no longer marked as fetched once
					' the key it was fetched for has changed. Leaving it True would keep the
					' fetched state tied to the old key value.
					_alreadyFetchedBankAccount = False
				Case Else
					' call in base.
					Call MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select

		End Sub
		''' <summary> Gets the inheritance info provider instance of the project this entity instance is located in. </summary>
		''' <returns> IInheritanceInfoProvider instance </returns> 
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			' Delegates to InheritanceInfoProviderSingleton.GetInstance(); this entity holds no
			' provider of its own.
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function


	End Class
End Namespace
