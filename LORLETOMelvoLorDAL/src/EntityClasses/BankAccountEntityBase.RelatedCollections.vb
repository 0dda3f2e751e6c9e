' Exposes the collections of entities related to a bank account. Some are direct relations, such
' as salary details, miscellaneous payments and revenues, vendor vouchers and withdrawals. Others
' are reached through an intermediate entity, such as cheques, banks and cash accounts found via
' vouchers, payments or withdrawals. Each relation except the last has three members that share
' one backing collection field and two backing flags: an Overridable read-only getter that hands
' off to its GetMulti method with False, an AlwaysFetch flag stored as given, and an
' AlreadyFetched flag whose setter empties the held collection when the flag is switched off. The
' clearing step runs before the flag is rewritten, so its guard sees the old value.
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	Partial Public MustInherit Class BankAccountEntityBase
		Inherits CommonEntityBase

		''' <summary>
		''' Reading this property calls GetMultiEmployeeSalaryDetail with False and returns that
		''' result unchanged. Because it is Overridable, a derived entity class can change how the
		''' collection is obtained while the flag properties below keep working on the same backing
		''' fields.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeSalaryDetail() As EmployeeSalaryDetailCollection
			Get
				Return GetMultiEmployeeSalaryDetail(False)
			End Get
		End Property

		''' <summary>
		''' Browsable(False) from System.ComponentModel keeps this flag out of design-time property
		''' grids and similar property browsers, so it is meant to be set from code, not from a
		''' designer.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeSalaryDetail() As Boolean
			Get
				' Plain read of the backing field. Reading the flag never fetches anything or
				' touches the collection.
				Return _alwaysFetchEmployeeSalaryDetail
			End Get
			Set
				' Stored as given with no side effects, unlike the AlreadyFetched setter below,
				' which can empty a collection.
				_alwaysFetchEmployeeSalaryDetail = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedEmployeeSalaryDetail
			End Get
			Set
				' All three tests must hold: the flag is currently True, the new value is False,
				' and a collection object exists. Example: flag True, value False, collection
				' holding 4 entities, so Clear empties it and the flag then becomes False. If the
				' flag is True and the value is True, or the flag is already False, the collection
				' is left alone. If the collection is Nothing, the clear is skipped and only the
				' flag changes.
				If _alreadyFetchedEmployeeSalaryDetail AndAlso Not value AndAlso _employeeSalaryDetail IsNot Nothing Then
					' The cast to CollectionCore(Of EmployeeSalaryDetailEntity) lets Clear run on
					' that library base type. If the field held an object of another type, CType
					' would throw InvalidCastException here, before the flag is changed.
					CType(_employeeSalaryDetail, CollectionCore(Of EmployeeSalaryDetailEntity)).Clear()
				End If 
				' Assigned only after the clear, because the guard above must read the old True
				' value. If this assignment moved above the If, the first test could never pass on
				' a True-to-False change and stale entities would stay in the collection.
				_alreadyFetchedEmployeeSalaryDetail = value
			End Set
		End Property

		''' <summary>
		''' Same hand-off as EmployeeSalaryDetail: the getter returns
		''' GetMultiMiscellaneousPayment(False) and keeps no state of its own in this property.
		''' </summary>
		Public Overridable ReadOnly Property MiscellaneousPayment() As MiscellaneousPaymentCollection
			Get
				Return GetMultiMiscellaneousPayment(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchMiscellaneousPayment
			End Get
			Set
				' Changing this flag never touches _miscellaneousPayment. Only the
				' AlreadyFetchedMiscellaneousPayment setter can empty it.
				_alwaysFetchMiscellaneousPayment = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedMiscellaneousPayment() As Boolean
			Get
				Return _alreadyFetchedMiscellaneousPayment
			End Get
			Set
				' Clear empties the existing object in place instead of replacing it, so after a
				' True-to-False reset, _miscellaneousPayment keeps the same reference with zero
				' entries.
				If _alreadyFetchedMiscellaneousPayment AndAlso Not value AndAlso _miscellaneousPayment IsNot Nothing Then
					CType(_miscellaneousPayment, CollectionCore(Of MiscellaneousPaymentEntity)).Clear()
				End If 
				' Setting the flag back to True after a reset does not reload anything here. It
				' only records the new value.
				_alreadyFetchedMiscellaneousPayment = value
			End Set
		End Property

		''' <summary>
		''' The getter passes False to GetMultiMiscellaneousRevenue, like every relation getter in
		''' this class.
		''' </summary>
		Public Overridable ReadOnly Property MiscellaneousRevenue() As MiscellaneousRevenueCollection
			Get
				Return GetMultiMiscellaneousRevenue(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchMiscellaneousRevenue() As Boolean
			Get
				Return _alwaysFetchMiscellaneousRevenue
			End Get
			Set
				' Independent of the AlreadyFetched flag: the two flags are stored in separate
				' fields, and writing one never changes the other.
				_alwaysFetchMiscellaneousRevenue = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedMiscellaneousRevenue() As Boolean
			Get
				Return _alreadyFetchedMiscellaneousRevenue
			End Get
			Set
				' Assigning True while the flag is already True leaves the collection untouched.
				' Repeating the same value, True or False, never clears anything.
				If _alreadyFetchedMiscellaneousRevenue AndAlso Not value AndAlso _miscellaneousRevenue IsNot Nothing Then
					' The cast is to CollectionCore(Of MiscellaneousRevenueEntity), which matches
					' the element type of the MiscellaneousRevenueCollection exposed above.
					CType(_miscellaneousRevenue, CollectionCore(Of MiscellaneousRevenueEntity)).Clear()
				End If 
				' The flag is written even when the collection is Nothing, so the flag can read
				' False while no collection object exists.
				_alreadyFetchedMiscellaneousRevenue = value
			End Set
		End Property

		''' <summary>
		''' The getter returns whatever GetMultiVendorPaymentVoucher(False) yields. The property has
		''' no setter, so callers cannot swap the collection through it.
		''' </summary>
		Public Overridable ReadOnly Property VendorPaymentVoucher() As VendorPaymentVoucherCollection
			Get
				Return GetMultiVendorPaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchVendorPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchVendorPaymentVoucher
			End Get
			Set
				' Stored without any check. True and False are both accepted at any time.
				_alwaysFetchVendorPaymentVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedVendorPaymentVoucher
			End Get
			Set
				' Example: the flag is False and the caller sets False. The first test fails,
				' AndAlso stops there, and any held vouchers stay in place.
				If _alreadyFetchedVendorPaymentVoucher AndAlso Not value AndAlso _vendorPaymentVoucher IsNot Nothing Then
					CType(_vendorPaymentVoucher, CollectionCore(Of VendorPaymentVoucherEntity)).Clear()
				End If 
				' The final assignment runs on every path through the setter, whether or not Clear
				' ran.
				_alreadyFetchedVendorPaymentVoucher = value
			End Set
		End Property

		''' <summary>
		''' The getter passes False to GetMultiVendorReceiptVoucher and returns its result
		''' unchanged.
		''' </summary>
		Public Overridable ReadOnly Property VendorReceiptVoucher() As VendorReceiptVoucherCollection
			Get
				Return GetMultiVendorReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchVendorReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchVendorReceiptVoucher
			End Get
			Set
				_alwaysFetchVendorReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedVendorReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedVendorReceiptVoucher
			End Get
			Set
				' Only a True-to-False change with a non-Nothing collection reaches Clear. Every
				' other combination of old value, new value and collection state just stores the
				' flag.
				If _alreadyFetchedVendorReceiptVoucher AndAlso Not value AndAlso _vendorReceiptVoucher IsNot Nothing Then
					CType(_vendorReceiptVoucher, CollectionCore(Of VendorReceiptVoucherEntity)).Clear()
				End If 
				' Written after the possible clear so the guard above saw the old value.
				_alreadyFetchedVendorReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' The getter returns GetMultiWithdrawal(False). Because it is Overridable, derived classes
		''' may change this while the flags below keep their behaviour.
		''' </summary>
		Public Overridable ReadOnly Property Withdrawal() As WithdrawalCollection
			Get
				Return GetMultiWithdrawal(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchWithdrawal() As Boolean
			Get
				Return _alwaysFetchWithdrawal
			End Get
			Set
				_alwaysFetchWithdrawal = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedWithdrawal() As Boolean
			Get
				Return _alreadyFetchedWithdrawal
			End Get
			Set
				' Same reset rule as the other relations: switching the flag off empties the
				' withdrawals held in _withdrawal, and switching it on changes only the flag.
				If _alreadyFetchedWithdrawal AndAlso Not value AndAlso _withdrawal IsNot Nothing Then
					CType(_withdrawal, CollectionCore(Of WithdrawalEntity)).Clear()
				End If 
				' Stored last, after the clear decision has used the previous value.
				_alreadyFetchedWithdrawal = value
			End Set
		End Property

		''' <summary>
		''' This is the first relation reached through an intermediate entity: cheques linked to
		''' this account through salary detail rows. It is read-only, and the getter returns
		''' GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(False).
		''' </summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaEmployeeSalaryDetail() As AccountChequeCollection
			Get
				Return GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail
			End Get
			Set
				' Each intermediate relation has its own AlwaysFetch field. Setting this one does
				' not affect the flags of the other AccountCheque collections.
				_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail
			End Get
			Set
				' AndAlso short-circuits. When the current flag is False, the remaining two tests
				' are not evaluated.
				If _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso _accountChequeCollectionViaEmployeeSalaryDetail IsNot Nothing Then
					' Every AccountCheque relation casts to the same CollectionCore(Of
					' AccountChequeEntity) type, but each clears only its own backing field.
					' Resetting this flag leaves the cheques held by the other via-relations
					' intact.
					CType(_accountChequeCollectionViaEmployeeSalaryDetail, CollectionCore(Of AccountChequeEntity)).Clear()
				End If 
				' Assigned after the clear, as in every AlreadyFetched setter here.
				_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		''' <summary>
		''' Cheques reached through withdrawals. The getter passes False to
		''' GetMultiAccountChequeCollectionViaWithdrawal.
		''' </summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaWithdrawal() As AccountChequeCollection
			Get
				Return GetMultiAccountChequeCollectionViaWithdrawal(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaWithdrawal() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaWithdrawal
			End Get
			Set
				_alwaysFetchAccountChequeCollectionViaWithdrawal = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaWithdrawal() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaWithdrawal
			End Get
			Set
				' Example: the flag is True, the caller sets False, and
				' _accountChequeCollectionViaWithdrawal holds 2 cheques. Clear leaves 0 cheques in
				' that collection, then the flag becomes False.
				If _alreadyFetchedAccountChequeCollectionViaWithdrawal AndAlso Not value AndAlso _accountChequeCollectionViaWithdrawal IsNot Nothing Then
					CType(_accountChequeCollectionViaWithdrawal, CollectionCore(Of AccountChequeEntity)).Clear()
				End If 
				_alreadyFetchedAccountChequeCollectionViaWithdrawal = value
			End Set
		End Property

		''' <summary>
		''' Cheques reached through miscellaneous payments. The result comes straight from
		''' GetMultiAccountChequeCollectionViaMiscellaneousPayment(False).
		''' </summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaMiscellaneousPayment() As AccountChequeCollection
			Get
				Return GetMultiAccountChequeCollectionViaMiscellaneousPayment(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaMiscellaneousPayment
			End Get
			Set
				_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment
			End Get
			Set
				' A Nothing collection skips the clear, so resetting the flag before any
				' collection exists is harmless and only updates the flag.
				If _alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment AndAlso Not value AndAlso _accountChequeCollectionViaMiscellaneousPayment IsNot Nothing Then
					CType(_accountChequeCollectionViaMiscellaneousPayment, CollectionCore(Of AccountChequeEntity)).Clear()
				End If 
				_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		''' <summary>
		''' Cheques reached through employee payment vouchers. The getter is read-only and
		''' Overridable, like the others.
		''' </summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaEmployeePaymentVoucher() As AccountChequeCollection
			Get
				Return GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher
			End Get
			Set
				_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher
			End Get
			Set
				' The reset rule matches the other relations: the collection is emptied only when
				' the flag goes from True to False.
				If _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso _accountChequeCollectionViaEmployeePaymentVoucher IsNot Nothing Then
					CType(_accountChequeCollectionViaEmployeePaymentVoucher, CollectionCore(Of AccountChequeEntity)).Clear()
				End If 
				_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>
		''' Cheques reached through vendor payment vouchers. The getter delegates to
		''' GetMultiAccountChequeCollectionViaVendorPaymentVoucher(False).
		''' </summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaVendorPaymentVoucher() As AccountChequeCollection
			Get
				Return GetMultiAccountChequeCollectionViaVendorPaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher
			End Get
			Set
				_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher
			End Get
			Set
				' Clearing empties this one collection in place. The reference in
				' _accountChequeCollectionViaVendorPaymentVoucher is kept.
				If _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso _accountChequeCollectionViaVendorPaymentVoucher IsNot Nothing Then
					CType(_accountChequeCollectionViaVendorPaymentVoucher, CollectionCore(Of AccountChequeEntity)).Clear()
				End If 
				_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		''' <summary>
		''' Cheques reached through customer payment vouchers. This is the last of the AccountCheque
		''' via-relations.
		''' </summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaCustomerPaymentVoucher() As AccountChequeCollection
			Get
				Return GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher
			End Get
			Set
				_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher
			End Get
			Set
				' The same three-part guard is used here. Only the field names differ from the
				' other AccountCheque setters.
				If _alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso _accountChequeCollectionViaCustomerPaymentVoucher IsNot Nothing Then
					CType(_accountChequeCollectionViaCustomerPaymentVoucher, CollectionCore(Of AccountChequeEntity)).Clear()
				End If 
				_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = value
			End Set
		End Property

		''' <summary>
		''' Banks reached through miscellaneous revenue rows. The getter returns
		''' GetMultiBankCollectionViaMiscellaneousRevenue(False).
		''' </summary>
		Public Overridable ReadOnly Property BankCollectionViaMiscellaneousRevenue() As BankCollection
			Get
				Return GetMultiBankCollectionViaMiscellaneousRevenue(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return _alwaysFetchBankCollectionViaMiscellaneousRevenue
			End Get
			Set
				_alwaysFetchBankCollectionViaMiscellaneousRevenue = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return _alreadyFetchedBankCollectionViaMiscellaneousRevenue
			End Get
			Set
				' The cast on the next line targets CollectionCore(Of BankEntity), the element
				' type shared by all the Bank via-relations, each of which has its own field.
				If _alreadyFetchedBankCollectionViaMiscellaneousRevenue AndAlso Not value AndAlso _bankCollectionViaMiscellaneousRevenue IsNot Nothing Then
					CType(_bankCollectionViaMiscellaneousRevenue, CollectionCore(Of BankEntity)).Clear()
				End If 
				' Written after the clear check, so the check read the previous value.
				_alreadyFetchedBankCollectionViaMiscellaneousRevenue = value
			End Set
		End Property

		''' <summary>
		''' Banks reached through employee receipt vouchers. The getter is read-only and delegates
		''' with False.
		''' </summary>
		Public Overridable ReadOnly Property BankCollectionViaEmployeeReceiptVoucher() As BankCollection
			Get
				Return GetMultiBankCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchBankCollectionViaEmployeeReceiptVoucher
			End Get
			Set
				_alwaysFetchBankCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher
			End Get
			Set
				' Switching the flag off empties only _bankCollectionViaEmployeeReceiptVoucher.
				' The other bank collections keep their entities.
				If _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso _bankCollectionViaEmployeeReceiptVoucher IsNot Nothing Then
					CType(_bankCollectionViaEmployeeReceiptVoucher, CollectionCore(Of BankEntity)).Clear()
				End If 
				_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' Banks reached through customer receipt vouchers. The getter passes False to
		''' GetMultiBankCollectionViaCustomerReceiptVoucher.
		''' </summary>
		Public Overridable ReadOnly Property BankCollectionViaCustomerReceiptVoucher() As BankCollection
			Get
				Return GetMultiBankCollectionViaCustomerReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchBankCollectionViaCustomerReceiptVoucher
			End Get
			Set
				_alwaysFetchBankCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedBankCollectionViaCustomerReceiptVoucher
			End Get
			Set
				' Example: the flag is True and the caller sets True again. The second test fails
				' and nothing is cleared.
				If _alreadyFetchedBankCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso _bankCollectionViaCustomerReceiptVoucher IsNot Nothing Then
					CType(_bankCollectionViaCustomerReceiptVoucher, CollectionCore(Of BankEntity)).Clear()
				End If 
				_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' Banks reached through vendor receipt vouchers. The getter is read-only and Overridable.
		''' </summary>
		Public Overridable ReadOnly Property BankCollectionViaVendorReceiptVoucher() As BankCollection
			Get
				Return GetMultiBankCollectionViaVendorReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchBankCollectionViaVendorReceiptVoucher
			End Get
			Set
				_alwaysFetchBankCollectionViaVendorReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedBankCollectionViaVendorReceiptVoucher
			End Get
			Set
				' Same True-to-False reset rule, applied to
				' _bankCollectionViaVendorReceiptVoucher.
				If _alreadyFetchedBankCollectionViaVendorReceiptVoucher AndAlso Not value AndAlso _bankCollectionViaVendorReceiptVoucher IsNot Nothing Then
					CType(_bankCollectionViaVendorReceiptVoucher, CollectionCore(Of BankEntity)).Clear()
				End If 
				_alreadyFetchedBankCollectionViaVendorReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' Banks reached through vendor payment vouchers. This is the last of the Bank
		''' via-relations.
		''' </summary>
		Public Overridable ReadOnly Property BankCollectionViaVendorPaymentVoucher() As BankCollection
			Get
				Return GetMultiBankCollectionViaVendorPaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchBankCollectionViaVendorPaymentVoucher
			End Get
			Set
				_alwaysFetchBankCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedBankCollectionViaVendorPaymentVoucher
			End Get
			Set
				' A Nothing collection skips Clear, so the flag can be reset before this
				' collection was ever created.
				If _alreadyFetchedBankCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso _bankCollectionViaVendorPaymentVoucher IsNot Nothing Then
					CType(_bankCollectionViaVendorPaymentVoucher, CollectionCore(Of BankEntity)).Clear()
				End If 
				_alreadyFetchedBankCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		''' <summary>
		''' This is the first of the CashAccount via-relations: cash accounts reached through
		''' miscellaneous revenue rows. The getter delegates with False.
		''' </summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaMiscellaneousRevenue() As CashAccountCollection
			Get
				Return GetMultiCashAccountCollectionViaMiscellaneousRevenue(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaMiscellaneousRevenue
			End Get
			Set
				_alwaysFetchCashAccountCollectionViaMiscellaneousRevenue = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue
			End Get
			Set
				' The cast on the next line targets CollectionCore(Of CashAccountEntity), shared
				' by every CashAccount via-relation, while each relation clears only its own
				' field.
				If _alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue AndAlso Not value AndAlso _cashAccountCollectionViaMiscellaneousRevenue IsNot Nothing Then
					CType(_cashAccountCollectionViaMiscellaneousRevenue, CollectionCore(Of CashAccountEntity)).Clear()
				End If 
				_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = value
			End Set
		End Property

		''' <summary>
		''' Cash accounts reached through salary detail rows. The getter returns
		''' GetMultiCashAccountCollectionViaEmployeeSalaryDetail(False).
		''' </summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaEmployeeSalaryDetail() As CashAccountCollection
			Get
				Return GetMultiCashAccountCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail
			End Get
			Set
				_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail
			End Get
			Set
				' Resetting this flag leaves the AccountCheque collection reached through the same
				' salary detail rows untouched, because that collection has its own field and
				' flag.
				If _alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso _cashAccountCollectionViaEmployeeSalaryDetail IsNot Nothing Then
					CType(_cashAccountCollectionViaEmployeeSalaryDetail, CollectionCore(Of CashAccountEntity)).Clear()
				End If 
				_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		''' <summary>
		''' Cash accounts reached through miscellaneous payments. The getter is read-only.
		''' </summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaMiscellaneousPayment() As CashAccountCollection
			Get
				Return GetMultiCashAccountCollectionViaMiscellaneousPayment(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaMiscellaneousPayment
			End Get
			Set
				_alwaysFetchCashAccountCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaMiscellaneousPayment
			End Get
			Set
				' The collection is emptied only when a True flag is set to False and a collection
				' object exists.
				If _alreadyFetchedCashAccountCollectionViaMiscellaneousPayment AndAlso Not value AndAlso _cashAccountCollectionViaMiscellaneousPayment IsNot Nothing Then
					CType(_cashAccountCollectionViaMiscellaneousPayment, CollectionCore(Of CashAccountEntity)).Clear()
				End If 
				_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		''' <summary>
		''' Cash accounts reached through employee receipt vouchers. The getter delegates with
		''' False.
		''' </summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaEmployeeReceiptVoucher() As CashAccountCollection
			Get
				Return GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set
				_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set
				' Same guard and clear-before-assign order as the other AlreadyFetched setters.
				If _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso _cashAccountCollectionViaEmployeeReceiptVoucher IsNot Nothing Then
					CType(_cashAccountCollectionViaEmployeeReceiptVoucher, CollectionCore(Of CashAccountEntity)).Clear()
				End If 
				_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' Cash accounts reached through customer payment vouchers. The getter is Overridable and
		''' read-only.
		''' </summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaCustomerPaymentVoucher() As CashAccountCollection
			Get
				Return GetMultiCashAccountCollectionViaCustomerPaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher
			End Get
			Set
				_alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher
			End Get
			Set
				' Example: the flag is False and the caller sets True. The first test fails,
				' nothing is cleared, and the flag becomes True.
				If _alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso _cashAccountCollectionViaCustomerPaymentVoucher IsNot Nothing Then
					CType(_cashAccountCollectionViaCustomerPaymentVoucher, CollectionCore(Of CashAccountEntity)).Clear()
				End If 
				_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = value
			End Set
		End Property

		''' <summary>
		''' Cash accounts reached through withdrawals. The getter returns
		''' GetMultiCashAccountCollectionViaWithdrawal(False).
		''' </summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaWithdrawal() As CashAccountCollection
			Get
				Return GetMultiCashAccountCollectionViaWithdrawal(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaWithdrawal() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaWithdrawal
			End Get
			Set
				_alwaysFetchCashAccountCollectionViaWithdrawal = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaWithdrawal() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaWithdrawal
			End Get
			Set
				' Emptying this collection does not affect AccountChequeCollectionViaWithdrawal,
				' which has its own field and flag.
				If _alreadyFetchedCashAccountCollectionViaWithdrawal AndAlso Not value AndAlso _cashAccountCollectionViaWithdrawal IsNot Nothing Then
					CType(_cashAccountCollectionViaWithdrawal, CollectionCore(Of CashAccountEntity)).Clear()
				End If 
				_alreadyFetchedCashAccountCollectionViaWithdrawal = value
			End Set
		End Property

		''' <summary>
		''' Cash accounts reached through vendor receipt vouchers. The getter delegates with False.
		''' </summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaVendorReceiptVoucher() As CashAccountCollection
			Get
				Return GetMultiCashAccountCollectionViaVendorReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaVendorReceiptVoucher
			End Get
			Set
				_alwaysFetchCashAccountCollectionViaVendorReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher
			End Get
			Set
				' Clear runs on the existing object, so the reference in
				' _cashAccountCollectionViaVendorReceiptVoucher survives the reset.
				If _alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher AndAlso Not value AndAlso _cashAccountCollectionViaVendorReceiptVoucher IsNot Nothing Then
					CType(_cashAccountCollectionViaVendorReceiptVoucher, CollectionCore(Of CashAccountEntity)).Clear()
				End If 
				_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' Cash accounts reached through customer receipt vouchers. The getter is read-only.
		''' </summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaCustomerReceiptVoucher() As CashAccountCollection
			Get
				Return GetMultiCashAccountCollectionViaCustomerReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher
			End Get
			Set
				_alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher
			End Get
			Set
				' The flag is reset with the same True-to-False rule. A Nothing collection is
				' skipped.
				If _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso _cashAccountCollectionViaCustomerReceiptVoucher IsNot Nothing Then
					CType(_cashAccountCollectionViaCustomerReceiptVoucher, CollectionCore(Of CashAccountEntity)).Clear()
				End If 
				_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' Cash accounts reached through employee payment vouchers. The getter passes False to its
		''' GetMulti method.
		''' </summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaEmployeePaymentVoucher() As CashAccountCollection
			Get
				Return GetMultiCashAccountCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher
			End Get
			Set
				_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher
			End Get
			Set
				' This is the last AlreadyFetched setter in the class, and it follows the same
				' order: the clear decision uses the old value, then the new value is stored.
				If _alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso _cashAccountCollectionViaEmployeePaymentVoucher IsNot Nothing Then
					CType(_cashAccountCollectionViaEmployeePaymentVoucher, CollectionCore(Of CashAccountEntity)).Clear()
				End If 
				_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>
		''' This relation is getter-only. Reading it returns
		''' GetMultiCashAccountCollectionViaBankDepositCash(False), and unlike every relation above
		''' it, no AlwaysFetch or AlreadyFetched property is paired with it here.
		''' </summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaBankDepositCash() As CashAccountCollection
			Get
				Return GetMultiCashAccountCollectionViaBankDepositCash(False)
			End Get
		End Property

	End Class 
End Namespace
