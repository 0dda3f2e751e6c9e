' Exposes the related collections of a cash account entity as properties, and keeps two Boolean
' switches per relation that are hidden from design-time property browsers. Each collection
' property hands off to its own GetMulti method with the argument False, so any loading logic
' lives in that method and not here. The AlwaysFetch switches only store a value. Each
' AlreadyFetched setter also empties its backing collection when the switch is turned off after
' having been on. All of this is per-instance state held in fields of this partial class, and the
' switches of one relation read and change only that relation's field and flags.
Imports System.ComponentModel

Namespace EntityClasses
	Partial Public MustInherit Class CashAccountEntityBase
		Inherits CommonEntityBase

		''' <summary>
		''' Browsable(False) from System.ComponentModel keeps this flag out of property grids and
		''' similar designer views, but code can still read and write it normally.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerAssetSale() As Boolean
			Get
				' Returns the stored flag as is. Reading it starts no fetch and does not look at
				' the collection.
				Return _alreadyFetchedCustomerAssetSale
			End Get
			Set
				' The Set block has no parameter list, so Visual Basic supplies the implicit value
				' parameter. Clear runs only on a True-to-False change with a collection present.
				' Old True, new False, field set: Clear, then store False. Old False, new False:
				' no Clear. Old True, new True: no Clear. Old True, new False, field Nothing: no
				' Clear, just store False.
				If _alreadyFetchedCustomerAssetSale AndAlso Not value AndAlso (Not _customerAssetSale Is Nothing) Then
					' The field is not set to Nothing here, so after Clear it still refers to the
					' same collection object it held before.
					_customerAssetSale.Clear()
				End If
				' The flag is written after the optional Clear and in every branch, including when
				' the new value equals the old one.
				_alreadyFetchedCustomerAssetSale = value
			End Set
		End Property

		''' <summary>
		''' Overridable lets a derived entity class change how the collection is obtained. This
		''' version returns whatever GetMultiCustomerPaymentVoucher(False) returns and adds no
		''' caching or null check of its own.
		''' </summary>
		Public Overridable ReadOnly Property CustomerPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerPaymentVoucherCollection
			Get
				' False is passed unconditionally, so reading this property never requests
				' whatever GetMultiCustomerPaymentVoucher does when given True.
				Return GetMultiCustomerPaymentVoucher(False)
			End Get
		End Property

		''' <summary>
		''' Like the other AlwaysFetch switches, this one is hidden from designers and its accessors
		''' have no side effects. The setter only records the caller's choice in
		''' _alwaysFetchCustomerPaymentVoucher.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchCustomerPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Stores the value without comparing it to the old one or touching
				' _customerPaymentVoucher, so turning this on does not load anything by itself.
				_alwaysFetchCustomerPaymentVoucher = value
			End Set
		End Property

		''' <summary>
		''' Pairs with AlwaysFetchCustomerPaymentVoucher but differs from it: this setter can empty
		''' _customerPaymentVoucher, while the AlwaysFetch setter never touches the collection.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCustomerPaymentVoucher
			End Get
			Set
				' AndAlso short-circuits, so the field check at the end runs only when the flag is
				' really being turned off from True. Assigning True stops at Not value.
				If _alreadyFetchedCustomerPaymentVoucher AndAlso Not value AndAlso (Not _customerPaymentVoucher Is Nothing) Then
					' Emptying on reset means a collection marked as not fetched does not keep its
					' earlier contents.
					_customerPaymentVoucher.Clear()
				End If
				' Written last so the flag holds the caller's value even when Clear was skipped.
				_alreadyFetchedCustomerPaymentVoucher = value
			End Set
		End Property

		''' <summary>
		''' The return type is CustomerReceiptVoucherCollection. The getter adds nothing beyond the
		''' GetMulti call.
		''' </summary>
		Public Overridable ReadOnly Property CustomerReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReceiptVoucherCollection
			Get
				Return GetMultiCustomerReceiptVoucher(False)
			End Get
		End Property

		''' <summary>
		''' Hidden, side-effect-free switch for the customer receipt voucher relation. Setting it to
		''' either value changes only _alwaysFetchCustomerReceiptVoucher.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCustomerReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCustomerReceiptVoucher
			End Get
			Set
				' Suppose the flag was True and _customerReceiptVoucher is set. Assigning False
				' calls Clear and then stores False. Assigning True again afterwards only stores
				' True and does not refill the collection.
				If _alreadyFetchedCustomerReceiptVoucher AndAlso Not value AndAlso (Not _customerReceiptVoucher Is Nothing) Then
					_customerReceiptVoucher.Clear()
				End If
				_alreadyFetchedCustomerReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' Read-only with no setter, so callers cannot swap the collection object through this
		''' property. They can only obtain it via GetMultiCustomerSale(False).
		''' </summary>
		Public Overridable ReadOnly Property CustomerSale() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleCollection
			Get
				Return GetMultiCustomerSale(False)
			End Get
		End Property

		''' <summary>
		''' Within these accessors, _alwaysFetchCustomerSale is read only by the getter, and the
		''' setter does nothing else.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerSale() As Boolean
			Get
				Return _alwaysFetchCustomerSale
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerSale = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerSale() As Boolean
			Get
				Return _alreadyFetchedCustomerSale
			End Get
			Set
				' A Nothing field is tolerated. If no collection exists yet, turning the flag off
				' just stores False, and no method is called on a null reference.
				If _alreadyFetchedCustomerSale AndAlso Not value AndAlso (Not _customerSale Is Nothing) Then
					_customerSale.Clear()
				End If
				_alreadyFetchedCustomerSale = value
			End Set
		End Property

		''' <summary>
		''' Calls GetMultiCustomerServiceSale(False) on every read and keeps no local copy, so each
		''' read returns whatever that method returns at that moment.
		''' </summary>
		Public Overridable ReadOnly Property CustomerServiceSale() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerServiceSaleCollection
			Get
				Return GetMultiCustomerServiceSale(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCustomerServiceSale() As Boolean
			Get
				Return _alwaysFetchCustomerServiceSale
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerServiceSale = value
			End Set
		End Property

		''' <summary>
		''' Turning this flag off after it was on clears _customerServiceSale at once. Code that
		''' resets it should expect the old items to be gone immediately, not only on a later read.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerServiceSale() As Boolean
			Get
				Return _alreadyFetchedCustomerServiceSale
			End Get
			Set
				If _alreadyFetchedCustomerServiceSale AndAlso Not value AndAlso (Not _customerServiceSale Is Nothing) Then
					_customerServiceSale.Clear()
				End If
				_alreadyFetchedCustomerServiceSale = value
			End Set
		End Property

		''' <summary>
		''' Exposes the employee payment voucher collection through
		''' GetMultiEmployeePaymentVoucher(False). Because the property is Overridable, a subclass
		''' may replace this behaviour.
		''' </summary>
		Public Overridable ReadOnly Property EmployeePaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePaymentVoucherCollection
			Get
				Return GetMultiEmployeePaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeePaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>
		''' The reset rule matches the customer relations. A True-to-False change with
		''' _employeePaymentVoucher present empties it, and any other change only stores the value.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeePaymentVoucher
			End Get
			Set
				If _alreadyFetchedEmployeePaymentVoucher AndAlso Not value AndAlso (Not _employeePaymentVoucher Is Nothing) Then
					_employeePaymentVoucher.Clear()
				End If
				_alreadyFetchedEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>
		''' Same delegation shape as the other relation getters, here for the
		''' EmployeeReceiptVoucherCollection type.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection
			Get
				Return GetMultiEmployeeReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeeReceiptVoucher
			End Get
			Set
				' Not _employeeReceiptVoucher Is Nothing reads as Not (_employeeReceiptVoucher Is
				' Nothing), because Is binds tighter than Not in Visual Basic. The last test
				' therefore means the field currently holds a collection.
				If _alreadyFetchedEmployeeReceiptVoucher AndAlso Not value AndAlso (Not _employeeReceiptVoucher Is Nothing) Then
					_employeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' Like every collection property in this class, this getter passes False to its GetMulti
		''' method.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeSalaryDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryDetailCollection
			Get
				Return GetMultiEmployeeSalaryDetail(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchEmployeeSalaryDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeSalaryDetail = value
			End Set
		End Property

		''' <summary>
		''' Hidden from designers. Resetting this flag while _employeeSalaryDetail is present also
		''' clears that collection.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedEmployeeSalaryDetail
			End Get
			Set
				' Only _employeeSalaryDetail is cleared here. The separate AccountCheque and
				' BankAccount collections whose names mention employee salary detail keep their
				' own contents and flags.
				If _alreadyFetchedEmployeeSalaryDetail AndAlso Not value AndAlso (Not _employeeSalaryDetail Is Nothing) Then
					_employeeSalaryDetail.Clear()
				End If
				_alreadyFetchedEmployeeSalaryDetail = value
			End Set
		End Property

		''' <summary>
		''' The miscellaneous payment collection, obtained on each read through
		''' GetMultiMiscellaneousPayment(False).
		''' </summary>
		Public Overridable ReadOnly Property MiscellaneousPayment() As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection
			Get
				Return GetMultiMiscellaneousPayment(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchMiscellaneousPayment
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchMiscellaneousPayment = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedMiscellaneousPayment() As Boolean
			Get
				Return _alreadyFetchedMiscellaneousPayment
			End Get
			Set
				' With the flag True and the field holding a collection, assigning False runs
				' Clear and then stores False. Assigning False a second time finds the flag
				' already False and skips Clear.
				If _alreadyFetchedMiscellaneousPayment AndAlso Not value AndAlso (Not _miscellaneousPayment Is Nothing) Then
					_miscellaneousPayment.Clear()
				End If
				_alreadyFetchedMiscellaneousPayment = value
			End Set
		End Property

		''' <summary>
		''' BankCollectionViaMiscellaneousRevenue and BankAccountCollectionViaMiscellaneousRevenue
		''' are separate properties. Each calls its own GetMulti method, distinct from this one.
		''' </summary>
		Public Overridable ReadOnly Property MiscellaneousRevenue() As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection
			Get
				Return GetMultiMiscellaneousRevenue(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchMiscellaneousRevenue() As Boolean
			Get
				Return _alwaysFetchMiscellaneousRevenue
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchMiscellaneousRevenue = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedMiscellaneousRevenue() As Boolean
			Get
				Return _alreadyFetchedMiscellaneousRevenue
			End Get
			Set
				If _alreadyFetchedMiscellaneousRevenue AndAlso Not value AndAlso (Not _miscellaneousRevenue Is Nothing) Then
					_miscellaneousRevenue.Clear()
				End If
				_alreadyFetchedMiscellaneousRevenue = value
			End Set
		End Property

		''' <summary>
		''' The vendor payment voucher collection, obtained via GetMultiVendorPaymentVoucher(False)
		''' with no further processing.
		''' </summary>
		Public Overridable ReadOnly Property VendorPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection
			Get
				Return GetMultiVendorPaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchVendorPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchVendorPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchVendorPaymentVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedVendorPaymentVoucher
			End Get
			Set
				' Clears _vendorPaymentVoucher on a True-to-False change. The vendor receipt
				' voucher flag and collection are independent and unaffected.
				If _alreadyFetchedVendorPaymentVoucher AndAlso Not value AndAlso (Not _vendorPaymentVoucher Is Nothing) Then
					_vendorPaymentVoucher.Clear()
				End If
				_alreadyFetchedVendorPaymentVoucher = value
			End Set
		End Property

		''' <summary>
		''' Same getter pattern, here returning the VendorReceiptVoucherCollection from its own
		''' GetMulti method.
		''' </summary>
		Public Overridable ReadOnly Property VendorReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection
			Get
				Return GetMultiVendorReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchVendorReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchVendorReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchVendorReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedVendorReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedVendorReceiptVoucher
			End Get
			Set
				' Only this relation's collection is emptied, and only when it exists and the flag
				' was True before the assignment.
				If _alreadyFetchedVendorReceiptVoucher AndAlso Not value AndAlso (Not _vendorReceiptVoucher Is Nothing) Then
					_vendorReceiptVoucher.Clear()
				End If
				_alreadyFetchedVendorReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' AccountChequeCollectionViaWithdrawal below is a different property with its own field
		''' and flags, even though both names mention withdrawal.
		''' </summary>
		Public Overridable ReadOnly Property Withdrawal() As LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection
			Get
				Return GetMultiWithdrawal(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchWithdrawal() As Boolean
			Get
				Return _alwaysFetchWithdrawal
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchWithdrawal = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedWithdrawal() As Boolean
			Get
				Return _alreadyFetchedWithdrawal
			End Get
			Set
				' Resetting this flag empties _withdrawal but leaves
				' _accountChequeCollectionViaWithdrawal and its flag unchanged.
				If _alreadyFetchedWithdrawal AndAlso Not value AndAlso (Not _withdrawal Is Nothing) Then
					_withdrawal.Clear()
				End If
				_alreadyFetchedWithdrawal = value
			End Set
		End Property

		''' <summary>
		''' The next several properties share the AccountChequeCollection return type. Each calls a
		''' different GetMulti method and owns a different backing field.
		''' </summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaWithdrawal() As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			Get
				Return GetMultiAccountChequeCollectionViaWithdrawal(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaWithdrawal() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaWithdrawal
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAccountChequeCollectionViaWithdrawal = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaWithdrawal() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaWithdrawal
			End Get
			Set
				' Clears only _accountChequeCollectionViaWithdrawal. The other AccountCheque
				' fields in this class are not touched by this setter.
				If _alreadyFetchedAccountChequeCollectionViaWithdrawal AndAlso Not value AndAlso (Not _accountChequeCollectionViaWithdrawal Is Nothing) Then
					_accountChequeCollectionViaWithdrawal.Clear()
				End If
				_alreadyFetchedAccountChequeCollectionViaWithdrawal = value
			End Set
		End Property

		''' <summary>
		''' Same return type as the property above, but filled by
		''' GetMultiAccountChequeCollectionViaCustomerPaymentVoucher, so its contents come from that
		''' method alone.
		''' </summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaCustomerPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			Get
				Return GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher
			End Get
			Set
				' A True-to-False change with the field present clears this AccountCheque
				' collection. Assigning True, or False when already False, only stores the value.
				If _alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (Not _accountChequeCollectionViaCustomerPaymentVoucher Is Nothing) Then
					_accountChequeCollectionViaCustomerPaymentVoucher.Clear()
				End If
				_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property AccountChequeCollectionViaEmployeePaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			Get
				Return GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher
			End Get
			Set
				' Independent of the CustomerPaymentVoucher-based AccountCheque flag. Changing one
				' of these two flags never clears the other's collection.
				If _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso (Not _accountChequeCollectionViaEmployeePaymentVoucher Is Nothing) Then
					_accountChequeCollectionViaEmployeePaymentVoucher.Clear()
				End If
				_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property AccountChequeCollectionViaMiscellaneousPayment() As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			Get
				Return GetMultiAccountChequeCollectionViaMiscellaneousPayment(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaMiscellaneousPayment
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment
			End Get
			Set
				' Clearing applies to _accountChequeCollectionViaMiscellaneousPayment only.
				' _miscellaneousPayment keeps its contents even though both relate to
				' miscellaneous payments by name.
				If _alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment AndAlso Not value AndAlso (Not _accountChequeCollectionViaMiscellaneousPayment Is Nothing) Then
					_accountChequeCollectionViaMiscellaneousPayment.Clear()
				End If
				_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		Public Overridable ReadOnly Property AccountChequeCollectionViaVendorPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			Get
				Return GetMultiAccountChequeCollectionViaVendorPaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher
			End Get
			Set
				' The same guard and clear-before-store order as every AlreadyFetched setter in
				' this class, applied to the vendor payment voucher route.
				If _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso (Not _accountChequeCollectionViaVendorPaymentVoucher Is Nothing) Then
					_accountChequeCollectionViaVendorPaymentVoucher.Clear()
				End If
				_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property AccountChequeCollectionViaEmployeeSalaryDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			Get
				Return GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail
			End Get
			Set
				' Turning this off empties the AccountCheque collection reached by way of employee
				' salary detail. The BankAccount collection on the same route is unaffected.
				If _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (Not _accountChequeCollectionViaEmployeeSalaryDetail Is Nothing) Then
					_accountChequeCollectionViaEmployeeSalaryDetail.Clear()
				End If
				_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		''' <summary>
		''' The BankCollection-typed properties that follow work the same way: one GetMulti method,
		''' one field and one pair of flags per relation.
		''' </summary>
		Public Overridable ReadOnly Property BankCollectionViaMiscellaneousRevenue() As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			Get
				Return GetMultiBankCollectionViaMiscellaneousRevenue(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return _alwaysFetchBankCollectionViaMiscellaneousRevenue
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBankCollectionViaMiscellaneousRevenue = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return _alreadyFetchedBankCollectionViaMiscellaneousRevenue
			End Get
			Set
				' Clears _bankCollectionViaMiscellaneousRevenue on a True-to-False change, with a
				' Nothing field tolerated.
				If _alreadyFetchedBankCollectionViaMiscellaneousRevenue AndAlso Not value AndAlso (Not _bankCollectionViaMiscellaneousRevenue Is Nothing) Then
					_bankCollectionViaMiscellaneousRevenue.Clear()
				End If
				_alreadyFetchedBankCollectionViaMiscellaneousRevenue = value
			End Set
		End Property

		Public Overridable ReadOnly Property BankCollectionViaCustomerReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			Get
				Return GetMultiBankCollectionViaCustomerReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchBankCollectionViaCustomerReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBankCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedBankCollectionViaCustomerReceiptVoucher
			End Get
			Set
				' Resets only the customer receipt voucher route to Bank. The vendor and employee
				' receipt voucher routes have separate flags.
				If _alreadyFetchedBankCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (Not _bankCollectionViaCustomerReceiptVoucher Is Nothing) Then
					_bankCollectionViaCustomerReceiptVoucher.Clear()
				End If
				_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property BankCollectionViaVendorReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			Get
				Return GetMultiBankCollectionViaVendorReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchBankCollectionViaVendorReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBankCollectionViaVendorReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedBankCollectionViaVendorReceiptVoucher
			End Get
			Set
				' Identical reset logic for the vendor receipt voucher route. An existing
				' collection is cleared before False is stored.
				If _alreadyFetchedBankCollectionViaVendorReceiptVoucher AndAlso Not value AndAlso (Not _bankCollectionViaVendorReceiptVoucher Is Nothing) Then
					_bankCollectionViaVendorReceiptVoucher.Clear()
				End If
				_alreadyFetchedBankCollectionViaVendorReceiptVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property BankCollectionViaVendorPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			Get
				Return GetMultiBankCollectionViaVendorPaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchBankCollectionViaVendorPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBankCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedBankCollectionViaVendorPaymentVoucher
			End Get
			Set
				' An assignment of False while the flag is already False does nothing beyond
				' storing False again.
				If _alreadyFetchedBankCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso (Not _bankCollectionViaVendorPaymentVoucher Is Nothing) Then
					_bankCollectionViaVendorPaymentVoucher.Clear()
				End If
				_alreadyFetchedBankCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property BankCollectionViaEmployeeReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			Get
				Return GetMultiBankCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchBankCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBankCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher
			End Get
			Set
				' Only _bankCollectionViaEmployeeReceiptVoucher is cleared here.
				' BankAccountCollectionViaEmployeeReceiptVoucher has its own flag.
				If _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso (Not _bankCollectionViaEmployeeReceiptVoucher Is Nothing) Then
					_bankCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' The BankAccountCollection-typed properties below again give one property, method, field
		''' and flag pair per relation.
		''' </summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaEmployeeSalaryDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Get
				Return GetMultiBankAccountCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail
			End Get
			Set
				If _alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (Not _bankAccountCollectionViaEmployeeSalaryDetail Is Nothing) Then
					_bankAccountCollectionViaEmployeeSalaryDetail.Clear()
				End If
				_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		''' <summary>
		''' Read-only accessor for the BankAccount collection named by way of bank cash deposits. It
		''' delegates with False like the rest.
		''' </summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaBankDepositCash() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Get
				Return GetMultiBankAccountCollectionViaBankDepositCash(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaBankDepositCash() As Boolean
			Get
				Return _alwaysFetchBankAccountCollectionViaBankDepositCash
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBankAccountCollectionViaBankDepositCash = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaBankDepositCash() As Boolean
			Get
				Return _alreadyFetchedBankAccountCollectionViaBankDepositCash
			End Get
			Set
				' Clearing on reset keeps _bankAccountCollectionViaBankDepositCash from holding
				' its earlier contents once it is marked as not fetched.
				If _alreadyFetchedBankAccountCollectionViaBankDepositCash AndAlso Not value AndAlso (Not _bankAccountCollectionViaBankDepositCash Is Nothing) Then
					_bankAccountCollectionViaBankDepositCash.Clear()
				End If
				_alreadyFetchedBankAccountCollectionViaBankDepositCash = value
			End Set
		End Property

		Public Overridable ReadOnly Property BankAccountCollectionViaMiscellaneousPayment() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Get
				Return GetMultiBankAccountCollectionViaMiscellaneousPayment(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchBankAccountCollectionViaMiscellaneousPayment
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBankAccountCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alreadyFetchedBankAccountCollectionViaMiscellaneousPayment
			End Get
			Set
				' The same guarded Clear, then store, for the miscellaneous payment route to
				' BankAccount.
				If _alreadyFetchedBankAccountCollectionViaMiscellaneousPayment AndAlso Not value AndAlso (Not _bankAccountCollectionViaMiscellaneousPayment Is Nothing) Then
					_bankAccountCollectionViaMiscellaneousPayment.Clear()
				End If
				_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		Public Overridable ReadOnly Property BankAccountCollectionViaEmployeeReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Get
				Return GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set
				' Clears the BankAccount collection for employee receipt vouchers only when the
				' flag goes from True to False and the field is not Nothing.
				If _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso (Not _bankAccountCollectionViaEmployeeReceiptVoucher Is Nothing) Then
					_bankAccountCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' Returns GetMultiBankAccountCollectionViaMiscellaneousRevenue(False) directly, with no
		''' caching or null handling in the getter itself.
		''' </summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaMiscellaneousRevenue() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Get
				Return GetMultiBankAccountCollectionViaMiscellaneousRevenue(False)
			End Get
		End Property

	End Class
End Namespace
