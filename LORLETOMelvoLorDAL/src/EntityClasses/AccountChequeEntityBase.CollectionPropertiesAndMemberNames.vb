' Exposes the AccountCheque entity's navigators for many-to-many collections of currencies,
' customers, employees, employee purposes, employee salaries, payees, payment types and vendors.
' Each collection is reached through one intermediate record type: payment vouchers, salary
' details, withdrawals or miscellaneous payments. Each navigator getter delegates to a matching
' GetMulti method with False, and each collection has its own pair of flags: AlwaysFetch, which is
' only stored, and AlreadyFetched, whose reset empties that collection in place. The single
' BankAccount reference works differently: its setter routes changes through the related entity's
' SetRelatedEntity or UnsetRelatedEntity, and resetting its fetched flag drops the cached
' reference. Fixed framework type information and a MemberNames holder of name strings complete
' the class.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class AccountChequeEntityBase
		Inherits CommonEntityBase

#Region "CustomProperty declarations"
		''' <summary>
		''' Browsable(False) hides this flag from property grids and designer binding lists. The
		''' setter only stores the Boolean and has no side effect, unlike the AlreadyFetched
		''' companion that follows, which can empty the collection.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher
			End Get
			Set
				' Assigning here only records the choice. Nothing is loaded or cleared at this
				' point, so any effect comes only from code that reads the field later.
				_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher = Value
			End Set
		End Property
		''' <summary>
		''' Marks whether the currency collection reached through employee payment vouchers counts
		''' as loaded. Its setter is the only accessor in this pair that changes the collection's
		''' contents.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher
			End Get
			Set
				' AndAlso stops at the first False test, so Clear runs only on a True-to-False
				' change while a collection object exists. For example, the flag is True and the
				' collection holds 3 items; setting False empties it to 0 and the flag becomes
				' False. Setting True when already True, or False when already False, clears
				' nothing. The Nothing test matters when the flag was set True by hand before any
				' collection was created: a later reset to False then skips Clear instead of
				' failing on a null reference.
				If _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher AndAlso (Not value) AndAlso Not (_currencyCollectionViaEmployeePaymentVoucher Is Nothing) Then
					' Clear empties the existing instance instead of replacing it with Nothing, so
					' any caller still holding this collection object sees it become empty.
					_currencyCollectionViaEmployeePaymentVoucher.Clear()
				End If
				' The flag is assigned after any clearing and in every case, including when the
				' new value equals the old one.
				_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'AccountCheque.CurrencyCollecViaCustomerPaymentVoucher (m:n)'</summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaCustomerPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Get
				' Passes False to GetMultiCurrencyCollectionViaCustomerPaymentVoucher and returns
				' whatever collection that method yields. The property is Overridable, so a
				' derived entity class can supply a different navigator. It is read-only: callers
				' change the contents of the collection, not which collection the property
				' returns.
				Return GetMultiCurrencyCollectionViaCustomerPaymentVoucher(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher
			End Get
			Set
				' Stored without validation. Every value is accepted and none changes the loaded
				' state of the customer-payment-voucher currency collection.
				_alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher
			End Get
			Set
				' Only the customer-payment-voucher currency field is touched. The three other
				' currency collections, reached through employee vouchers, miscellaneous payments
				' and salary details, keep their items when this flag is reset.
				If _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher AndAlso (Not value) AndAlso Not (_currencyCollectionViaCustomerPaymentVoucher Is Nothing) Then
					_currencyCollectionViaCustomerPaymentVoucher.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'AccountCheque.CurrencyCollecViaMiscellaneousPayment (m:n)'</summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaMiscellaneousPayment() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Get
				' Same delegation pattern as the other navigators, with False passed to the
				' miscellaneous-payment variant. Each intermediate route has its own GetMulti
				' method and backing field, so the currency collections are never shared between
				' routes.
				Return GetMultiCurrencyCollectionViaMiscellaneousPayment(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaMiscellaneousPayment
			End Get
			Set
				_alwaysFetchCurrencyCollectionViaMiscellaneousPayment = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment
			End Get
			Set
				' A reset from True to False empties the miscellaneous-payment currency
				' collection. A reset while the field is still Nothing only lowers the flag.
				If _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment AndAlso (Not value) AndAlso Not (_currencyCollectionViaMiscellaneousPayment Is Nothing) Then
					_currencyCollectionViaMiscellaneousPayment.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'AccountCheque.CurrencyCollecViaEmployeeSalaryDetail (m:n)'</summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaEmployeeSalaryDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Get
				' Returns the currency collection reached through employee salary detail records,
				' obtained by calling the matching GetMulti method with False.
				Return GetMultiCurrencyCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail
			End Get
			Set
				_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail
			End Get
			Set
				' Setting False twice in a row is harmless: the second call finds the flag already
				' False and skips Clear.
				If _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail AndAlso (Not value) AndAlso Not (_currencyCollectionViaEmployeeSalaryDetail Is Nothing) Then
					_currencyCollectionViaEmployeeSalaryDetail.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'AccountCheque.CustomerCollectionViaCustomerPaymentVoucher (m:n)'</summary>
		Public Overridable ReadOnly Property CustomerCollectionViaCustomerPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			Get
				' This is the only navigator here that yields a CustomerCollection, and it is
				' reached solely through customer payment vouchers.
				Return GetMultiCustomerCollectionViaCustomerPaymentVoucher(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchCustomerCollectionViaCustomerPaymentVoucher
			End Get
			Set
				' Plain assignment. Toggling this flag repeatedly has no cost and no side effect.
				_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher
			End Get
			Set
				' Clears the customer collection only when it was marked fetched, is being marked
				' unfetched, and exists. Any other combination just stores the new flag.
				If _alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher AndAlso (Not value) AndAlso Not (_customerCollectionViaCustomerPaymentVoucher Is Nothing) Then
					_customerCollectionViaCustomerPaymentVoucher.Clear()
				End If
				_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'AccountCheque.EmployeeCollectionViaEmployeePaymentVoucher (m:n)'</summary>
		Public Overridable ReadOnly Property EmployeeCollectionViaEmployeePaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Get
				' Employees are reachable by two routes, payment vouchers here and salary details
				' below. Each route returns its own EmployeeCollection from a separate GetMulti
				' method.
				Return GetMultiEmployeeCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher
			End Get
			Set
				_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher
			End Get
			Set
				' Resetting this flag empties only the payment-voucher employee collection. The
				' salary-detail employee collection keeps its items.
				If _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher AndAlso (Not value) AndAlso Not (_employeeCollectionViaEmployeePaymentVoucher Is Nothing) Then
					_employeeCollectionViaEmployeePaymentVoucher.Clear()
				End If
				_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'AccountCheque.EmployeeCollectionViaEmployeeSalaryDetail (m:n)'</summary>
		Public Overridable ReadOnly Property EmployeeCollectionViaEmployeeSalaryDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Get
				' Returns the salary-detail route to employees by delegating with False. The
				' returned object is distinct from the one behind
				' EmployeeCollectionViaEmployeePaymentVoucher.
				Return GetMultiEmployeeCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail
			End Get
			Set
				_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail
			End Get
			Set
				' Same True-to-False rule as the other collection flags, applied to the
				' salary-detail employee field.
				If _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail AndAlso (Not value) AndAlso Not (_employeeCollectionViaEmployeeSalaryDetail Is Nothing) Then
					_employeeCollectionViaEmployeeSalaryDetail.Clear()
				End If
				_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'AccountCheque.EmployeePurposeCollectionViaEmployeePaymentVoucher (m:n)'</summary>
		Public Overridable ReadOnly Property EmployeePurposeCollectionViaEmployeePaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
			Get
				' Yields an EmployeePurposeCollection through employee payment vouchers. No other
				' route to this type appears in this class.
				Return GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher
			End Get
			Set
				_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher
			End Get
			Set
				' A False assignment after a True one empties the employee purpose collection but
				' keeps the same object, so later adds reuse that instance.
				If _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher AndAlso (Not value) AndAlso Not (_employeePurposeCollectionViaEmployeePaymentVoucher Is Nothing) Then
					_employeePurposeCollectionViaEmployeePaymentVoucher.Clear()
				End If
				_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'AccountCheque.EmployeeSalaryCollectionViaEmployeeSalaryDetail (m:n)'</summary>
		Public Overridable ReadOnly Property EmployeeSalaryCollectionViaEmployeeSalaryDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection
			Get
				' Delegates to the salary-detail GetMulti method for EmployeeSalaryCollection,
				' passing False like every navigator getter here.
				Return GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail
			End Get
			Set
				_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail
			End Get
			Set
				' Only the employee salary collection is affected. Flags of the other
				' salary-detail routes (currency, employee, payment type) are left unchanged.
				If _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail AndAlso (Not value) AndAlso Not (_employeeSalaryCollectionViaEmployeeSalaryDetail Is Nothing) Then
					_employeeSalaryCollectionViaEmployeeSalaryDetail.Clear()
				End If
				_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'AccountCheque.PayeeCollectionViaWithdrawal (m:n)'</summary>
		Public Overridable ReadOnly Property PayeeCollectionViaWithdrawal() As LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
			Get
				' Payees are reachable through withdrawals here and through miscellaneous payments
				' in the next navigator. The two routes use separate fields and flags.
				Return GetMultiPayeeCollectionViaWithdrawal(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchPayeeCollectionViaWithdrawal() As Boolean
			Get
				Return _alwaysFetchPayeeCollectionViaWithdrawal
			End Get
			Set
				_alwaysFetchPayeeCollectionViaWithdrawal = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedPayeeCollectionViaWithdrawal() As Boolean
			Get
				Return _alreadyFetchedPayeeCollectionViaWithdrawal
			End Get
			Set
				' Empties the withdrawal payee collection on a True-to-False reset, and only when
				' that collection object exists.
				If _alreadyFetchedPayeeCollectionViaWithdrawal AndAlso (Not value) AndAlso Not (_payeeCollectionViaWithdrawal Is Nothing) Then
					_payeeCollectionViaWithdrawal.Clear()
				End If
				_alreadyFetchedPayeeCollectionViaWithdrawal = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'AccountCheque.PayeeCollectionViaMiscellaneousPayment (m:n)'</summary>
		Public Overridable ReadOnly Property PayeeCollectionViaMiscellaneousPayment() As LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
			Get
				' Returns the miscellaneous-payment payee collection by calling the matching
				' GetMulti method with False.
				Return GetMultiPayeeCollectionViaMiscellaneousPayment(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchPayeeCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchPayeeCollectionViaMiscellaneousPayment
			End Get
			Set
				_alwaysFetchPayeeCollectionViaMiscellaneousPayment = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedPayeeCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alreadyFetchedPayeeCollectionViaMiscellaneousPayment
			End Get
			Set
				' Independent of the withdrawal payee flag, so resetting one payee route never
				' clears the other.
				If _alreadyFetchedPayeeCollectionViaMiscellaneousPayment AndAlso (Not value) AndAlso Not (_payeeCollectionViaMiscellaneousPayment Is Nothing) Then
					_payeeCollectionViaMiscellaneousPayment.Clear()
				End If
				_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'AccountCheque.PayTypeCollectionViaEmployeePaymentVoucher (m:n)'</summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaEmployeePaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Get
				' First of six payment type navigators. Each comes from a different intermediate
				' record type and is backed by its own PaymentTypeCollection field, so the six are
				' separate objects even though they share an element type.
				Return GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher
			End Get
			Set
				_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher
			End Get
			Set
				' Clearing here affects only the employee-payment-voucher payment types. The five
				' sibling payment type collections are unaffected.
				If _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher AndAlso (Not value) AndAlso Not (_paymentTypeCollectionViaEmployeePaymentVoucher Is Nothing) Then
					_paymentTypeCollectionViaEmployeePaymentVoucher.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'AccountCheque.PayTypeCollectionViaCustomerPaymentVoucher (m:n)'</summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaCustomerPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Get
				' Payment types reached through customer payment vouchers, obtained by delegating
				' with False.
				Return GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher
			End Get
			Set
				_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher
			End Get
			Set
				' A reset to False while the flag is already False skips Clear, so an existing
				' collection keeps its items.
				If _alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher AndAlso (Not value) AndAlso Not (_paymentTypeCollectionViaCustomerPaymentVoucher Is Nothing) Then
					_paymentTypeCollectionViaCustomerPaymentVoucher.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'AccountCheque.PayTypeCollectionViaWithdrawal (m:n)'</summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaWithdrawal() As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Get
				' Payment types reached through withdrawals. The returned collection type is the
				' same as for the other payment type routes, but the backing field is not.
				Return GetMultiPaymentTypeCollectionViaWithdrawal(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaWithdrawal() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaWithdrawal
			End Get
			Set
				_alwaysFetchPaymentTypeCollectionViaWithdrawal = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaWithdrawal() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaWithdrawal
			End Get
			Set
				' Follows the shared reset rule: the withdrawal payment type collection is emptied
				' only when its flag goes from True to False and the field is set.
				If _alreadyFetchedPaymentTypeCollectionViaWithdrawal AndAlso (Not value) AndAlso Not (_paymentTypeCollectionViaWithdrawal Is Nothing) Then
					_paymentTypeCollectionViaWithdrawal.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaWithdrawal = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'AccountCheque.PayTypeCollectionViaEmployeeSalaryDetail (m:n)'</summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaEmployeeSalaryDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Get
				' Payment types reached through employee salary detail records, returned by the
				' matching GetMulti method called with False.
				Return GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail
			End Get
			Set
				_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail
			End Get
			Set
				' Resetting this flag leaves the employee salary detail currency, employee and
				' salary collections untouched, because each has its own field and flag.
				If _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail AndAlso (Not value) AndAlso Not (_paymentTypeCollectionViaEmployeeSalaryDetail Is Nothing) Then
					_paymentTypeCollectionViaEmployeeSalaryDetail.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'AccountCheque.PayTypeCollectionViaMiscellaneousPayment (m:n)'</summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaMiscellaneousPayment() As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Get
				' Payment types reached through miscellaneous payments, delegating like the other
				' navigators.
				Return GetMultiPaymentTypeCollectionViaMiscellaneousPayment(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment
			End Get
			Set
				_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment
			End Get
			Set
				' Empties the miscellaneous-payment payment type collection on a True-to-False
				' change. With the field still Nothing, only the flag is lowered.
				If _alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment AndAlso (Not value) AndAlso Not (_paymentTypeCollectionViaMiscellaneousPayment Is Nothing) Then
					_paymentTypeCollectionViaMiscellaneousPayment.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'AccountCheque.PayTypeCollectionViaVendorPaymentVoucher (m:n)'</summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaVendorPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Get
				' The only payment type route through vendor payment vouchers. It shares that
				' intermediate type with the vendor navigator below but not its field.
				Return GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher
			End Get
			Set
				_alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher
			End Get
			Set
				' Clears only the vendor-payment-voucher payment types. The vendor collection
				' reached through the same vouchers keeps its items.
				If _alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher AndAlso (Not value) AndAlso Not (_paymentTypeCollectionViaVendorPaymentVoucher Is Nothing) Then
					_paymentTypeCollectionViaVendorPaymentVoucher.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = value
			End Set
		End Property
		''' <summary>Represents the navigator which is mapped onto the association 'AccountCheque.VendorCollectionViaVendorPaymentVoucher (m:n)'</summary>
		Public Overridable ReadOnly Property VendorCollectionViaVendorPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			Get
				' Returns the VendorCollection reached through vendor payment vouchers by calling
				' its GetMulti method with False.
				Return GetMultiVendorCollectionViaVendorPaymentVoucher(False)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchVendorCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchVendorCollectionViaVendorPaymentVoucher
			End Get
			Set
				_alwaysFetchVendorCollectionViaVendorPaymentVoucher = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedVendorCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedVendorCollectionViaVendorPaymentVoucher
			End Get
			Set
				' Same transition rule. For example, the flag is True with 2 vendors loaded;
				' setting False leaves the collection object in place with 0 items.
				If _alreadyFetchedVendorCollectionViaVendorPaymentVoucher AndAlso (Not value) AndAlso Not (_vendorCollectionViaVendorPaymentVoucher Is Nothing) Then
					_vendorCollectionViaVendorPaymentVoucher.Clear()
				End If
				_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'BankAccountEntity' which has to be set using a fetch action earlier. (1:1)</summary>
		<Browsable(False)> _
		Public Overridable Property BankAccount() As BankAccountEntity
			Get
				' Unlike the collection navigators, this property is writable. Reads delegate to
				' GetSingleBankAccount with False, and writes go through the related-entity calls
				' below rather than assigning _bankAccount directly.
				Return GetSingleBankAccount(False)
			End Get
			Set
				' While the entity is being deserialized, the new value goes straight to
				' SetupSyncBankAccount, bypassing the SetRelatedEntity and UnsetRelatedEntity
				' calls used in normal assignment.
				If Me.IsDeserializing Then
					SetupSyncBankAccount(value)
				Else
					' Assigning Nothing asks the current bank account to unlink this cheque. If no
					' bank account is held, nothing happens, so clearing an empty reference is a
					' no-op.
					If value Is Nothing Then
						If Not (_bankAccount Is Nothing) Then
							' The call is made on the bank account, with this entity and the name
							' "AccountCheque", so the relation is undone from the bank account's
							' side.
							_bankAccount.UnsetRelatedEntity(Me, "AccountCheque")
						End If
					Else
						' A reference comparison: assigning the same BankAccountEntity instance
						' again does nothing, while a different instance, even one with equal
						' field values, triggers relinking.
						If _bankAccount IsNot value Then
							' The new bank account is cast to IEntity and told to link this cheque
							' under "AccountCheque". The setter relies on that call, not on a
							' direct field write, to update the relation.
							DirectCast(value, IEntity).SetRelatedEntity(Me, "AccountCheque")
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
			Set
				' Stored as given. Setting it does not fetch the bank account or change
				' _bankAccount.
				_alwaysFetchBankAccount = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccount() As Boolean
			Get
				Return _alreadyFetchedBankAccount
			End Get
			Set
				' For the single reference, a True-to-False reset sets _bankAccount to Nothing
				' instead of clearing a collection. UnsetRelatedEntity is not called, so nothing
				' on the bank account object itself is changed here.
				If _alreadyFetchedBankAccount AndAlso (Not value) Then
					_bankAccount = Nothing
				End If
				_alreadyFetchedBankAccount = value
			End Set
		End Property
		<Browsable(False)> _
		Public Property BankAccountReturnsNewIfNotFound() As Boolean
			Get
				Return _bankAccountReturnsNewIfNotFound
			End Get
			Set
				' Only stored. Setting it has no immediate effect on _bankAccount or on either
				' fetch flag.
				_bankAccountReturnsNewIfNotFound = Value
			End Set
		End Property


		''' <summary>
		''' XmlIgnore keeps this framework metadata out of XmlSerializer output. Returning None,
		''' together with LLBLGenProIsSubType returning False below, reports AccountCheque as
		''' outside any inheritance hierarchy.
		''' </summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>
		''' Fixed at False. This agrees with the None hierarchy type above, and the two overrides
		''' must stay consistent if inheritance is ever mapped for this entity.
		''' </summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>
		''' Exposes the AccountChequeEntity member of the EntityType enum as an Integer. The number
		''' follows that enum's underlying values, so renumbering the enum changes what this
		''' returns.
		''' </summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue As Integer
			Get
				Return CInt(EntityType.AccountChequeEntity)
			End Get
		End Property
#End Region

		''' <summary>
		''' Holds one Shared ReadOnly string per member, each equal to its own field name, so code
		''' can refer to related members by name without typing literals. Shared ReadOnly fields,
		''' unlike Const, are read at run time rather than copied into callers at compile time.
		''' </summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name BankAccount.</summary>
			Public Shared ReadOnly BankAccount As String = "BankAccount"
			''' <summary>Member name CustomerPaymentVoucher.</summary>
			Public Shared ReadOnly CustomerPaymentVoucher As String = "CustomerPaymentVoucher"
			''' <summary>Member name EmployeePaymentVoucher.</summary>
			Public Shared ReadOnly EmployeePaymentVoucher As String = "EmployeePaymentVoucher"
			''' <summary>Member name EmployeeSalaryDetail.</summary>
			Public Shared ReadOnly EmployeeSalaryDetail As String = "EmployeeSalaryDetail"
			''' <summary>Member name MiscellaneousPayment.</summary>
			Public Shared ReadOnly MiscellaneousPayment As String = "MiscellaneousPayment"
			''' <summary>Member name VendorPaymentVoucher.</summary>
			Public Shared ReadOnly VendorPaymentVoucher As String = "VendorPaymentVoucher"
			''' <summary>Member name Withdrawal.</summary>
			Public Shared ReadOnly Withdrawal As String = "Withdrawal"
			''' <summary>Member name BankCollectionViaVendorPaymentVoucher.</summary>
			Public Shared ReadOnly BankCollectionViaVendorPaymentVoucher As String = "BankCollectionViaVendorPaymentVoucher"
			''' <summary>Member name BankAccountCollectionViaEmployeeSalaryDetail.</summary>
			Public Shared ReadOnly BankAccountCollectionViaEmployeeSalaryDetail As String = "BankAccountCollectionViaEmployeeSalaryDetail"
			''' <summary>Member name BankAccountCollectionViaWithdrawal.</summary>
			Public Shared ReadOnly BankAccountCollectionViaWithdrawal As String = "BankAccountCollectionViaWithdrawal"
			''' <summary>Member name BankAccountCollectionViaVendorPaymentVoucher.</summary>
			Public Shared ReadOnly BankAccountCollectionViaVendorPaymentVoucher As String = "BankAccountCollectionViaVendorPaymentVoucher"
			''' <summary>Member name BankAccountCollectionViaCustomerPaymentVoucher.</summary>
			Public Shared ReadOnly BankAccountCollectionViaCustomerPaymentVoucher As String = "BankAccountCollectionViaCustomerPaymentVoucher"
			''' <summary>Member name BankAccountCollectionViaMiscellaneousPayment.</summary>
			Public Shared ReadOnly BankAccountCollectionViaMiscellaneousPayment As String = "BankAccountCollectionViaMiscellaneousPayment"
			''' <summary>Member name BankAccountCollectionViaEmployeePaymentVoucher.</summary>
			Public Shared ReadOnly BankAccountCollectionViaEmployeePaymentVoucher As String = "BankAccountCollectionViaEmployeePaymentVoucher"
			''' <summary>Member name CashAccountCollectionViaEmployeeSalaryDetail.</summary>
			Public Shared ReadOnly CashAccountCollectionViaEmployeeSalaryDetail As String = "CashAccountCollectionViaEmployeeSalaryDetail"
			''' <summary>Member name CashAccountCollectionViaMiscellaneousPayment.</summary>
			Public Shared ReadOnly CashAccountCollectionViaMiscellaneousPayment As String = "CashAccountCollectionViaMiscellaneousPayment"
			''' <summary>Member name CashAccountCollectionViaVendorPaymentVoucher.</summary>
			Public Shared ReadOnly CashAccountCollectionViaVendorPaymentVoucher As String = "CashAccountCollectionViaVendorPaymentVoucher"
			''' <summary>Member name CashAccountCollectionViaCustomerPaymentVoucher.</summary>
			Public Shared ReadOnly CashAccountCollectionViaCustomerPaymentVoucher As String = "CashAccountCollectionViaCustomerPaymentVoucher"
			''' <summary>Member name CashAccountCollectionViaWithdrawal.</summary>
			Public Shared ReadOnly CashAccountCollectionViaWithdrawal As String = "CashAccountCollectionViaWithdrawal"
			''' <summary>Member name CashAccountCollectionViaEmployeePaymentVoucher.</summary>
			Public Shared ReadOnly CashAccountCollectionViaEmployeePaymentVoucher As String = "CashAccountCollectionViaEmployeePaymentVoucher"
			''' <summary>Member name CurrencyCollectionViaEmployeePaymentVoucher.</summary>
			Public Shared ReadOnly CurrencyCollectionViaEmployeePaymentVoucher As String = "CurrencyCollectionViaEmployeePaymentVoucher"
			''' <summary>Member name CurrencyCollectionViaCustomerPaymentVoucher.</summary>
			Public Shared ReadOnly CurrencyCollectionViaCustomerPaymentVoucher As String = "CurrencyCollectionViaCustomerPaymentVoucher"
			''' <summary>Member name CurrencyCollectionViaMiscellaneousPayment.</summary>
			Public Shared ReadOnly CurrencyCollectionViaMiscellaneousPayment As String = "CurrencyCollectionViaMiscellaneousPayment"
			''' <summary>Member name CurrencyCollectionViaEmployeeSalaryDetail.</summary>
			Public Shared ReadOnly CurrencyCollectionViaEmployeeSalaryDetail As String = "CurrencyCollectionViaEmployeeSalaryDetail"
			''' <summary>Member name CustomerCollectionViaCustomerPaymentVoucher.</summary>
			Public Shared ReadOnly CustomerCollectionViaCustomerPaymentVoucher As String = "CustomerCollectionViaCustomerPaymentVoucher"
			''' <summary>Member name EmployeeCollectionViaEmployeePaymentVoucher.</summary>
			Public Shared ReadOnly EmployeeCollectionViaEmployeePaymentVoucher As String = "EmployeeCollectionViaEmployeePaymentVoucher"
			''' <summary>Member name EmployeeCollectionViaEmployeeSalaryDetail.</summary>
			Public Shared ReadOnly EmployeeCollectionViaEmployeeSalaryDetail As String = "EmployeeCollectionViaEmployeeSalaryDetail"
			''' <summary>Member name EmployeePurposeCollectionViaEmployeePaymentVoucher.</summary>
			Public Shared ReadOnly EmployeePurposeCollectionViaEmployeePaymentVoucher As String = "EmployeePurposeCollectionViaEmployeePaymentVoucher"
			''' <summary>Member name EmployeeSalaryCollectionViaEmployeeSalaryDetail.</summary>
			Public Shared ReadOnly EmployeeSalaryCollectionViaEmployeeSalaryDetail As String = "EmployeeSalaryCollectionViaEmployeeSalaryDetail"
			''' <summary>Member name PayeeCollectionViaWithdrawal.</summary>
			Public Shared ReadOnly PayeeCollectionViaWithdrawal As String = "PayeeCollectionViaWithdrawal"
			''' <summary>Member name PayeeCollectionViaMiscellaneousPayment.</summary>
			Public Shared ReadOnly PayeeCollectionViaMiscellaneousPayment As String = "PayeeCollectionViaMiscellaneousPayment"
			''' <summary>Member name PaymentTypeCollectionViaEmployeePaymentVoucher.</summary>
			Public Shared ReadOnly PaymentTypeCollectionViaEmployeePaymentVoucher As String = "PaymentTypeCollectionViaEmployeePaymentVoucher"
			''' <summary>Member name PaymentTypeCollectionViaCustomerPaymentVoucher.</summary>
			Public Shared ReadOnly PaymentTypeCollectionViaCustomerPaymentVoucher As String = "PaymentTypeCollectionViaCustomerPaymentVoucher"
			''' <summary>Member name PaymentTypeCollectionViaWithdrawal.</summary>
			Public Shared ReadOnly PaymentTypeCollectionViaWithdrawal As String = "PaymentTypeCollectionViaWithdrawal"
			''' <summary>Member name PaymentTypeCollectionViaEmployeeSalaryDetail.</summary>
			Public Shared ReadOnly PaymentTypeCollectionViaEmployeeSalaryDetail As String = "PaymentTypeCollectionViaEmployeeSalaryDetail"
			''' <summary>Member name PaymentTypeCollectionViaMiscellaneousPayment.</summary>
			Public Shared ReadOnly PaymentTypeCollectionViaMiscellaneousPayment As String = "PaymentTypeCollectionViaMiscellaneousPayment"
			''' <summary>Member name PaymentTypeCollectionViaVendorPaymentVoucher.</summary>
			Public Shared ReadOnly PaymentTypeCollectionViaVendorPaymentVoucher As String = "PaymentTypeCollectionViaVendorPaymentVoucher"
			''' <summary>Member name VendorCollectionViaVendorPaymentVoucher.</summary>
			Public Shared ReadOnly VendorCollectionViaVendorPaymentVoucher As String = "VendorCollectionViaVendorPaymentVoucher"


			''' <summary>
			''' The private constructor stops code outside the class from creating MemberNames
			''' instances, and NotInheritable blocks subclasses, so the type serves only as a holder
			''' for its shared fields.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
