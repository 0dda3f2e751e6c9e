' Exposes a series of related collections for the bank account entity, each named after a linking
' entity, mostly as a read-only getter plus two Boolean flag properties per collection. Each
' getter hands off to its matching GetMulti method with False and returns that result, so the
' property holds no cache of its own. The AlwaysFetch flags are plain stored Booleans with no side
' effect. The AlreadyFetched setters act on the private collection fields: changing a flag from
' True to False empties that collection before False is stored, so clearing the flag also drops
' the held items. All flag properties carry Browsable(False), which hides them from designer
' property grids.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Data.SqlTypes
Imports System.Xml.Serialization

Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.DTOClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

#If Not CF Then 
Imports SD.LLBLGen.Pro.ORMSupportClasses
#Else
Imports SD.LLBLGen.Pro.ORMSupportClasses.CF
#End If

Namespace EntityClasses
    Partial Public MustInherit Class BankAccountEntityBase
		Inherits CommonEntityBase

#Region "Collection Properties"

		''' <summary>
		''' Browsable(False) hides this flag from designer property grids only, and code can still
		''' read and write it. The value is not validated, so the stored Boolean stays until the
		''' setter is called again.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaBankDepositCash() As Boolean
			Get
				' Reading this flag never starts a fetch and never touches the cash account
				' collection. It only reports the value that was last stored.
				Return _alwaysFetchCashAccountCollectionViaBankDepositCash
			End Get
			Set(value As Boolean)
				' This setter stores the value and does nothing else, unlike the AlreadyFetched
				' setter that follows. Switching it either way leaves any loaded cash accounts in
				' place.
				_alwaysFetchCashAccountCollectionViaBankDepositCash = value
			End Set
		End Property

		''' <summary>
		''' Pairs with the AlwaysFetch flag above, but its setter can empty the cash account
		''' collection. Writing False here is therefore more than a bookkeeping change.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaBankDepositCash() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaBankDepositCash
			End Get
			Set(value As Boolean)
				' The condition reads the old field value before it is overwritten, so only a
				' change from True to False can clear. If the old value is True, the new value is
				' False and a collection is present, the collection is cleared. The other changes
				' (False to False, True to True, False to True) only change the flag. AndAlso
				' evaluates left to right and stops early, so Clear is never reached while the
				' field is Nothing.
				If _alreadyFetchedCashAccountCollectionViaBankDepositCash AndAlso Not value AndAlso (_cashAccountCollectionViaBankDepositCash IsNot Nothing) Then
					' Clear empties the existing collection object, and the field is not
					' reassigned. Anyone already holding that collection sees it become empty
					' rather than keeping the old items.
					_cashAccountCollectionViaBankDepositCash.Clear()
				End If
				' The assignment must stay after the check. If the field were stored first it
				' would already equal value, the test could never pass, and the collection would
				' never be cleared.
				_alreadyFetchedCashAccountCollectionViaBankDepositCash = value
			End Set
		End Property

		''' <summary>
		''' Overridable, so a derived entity can change how this collection is supplied. Each read
		''' calls the GetMulti method again, and the property itself stores nothing.
		''' </summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaVendorPaymentVoucher() As CashAccountCollection
			Get
				' Passes False. Every collection getter in this region passes False and none
				' passes True.
				Return GetMultiCashAccountCollectionViaVendorPaymentVoucher(False)
			End Get
		End Property

		''' <summary>
		''' Stores the flag for the vendor payment voucher cash account collection. The getter above
		''' does not read this flag directly.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaVendorPaymentVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		''' <summary>
		''' Uses the same rule as the cash account flag before it: only a change from True to False
		''' clears. It acts only on the vendor payment voucher collection field.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher
			End Get
			Set(value As Boolean)
				' Example: the flag is True and 4 cash accounts are held. Setting False empties
				' the collection to 0 items and then stores False. Setting True afterwards leaves
				' the count at 0, because this setter only removes items and never adds them.
				If _alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso (_cashAccountCollectionViaVendorPaymentVoucher IsNot Nothing) Then
					_cashAccountCollectionViaVendorPaymentVoucher.Clear()
				End If
				' Setting True records the flag without checking the collection field. The flag
				' can therefore read True while the collection is empty or Nothing.
				_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		''' <summary>
		''' The first of several CurrencyCollection getters. Each one has its own field and flags,
		''' so clearing the flag for one linking entity leaves the other currency collections
		''' untouched.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaBankDeposit() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaBankDeposit(False)
			End Get
		End Property

		''' <summary>
		''' A plain stored flag for the bank deposit currency collection. Writing it neither
		''' refreshes nor empties that collection.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaBankDeposit() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaBankDeposit
			End Get
			Set(value As Boolean)
				_alwaysFetchCurrencyCollectionViaBankDeposit = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaBankDeposit() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaBankDeposit
			End Get
			Set(value As Boolean)
				' When the currency collection field is Nothing, only the flag changes. This
				' setter never creates a collection in order to clear it.
				If _alreadyFetchedCurrencyCollectionViaBankDeposit AndAlso Not value AndAlso (_currencyCollectionViaBankDeposit IsNot Nothing) Then
					_currencyCollectionViaBankDeposit.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaBankDeposit = value
			End Set
		End Property

		''' <summary>
		''' Returns a CurrencyCollection that is separate from the bank deposit one above and is
		''' backed by its own field.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaMiscellaneousRevenue() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaMiscellaneousRevenue(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaMiscellaneousRevenue
			End Get
			Set(value As Boolean)
				_alwaysFetchCurrencyCollectionViaMiscellaneousRevenue = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue
			End Get
			Set(value As Boolean)
				' Example: the flag is False and the collection holds 2 currencies, then False is
				' written again. The old value is False, so the AndAlso chain stops at once and
				' both items remain.
				If _alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue AndAlso Not value AndAlso (_currencyCollectionViaMiscellaneousRevenue IsNot Nothing) Then
					_currencyCollectionViaMiscellaneousRevenue.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = value
			End Set
		End Property

		''' <summary>
		''' There is no setter, so the collection instance cannot be swapped through this property.
		''' Its contents can still be emptied through the AlreadyFetched setter below.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaMiscellaneousPayment() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaMiscellaneousPayment(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaMiscellaneousPayment
			End Get
			Set(value As Boolean)
				_alwaysFetchCurrencyCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment
			End Get
			Set(value As Boolean)
				If _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment AndAlso Not value AndAlso (_currencyCollectionViaMiscellaneousPayment IsNot Nothing) Then
					_currencyCollectionViaMiscellaneousPayment.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		''' <summary>
		''' Another currency getter. Its result depends entirely on
		''' GetMultiCurrencyCollectionViaEmployeeSalaryDetail, because the property adds no checks
		''' of its own.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaEmployeeSalaryDetail() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail
			End Get
			Set(value As Boolean)
				_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail
			End Get
			Set(value As Boolean)
				' The same guard appears in every AlreadyFetched setter here, each naming its own
				' flag and its own field. A copy that tested one collection's flag but cleared
				' another's field would empty the wrong collection.
				If _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (_currencyCollectionViaEmployeeSalaryDetail IsNot Nothing) Then
					_currencyCollectionViaEmployeeSalaryDetail.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		''' <summary>
		''' Reading this getter repeatedly calls the GetMulti method each time, so any cost in that
		''' method is paid on every read rather than once.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaEmployeePaymentVoucher() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				' Writing True over True leaves the employee payment voucher currency collection
				' as it is, because the guard needs the new value to be False.
				If _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso (_currencyCollectionViaEmployeePaymentVoucher IsNot Nothing) Then
					_currencyCollectionViaEmployeePaymentVoucher.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>
		''' This customer payment voucher currency collection is separate from the customer receipt
		''' voucher one further down, and each has its own pair of flags.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaCustomerPaymentVoucher() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaCustomerPaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher
			End Get
			Set(value As Boolean)
				' If the customer payment voucher currency collection is already empty, a change
				' from True to False still calls Clear on it. The result is the same empty
				' collection, and the flag becomes False.
				If _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (_currencyCollectionViaCustomerPaymentVoucher IsNot Nothing) Then
					_currencyCollectionViaCustomerPaymentVoucher.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property CurrencyCollectionViaEmployeeReceiptVoucher() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				If _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso (_currencyCollectionViaEmployeeReceiptVoucher IsNot Nothing) Then
					_currencyCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' Distinct from the bank deposit currency collection near the top, with its own field and
		''' flags.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaBankDepositCash() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaBankDepositCash(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaBankDepositCash() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaBankDepositCash
			End Get
			Set(value As Boolean)
				_alwaysFetchCurrencyCollectionViaBankDepositCash = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaBankDepositCash() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaBankDepositCash
			End Get
			Set(value As Boolean)
				' Writing False twice in a row clears at most once. The first write changes the
				' stored value to False, so the second write fails the first test in the guard.
				If _alreadyFetchedCurrencyCollectionViaBankDepositCash AndAlso Not value AndAlso (_currencyCollectionViaBankDepositCash IsNot Nothing) Then
					_currencyCollectionViaBankDepositCash.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaBankDepositCash = value
			End Set
		End Property

		Public Overridable ReadOnly Property CurrencyCollectionViaCustomerReceiptVoucher() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaCustomerReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher
			End Get
			Set(value As Boolean)
				' Only the customer receipt voucher currency field is cleared here. The customer
				' payment voucher currency collection and its flag are unaffected.
				If _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (_currencyCollectionViaCustomerReceiptVoucher IsNot Nothing) Then
					_currencyCollectionViaCustomerReceiptVoucher.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' The first CustomerCollection getter. Its property type, not only its name, differs from
		''' the currency getters, so callers receive a CustomerCollection.
		''' </summary>
		Public Overridable ReadOnly Property CustomerCollectionViaCustomerPaymentVoucher() As CustomerCollection
			Get
				Return GetMultiCustomerCollectionViaCustomerPaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCustomerCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchCustomerCollectionViaCustomerPaymentVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher
			End Get
			Set(value As Boolean)
				' Example: a customer collection holds 5 items and the flag is True. Writing False
				' leaves 0 items and the flag False, while the customer receipt voucher customer
				' collection keeps its own items.
				If _alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (_customerCollectionViaCustomerPaymentVoucher IsNot Nothing) Then
					_customerCollectionViaCustomerPaymentVoucher.Clear()
				End If
				_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property CustomerCollectionViaCustomerReceiptVoucher() As CustomerCollection
			Get
				Return GetMultiCustomerCollectionViaCustomerReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCustomerCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCustomerCollectionViaCustomerReceiptVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchCustomerCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher
			End Get
			Set(value As Boolean)
				' Clear runs before the new flag is stored, so during Clear this flag still reads
				' True.
				If _alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (_customerCollectionViaCustomerReceiptVoucher IsNot Nothing) Then
					_customerCollectionViaCustomerReceiptVoucher.Clear()
				End If
				_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' The first of three EmployeeCollection getters, each returning a collection independent
		''' of the others.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeCollectionViaEmployeePaymentVoucher() As EmployeeCollection
			Get
				Return GetMultiEmployeeCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				' The two Boolean tests come first, so the Nothing check is reached only when the
				' flag actually changes from True to False.
				If _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso (_employeeCollectionViaEmployeePaymentVoucher IsNot Nothing) Then
					_employeeCollectionViaEmployeePaymentVoucher.Clear()
				End If
				_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property EmployeeCollectionViaEmployeeSalaryDetail() As EmployeeCollection
			Get
				Return GetMultiEmployeeCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail
			End Get
			Set(value As Boolean)
				_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail
			End Get
			Set(value As Boolean)
				' Only the salary detail employee collection field is cleared. The currency
				' collection for the same linking entity has its own flag and stays loaded.
				If _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (_employeeCollectionViaEmployeeSalaryDetail IsNot Nothing) Then
					_employeeCollectionViaEmployeeSalaryDetail.Clear()
				End If
				_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		Public Overridable ReadOnly Property EmployeeCollectionViaEmployeeReceiptVoucher() As EmployeeCollection
			Get
				Return GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				' If this flag is written False while the employee collection field was never
				' assigned, nothing is cleared and the flag simply becomes False.
				If _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso (_employeeCollectionViaEmployeeReceiptVoucher IsNot Nothing) Then
					_employeeCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' Because this getter is Overridable, an override in a subclass replaces this behaviour
		''' for every caller going through the base type.
		''' </summary>
		Public Overridable ReadOnly Property EmployeePurposeCollectionViaEmployeeReceiptVoucher() As EmployeePurposeCollection
			Get
				Return GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				' Clears the receipt voucher employee purpose collection only. The payment voucher
				' employee purpose collection just below needs its own flag set to False.
				If _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso (_employeePurposeCollectionViaEmployeeReceiptVoucher IsNot Nothing) Then
					_employeePurposeCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property EmployeePurposeCollectionViaEmployeePaymentVoucher() As EmployeePurposeCollection
			Get
				Return GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				If _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso (_employeePurposeCollectionViaEmployeePaymentVoucher IsNot Nothing) Then
					_employeePurposeCollectionViaEmployeePaymentVoucher.Clear()
				End If
				_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>
		''' This salary collection has its own field. It is held separately from the currency and
		''' employee collections that share the salary detail linking entity.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeSalaryCollectionViaEmployeeSalaryDetail() As EmployeeSalaryCollection
			Get
				Return GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail
			End Get
			Set(value As Boolean)
				_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail
			End Get
			Set(value As Boolean)
				' Example: the flag is True and the salary collection holds 3 entries, so writing
				' False empties it. Writing False again finds the stored value already False and
				' does nothing more.
				If _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (_employeeSalaryCollectionViaEmployeeSalaryDetail IsNot Nothing) Then
					_employeeSalaryCollectionViaEmployeeSalaryDetail.Clear()
				End If
				_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		''' <summary>
		''' The withdrawal payee collection below is a separate object with separate flags.
		''' </summary>
		Public Overridable ReadOnly Property PayeeCollectionViaMiscellaneousPayment() As PayeeCollection
			Get
				Return GetMultiPayeeCollectionViaMiscellaneousPayment(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPayeeCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchPayeeCollectionViaMiscellaneousPayment
			End Get
			Set(value As Boolean)
				_alwaysFetchPayeeCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPayeeCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alreadyFetchedPayeeCollectionViaMiscellaneousPayment
			End Get
			Set(value As Boolean)
				' Applies the same guard as the other setters to the miscellaneous payment payee
				' collection. The withdrawal payee collection is not touched.
				If _alreadyFetchedPayeeCollectionViaMiscellaneousPayment AndAlso Not value AndAlso (_payeeCollectionViaMiscellaneousPayment IsNot Nothing) Then
					_payeeCollectionViaMiscellaneousPayment.Clear()
				End If
				_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		Public Overridable ReadOnly Property PayeeCollectionViaWithdrawal() As PayeeCollection
			Get
				Return GetMultiPayeeCollectionViaWithdrawal(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPayeeCollectionViaWithdrawal() As Boolean
			Get
				Return _alwaysFetchPayeeCollectionViaWithdrawal
			End Get
			Set(value As Boolean)
				_alwaysFetchPayeeCollectionViaWithdrawal = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPayeeCollectionViaWithdrawal() As Boolean
			Get
				Return _alreadyFetchedPayeeCollectionViaWithdrawal
			End Get
			Set(value As Boolean)
				' Within this file, writing False here is the only path that empties the
				' withdrawal payee collection.
				If _alreadyFetchedPayeeCollectionViaWithdrawal AndAlso Not value AndAlso (_payeeCollectionViaWithdrawal IsNot Nothing) Then
					_payeeCollectionViaWithdrawal.Clear()
				End If
				_alreadyFetchedPayeeCollectionViaWithdrawal = value
			End Set
		End Property

		''' <summary>
		''' The first of four PaymentTypeCollection getters. Each one is read-only and is obtained
		''' through its own GetMulti call on every read.
		''' </summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaCustomerPaymentVoucher() As PaymentTypeCollection
			Get
				Return GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher
			End Get
			Set(value As Boolean)
				If _alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (_paymentTypeCollectionViaCustomerPaymentVoucher IsNot Nothing) Then
					_paymentTypeCollectionViaCustomerPaymentVoucher.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property PaymentTypeCollectionViaWithdrawal() As PaymentTypeCollection
			Get
				Return GetMultiPaymentTypeCollectionViaWithdrawal(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaWithdrawal() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaWithdrawal
			End Get
			Set(value As Boolean)
				_alwaysFetchPaymentTypeCollectionViaWithdrawal = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaWithdrawal() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaWithdrawal
			End Get
			Set(value As Boolean)
				' A write of True over True leaves the withdrawal payment-type collection and its
				' flag exactly as they were.
				If _alreadyFetchedPaymentTypeCollectionViaWithdrawal AndAlso Not value AndAlso (_paymentTypeCollectionViaWithdrawal IsNot Nothing) Then
					_paymentTypeCollectionViaWithdrawal.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaWithdrawal = value
			End Set
		End Property

		Public Overridable ReadOnly Property PaymentTypeCollectionViaVendorReceiptVoucher() As PaymentTypeCollection
			Get
				Return GetMultiPaymentTypeCollectionViaVendorReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher
			End Get
			Set(value As Boolean)
				' The guard and the order of operations match the other setters: Clear runs before
				' the new value is saved.
				If _alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher AndAlso Not value AndAlso (_paymentTypeCollectionViaVendorReceiptVoucher IsNot Nothing) Then
					_paymentTypeCollectionViaVendorReceiptVoucher.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' The last collection getter in this region. Like the others, it passes False to its
		''' GetMulti method.
		''' </summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaMiscellaneousPayment() As PaymentTypeCollection
			Get
				Return GetMultiPaymentTypeCollectionViaMiscellaneousPayment(False)
			End Get
		End Property

		''' <summary>
		''' A plain stored flag for the miscellaneous payment payment-type collection.
		''' Browsable(False) keeps it off designer grids.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment
			End Get
			Set(value As Boolean)
				' Stores the value directly and has no effect on the payment-type collection.
				' Unlike the AlreadyFetched setters, writing False here never triggers a Clear.
				_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment = value
			End Set
		End Property
#End Region

    End Class
End Namespace
