Imports System
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	Partial Public MustInherit Class CashAccountEntityBase
		Inherits CommonEntityBase

		#Region "Class Property Declarations"
        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesBankAccountCollectionViaMiscellaneousRevenue property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchBankAccountCollectionViaMiscellaneousRevenue() As Boolean
            Get
                ' Reading has no side effect; the value comes straight from the backing field.
                Return _alwaysFetchBankAccountCollectionViaMiscellaneousRevenue
            End Get
            Set(value As Boolean)
                ' Stored as given. Changing it neither clears the BankAccount collection nor
                ' resets AlreadyFetchedBankAccountCollectionViaMiscellaneousRevenue, so a list
                ' that is already loaded stays as it is.
                _alwaysFetchBankAccountCollectionViaMiscellaneousRevenue = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedBankAccountCollectionViaMiscellaneousRevenue() As Boolean
            Get
                ' Reading has no side effect. A True value here says nothing about how many items
                ' the collection holds; it can be True over an empty list.
                Return _alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue
            End Get
            Set(value As Boolean)
                ' Clears only on a change from True to False, and only when a collection instance
                ' exists. For example, with the flag True and 5 items loaded, setting False leaves
                ' 0 items. Setting False again, or setting True, leaves the items alone, and
                ' setting True never loads anything.
                If _alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue AndAlso Not value AndAlso (Not _bankAccountCollectionViaMiscellaneousRevenue Is Nothing) Then
                    ' The existing instance is emptied rather than replaced, so any caller still
                    ' holding the same collection object sees it emptied too.
                    _bankAccountCollectionViaMiscellaneousRevenue.Clear()
                End If

                ' Must come after the check above. If the field were assigned first, the check
                ' would read the new value and never see the old True, so the stale items would
                ' stay.
                _alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiBankAccountCollectionViaEmployeePaymentVoucher. A caller
		''' that needs the other argument must call that method directly. The property is
		''' Overridable, so a derived entity can change what it returns.
		''' </summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaEmployeePaymentVoucher() As BankAccountCollection
			Get
				Return GetMultiBankAccountCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesBankAccountCollectionViaEmployeePaymentVoucher property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchBankAccountCollectionViaEmployeePaymentVoucher() As Boolean
            Get
                ' Reading has no side effect.
                Return _alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher
            End Get
            Set(value As Boolean)
                ' Stored as given. It does not touch the loaded BankAccount list or the
                ' AlreadyFetched flag of the same relation.
                _alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher() As Boolean
            Get
                ' A True value can sit over an empty list.
                Return _alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher
            End Get
            Set(value As Boolean)
                ' The clear runs only on a True-to-False change while the collection field is not
                ' Nothing. If the field is Nothing, only the flag changes.
                If _alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso (Not _bankAccountCollectionViaEmployeePaymentVoucher Is Nothing) Then
                    ' The same instance is emptied in place, so references handed out earlier see
                    ' zero items.
                    _bankAccountCollectionViaEmployeePaymentVoucher.Clear()
                End If

                ' Keep this assignment after the test. The test relies on the old value.
                _alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiBankAccountCollectionViaVendorReceiptVoucher. The
		''' property is Overridable.
		''' </summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaVendorReceiptVoucher() As BankAccountCollection
			Get
				Return GetMultiBankAccountCollectionViaVendorReceiptVoucher(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesBankAccountCollectionViaVendorReceiptVoucher property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchBankAccountCollectionViaVendorReceiptVoucher() As Boolean
            Get
                Return _alwaysFetchBankAccountCollectionViaVendorReceiptVoucher
            End Get
            Set(value As Boolean)
                ' Stored as given. It does not change the AlreadyFetched flag or the list.
                _alwaysFetchBankAccountCollectionViaVendorReceiptVoucher = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedBankAccountCollectionViaVendorReceiptVoucher() As Boolean
            Get
                Return _alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher
            End Get
            Set(value As Boolean)
                ' Clears only when the flag goes from True to False and a collection instance
                ' exists. Repeating False, or setting True, keeps the items.
                If _alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher AndAlso Not value AndAlso (Not _bankAccountCollectionViaVendorReceiptVoucher Is Nothing) Then
                    ' The instance is emptied in place, not replaced.
                    _bankAccountCollectionViaVendorReceiptVoucher.Clear()
                End If

                ' Assigned after the test, because the test must read the previous value.
                _alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiBankAccountCollectionViaCustomerReceiptVoucher. The
		''' property is Overridable.
		''' </summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaCustomerReceiptVoucher() As BankAccountCollection
			Get
				Return GetMultiBankAccountCollectionViaCustomerReceiptVoucher(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesBankAccountCollectionViaCustomerReceiptVoucher property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchBankAccountCollectionViaCustomerReceiptVoucher() As Boolean
            Get
                Return _alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher
            End Get
            Set(value As Boolean)
                ' Stored as given. It has no effect on the list that is already loaded.
                _alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher() As Boolean
            Get
                Return _alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher
            End Get
            Set(value As Boolean)
                ' Only a True-to-False change over a collection that is not Nothing empties it.
                ' Setting True does not load anything.
                If _alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (Not _bankAccountCollectionViaCustomerReceiptVoucher Is Nothing) Then
                    ' Emptied in place, so earlier holders of this object see zero items.
                    _bankAccountCollectionViaCustomerReceiptVoucher.Clear()
                End If

                ' Must follow the test above, which reads the old value.
                _alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiBankAccountCollectionViaWithdrawal. The property is
		''' Overridable.
		''' </summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaWithdrawal() As BankAccountCollection
			Get
				Return GetMultiBankAccountCollectionViaWithdrawal(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesBankAccountCollectionViaWithdrawal property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchBankAccountCollectionViaWithdrawal() As Boolean
            Get
                Return _alwaysFetchBankAccountCollectionViaWithdrawal
            End Get
            Set(value As Boolean)
                ' Stored as given. It does not reset
                ' AlreadyFetchedBankAccountCollectionViaWithdrawal.
                _alwaysFetchBankAccountCollectionViaWithdrawal = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedBankAccountCollectionViaWithdrawal() As Boolean
            Get
                Return _alreadyFetchedBankAccountCollectionViaWithdrawal
            End Get
            Set(value As Boolean)
                ' Clears only when a True flag is set to False and the collection exists.
                If _alreadyFetchedBankAccountCollectionViaWithdrawal AndAlso Not value AndAlso (Not _bankAccountCollectionViaWithdrawal Is Nothing) Then
                    ' Emptied in place, not replaced.
                    _bankAccountCollectionViaWithdrawal.Clear()
                End If

                ' Assigned after the test, so the test sees the old value.
                _alreadyFetchedBankAccountCollectionViaWithdrawal = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiBankAccountCollectionViaCustomerPaymentVoucher. The
		''' property is Overridable.
		''' </summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaCustomerPaymentVoucher() As BankAccountCollection
			Get
				Return GetMultiBankAccountCollectionViaCustomerPaymentVoucher(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesBankAccountCollectionViaCustomerPaymentVoucher property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchBankAccountCollectionViaCustomerPaymentVoucher() As Boolean
            Get
                Return _alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher
            End Get
            Set(value As Boolean)
                ' Stored as given. It leaves the loaded list and the AlreadyFetched flag
                ' unchanged.
                _alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher
            End Get
            Set(value As Boolean)
                ' A True-to-False change over a collection that exists empties it. Any other
                ' change touches only the flag.
                If _alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (Not _bankAccountCollectionViaCustomerPaymentVoucher Is Nothing) Then
                    ' Emptied in place, so earlier references see the same emptied list.
                    _bankAccountCollectionViaCustomerPaymentVoucher.Clear()
                End If

                ' Keep this line after the test, which depends on the previous value.
                _alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiBankAccountCollectionViaVendorPaymentVoucher. The
		''' property is Overridable.
		''' </summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaVendorPaymentVoucher() As BankAccountCollection
			Get
				Return GetMultiBankAccountCollectionViaVendorPaymentVoucher(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesBankAccountCollectionViaVendorPaymentVoucher property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchBankAccountCollectionViaVendorPaymentVoucher() As Boolean
            Get
                Return _alwaysFetchBankAccountCollectionViaVendorPaymentVoucher
            End Get
            Set(value As Boolean)
                ' Stored as given. It does not clear anything.
                _alwaysFetchBankAccountCollectionViaVendorPaymentVoucher = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedBankAccountCollectionViaVendorPaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher
            End Get
            Set(value As Boolean)
                ' Clears only on a True-to-False change while the collection field is not Nothing.
                If _alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso (Not _bankAccountCollectionViaVendorPaymentVoucher Is Nothing) Then
                    ' Emptied in place, not replaced.
                    _bankAccountCollectionViaVendorPaymentVoucher.Clear()
                End If

                ' Assigned after the test, so the old value decides whether to clear.
                _alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiCurrencyCollectionViaEmployeeReceiptVoucher. The
		''' property is Overridable.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaEmployeeReceiptVoucher() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesCurrencyCollectionViaEmployeeReceiptVoucher property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher() As Boolean
            Get
                Return _alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher
            End Get
            Set(value As Boolean)
                ' Stored as given. The loaded Currency list and the AlreadyFetched flag stay as
                ' they are.
                _alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher() As Boolean
            Get
                Return _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher
            End Get
            Set(value As Boolean)
                ' A True-to-False change over an existing collection empties it. Repeating False
                ' or setting True does not.
                If _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso (Not _currencyCollectionViaEmployeeReceiptVoucher Is Nothing) Then
                    ' The same instance is emptied, so callers holding it see zero items.
                    _currencyCollectionViaEmployeeReceiptVoucher.Clear()
                End If

                ' Must come after the test, which reads the old value.
                _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiCurrencyCollectionViaCustomerPaymentVoucher. The
		''' property is Overridable.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaCustomerPaymentVoucher() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaCustomerPaymentVoucher(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesCurrencyCollectionViaCustomerPaymentVoucher property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCurrencyCollectionViaCustomerPaymentVoucher() As Boolean
            Get
                Return _alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher
            End Get
            Set(value As Boolean)
                ' Stored as given. It has no effect on the current list.
                _alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher
            End Get
            Set(value As Boolean)
                ' Clears only when the flag drops from True to False and a collection exists.
                If _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (Not _currencyCollectionViaCustomerPaymentVoucher Is Nothing) Then
                    ' Emptied in place, not replaced.
                    _currencyCollectionViaCustomerPaymentVoucher.Clear()
                End If

                ' Assigned after the test that depends on the previous value.
                _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiCurrencyCollectionViaMiscellaneousPayment. The property
		''' is Overridable.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaMiscellaneousPayment() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaMiscellaneousPayment(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesCurrencyCollectionViaMiscellaneousPayment property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCurrencyCollectionViaMiscellaneousPayment() As Boolean
            Get
                Return _alwaysFetchCurrencyCollectionViaMiscellaneousPayment
            End Get
            Set(value As Boolean)
                ' Stored as given. It does not reset the AlreadyFetched flag.
                _alwaysFetchCurrencyCollectionViaMiscellaneousPayment = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCurrencyCollectionViaMiscellaneousPayment() As Boolean
            Get
                Return _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment
            End Get
            Set(value As Boolean)
                ' Only a True-to-False change over a collection that is not Nothing empties it.
                If _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment AndAlso Not value AndAlso (Not _currencyCollectionViaMiscellaneousPayment Is Nothing) Then
                    ' Emptied in place.
                    _currencyCollectionViaMiscellaneousPayment.Clear()
                End If

                ' Keep this line after the test.
                _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiCurrencyCollectionViaBankDepositCash. The property is
		''' Overridable.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaBankDepositCash() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaBankDepositCash(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesCurrencyCollectionViaBankDepositCash property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCurrencyCollectionViaBankDepositCash() As Boolean
            Get
                Return _alwaysFetchCurrencyCollectionViaBankDepositCash
            End Get
            Set(value As Boolean)
                ' Stored as given. The loaded list is untouched.
                _alwaysFetchCurrencyCollectionViaBankDepositCash = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCurrencyCollectionViaBankDepositCash() As Boolean
            Get
                Return _alreadyFetchedCurrencyCollectionViaBankDepositCash
            End Get
            Set(value As Boolean)
                ' Clears only on a True-to-False change while the collection exists. Setting True
                ' does not load anything.
                If _alreadyFetchedCurrencyCollectionViaBankDepositCash AndAlso Not value AndAlso (Not _currencyCollectionViaBankDepositCash Is Nothing) Then
                    ' Emptied in place, so earlier references see it empty.
                    _currencyCollectionViaBankDepositCash.Clear()
                End If

                ' Assigned after the test, which reads the old value.
                _alreadyFetchedCurrencyCollectionViaBankDepositCash = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiCurrencyCollectionViaEmployeeSalaryDetail. The property
		''' is Overridable.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaEmployeeSalaryDetail() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesCurrencyCollectionViaEmployeeSalaryDetail property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCurrencyCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail
            End Get
            Set(value As Boolean)
                ' Stored as given. It has no side effect on the list or the AlreadyFetched flag.
                _alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail
            End Get
            Set(value As Boolean)
                ' A True-to-False change over an existing collection empties it. Other changes
                ' touch only the flag.
                If _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (Not _currencyCollectionViaEmployeeSalaryDetail Is Nothing) Then
                    ' Emptied in place, not replaced.
                    _currencyCollectionViaEmployeeSalaryDetail.Clear()
                End If

                ' Must follow the test above.
                _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiCurrencyCollectionViaEmployeePaymentVoucher. The
		''' property is Overridable.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaEmployeePaymentVoucher() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesCurrencyCollectionViaEmployeePaymentVoucher property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCurrencyCollectionViaEmployeePaymentVoucher() As Boolean
            Get
                Return _alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher
            End Get
            Set(value As Boolean)
                ' Stored as given. Nothing is cleared.
                _alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher
            End Get
            Set(value As Boolean)
                ' Clears only when a True flag is set to False and the collection field is not
                ' Nothing.
                If _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso (Not _currencyCollectionViaEmployeePaymentVoucher Is Nothing) Then
                    ' Emptied in place.
                    _currencyCollectionViaEmployeePaymentVoucher.Clear()
                End If

                ' Assigned after the test, so the previous value decides.
                _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiCurrencyCollectionViaMiscellaneousRevenue. The property
		''' is Overridable.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaMiscellaneousRevenue() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaMiscellaneousRevenue(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesCurrencyCollectionViaMiscellaneousRevenue property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCurrencyCollectionViaMiscellaneousRevenue() As Boolean
            Get
                Return _alwaysFetchCurrencyCollectionViaMiscellaneousRevenue
            End Get
            Set(value As Boolean)
                ' Stored as given. The current list is unaffected.
                _alwaysFetchCurrencyCollectionViaMiscellaneousRevenue = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCurrencyCollectionViaMiscellaneousRevenue() As Boolean
            Get
                Return _alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue
            End Get
            Set(value As Boolean)
                ' Only a True-to-False change over an existing collection empties it.
                If _alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue AndAlso Not value AndAlso (Not _currencyCollectionViaMiscellaneousRevenue Is Nothing) Then
                    ' Emptied in place, so holders of this object see zero items.
                    _currencyCollectionViaMiscellaneousRevenue.Clear()
                End If

                ' Keep this line after the test.
                _alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiCurrencyCollectionViaCustomerReceiptVoucher. The
		''' property is Overridable.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaCustomerReceiptVoucher() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaCustomerReceiptVoucher(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesCurrencyCollectionViaCustomerReceiptVoucher property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCurrencyCollectionViaCustomerReceiptVoucher() As Boolean
            Get
                Return _alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher
            End Get
            Set(value As Boolean)
                ' Stored as given. It does not clear the list or reset the flag.
                _alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher() As Boolean
            Get
                Return _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher
            End Get
            Set(value As Boolean)
                ' Clears only on a True-to-False change while a collection exists.
                If _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (Not _currencyCollectionViaCustomerReceiptVoucher Is Nothing) Then
                    ' Emptied in place, not replaced.
                    _currencyCollectionViaCustomerReceiptVoucher.Clear()
                End If

                ' Assigned after the test, which reads the old value.
                _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiCustomerCollectionViaCustomerPaymentVoucher. The
		''' property is Overridable.
		''' </summary>
		Public Overridable ReadOnly Property CustomerCollectionViaCustomerPaymentVoucher() As CustomerCollection
			Get
				Return GetMultiCustomerCollectionViaCustomerPaymentVoucher(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesCustomerCollectionViaCustomerPaymentVoucher property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCustomerCollectionViaCustomerPaymentVoucher() As Boolean
            Get
                Return _alwaysFetchCustomerCollectionViaCustomerPaymentVoucher
            End Get
            Set(value As Boolean)
                ' Stored as given. The loaded Customer list stays as it is.
                _alwaysFetchCustomerCollectionViaCustomerPaymentVoucher = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCustomerCollectionViaCustomerPaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher
            End Get
            Set(value As Boolean)
                ' A True-to-False change over a collection that is not Nothing empties it. Setting
                ' True loads nothing.
                If _alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (Not _customerCollectionViaCustomerPaymentVoucher Is Nothing) Then
                    ' The same instance is emptied, so earlier references see zero items.
                    _customerCollectionViaCustomerPaymentVoucher.Clear()
                End If

                ' Must come after the test.
                _alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiCustomerCollectionViaCustomerAssetSale. The property is
		''' Overridable.
		''' </summary>
		Public Overridable ReadOnly Property CustomerCollectionViaCustomerAssetSale() As CustomerCollection
			Get
				Return GetMultiCustomerCollectionViaCustomerAssetSale(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesCustomerCollectionViaCustomerAssetSale property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCustomerCollectionViaCustomerAssetSale() As Boolean
            Get
                Return _alwaysFetchCustomerCollectionViaCustomerAssetSale
            End Get
            Set(value As Boolean)
                ' Stored as given. It has no effect on the list.
                _alwaysFetchCustomerCollectionViaCustomerAssetSale = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCustomerCollectionViaCustomerAssetSale() As Boolean
            Get
                Return _alreadyFetchedCustomerCollectionViaCustomerAssetSale
            End Get
            Set(value As Boolean)
                ' Clears only when the flag goes from True to False and the collection exists.
                If _alreadyFetchedCustomerCollectionViaCustomerAssetSale AndAlso Not value AndAlso (Not _customerCollectionViaCustomerAssetSale Is Nothing) Then
                    ' Emptied in place.
                    _customerCollectionViaCustomerAssetSale.Clear()
                End If

                ' Assigned after the test that depends on the previous value.
                _alreadyFetchedCustomerCollectionViaCustomerAssetSale = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiCustomerCollectionViaCustomerSale. The property is
		''' Overridable.
		''' </summary>
		Public Overridable ReadOnly Property CustomerCollectionViaCustomerSale() As CustomerCollection
			Get
				Return GetMultiCustomerCollectionViaCustomerSale(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesCustomerCollectionViaCustomerSale property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCustomerCollectionViaCustomerSale() As Boolean
            Get
                Return _alwaysFetchCustomerCollectionViaCustomerSale
            End Get
            Set(value As Boolean)
                ' Stored as given. Nothing is cleared or reset.
                _alwaysFetchCustomerCollectionViaCustomerSale = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCustomerCollectionViaCustomerSale() As Boolean
            Get
                Return _alreadyFetchedCustomerCollectionViaCustomerSale
            End Get
            Set(value As Boolean)
                ' Only a True-to-False change over an existing collection empties it.
                If _alreadyFetchedCustomerCollectionViaCustomerSale AndAlso Not value AndAlso (Not _customerCollectionViaCustomerSale Is Nothing) Then
                    ' Emptied in place, not replaced.
                    _customerCollectionViaCustomerSale.Clear()
                End If

                ' Keep this line after the test.
                _alreadyFetchedCustomerCollectionViaCustomerSale = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiCustomerCollectionViaCustomerReceiptVoucher. The
		''' property is Overridable.
		''' </summary>
		Public Overridable ReadOnly Property CustomerCollectionViaCustomerReceiptVoucher() As CustomerCollection
			Get
				Return GetMultiCustomerCollectionViaCustomerReceiptVoucher(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesCustomerCollectionViaCustomerReceiptVoucher property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCustomerCollectionViaCustomerReceiptVoucher() As Boolean
            Get
                Return _alwaysFetchCustomerCollectionViaCustomerReceiptVoucher
            End Get
            Set(value As Boolean)
                ' Stored as given. The current list is untouched.
                _alwaysFetchCustomerCollectionViaCustomerReceiptVoucher = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCustomerCollectionViaCustomerReceiptVoucher() As Boolean
            Get
                Return _alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher
            End Get
            Set(value As Boolean)
                ' Clears only on a True-to-False change while the collection field is not Nothing.
                If _alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (Not _customerCollectionViaCustomerReceiptVoucher Is Nothing) Then
                    ' Emptied in place, so holders of this object see it empty.
                    _customerCollectionViaCustomerReceiptVoucher.Clear()
                End If

                ' Assigned after the test, so the old value decides.
                _alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiCustomerCollectionViaCustomerServiceSale. The property
		''' is Overridable.
		''' </summary>
		Public Overridable ReadOnly Property CustomerCollectionViaCustomerServiceSale() As CustomerCollection
			Get
				Return GetMultiCustomerCollectionViaCustomerServiceSale(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesCustomerCollectionViaCustomerServiceSale property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCustomerCollectionViaCustomerServiceSale() As Boolean
            Get
                Return _alwaysFetchCustomerCollectionViaCustomerServiceSale
            End Get
            Set(value As Boolean)
                ' Stored as given. It has no side effect on the list or the flag.
                _alwaysFetchCustomerCollectionViaCustomerServiceSale = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCustomerCollectionViaCustomerServiceSale() As Boolean
            Get
                Return _alreadyFetchedCustomerCollectionViaCustomerServiceSale
            End Get
            Set(value As Boolean)
                ' A True-to-False change over an existing collection empties it. Any other change
                ' touches only the flag.
                If _alreadyFetchedCustomerCollectionViaCustomerServiceSale AndAlso Not value AndAlso (Not _customerCollectionViaCustomerServiceSale Is Nothing) Then
                    ' Emptied in place.
                    _customerCollectionViaCustomerServiceSale.Clear()
                End If

                ' Must follow the test above.
                _alreadyFetchedCustomerCollectionViaCustomerServiceSale = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiEmployeeCollectionViaEmployeeSalaryDetail. The property
		''' is Overridable.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeCollectionViaEmployeeSalaryDetail() As EmployeeCollection
			Get
				Return GetMultiEmployeeCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesEmployeeCollectionViaEmployeeSalaryDetail property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail
            End Get
            Set(value As Boolean)
                ' Stored as given. The loaded Employee list stays as it is.
                _alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail
            End Get
            Set(value As Boolean)
                ' Clears only when a True flag is set to False and a collection exists.
                If _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (Not _employeeCollectionViaEmployeeSalaryDetail Is Nothing) Then
                    ' Emptied in place, not replaced.
                    _employeeCollectionViaEmployeeSalaryDetail.Clear()
                End If

                ' Assigned after the test, which reads the previous value.
                _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiEmployeeCollectionViaEmployeeReceiptVoucher. The
		''' property is Overridable.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeCollectionViaEmployeeReceiptVoucher() As EmployeeCollection
			Get
				Return GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesEmployeeCollectionViaEmployeeReceiptVoucher property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher() As Boolean
            Get
                Return _alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher
            End Get
            Set(value As Boolean)
                ' Stored as given. Nothing is cleared.
                _alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher() As Boolean
            Get
                Return _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher
            End Get
            Set(value As Boolean)
                ' Only a True-to-False change over a collection that is not Nothing empties it.
                If _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso (Not _employeeCollectionViaEmployeeReceiptVoucher Is Nothing) Then
                    ' Emptied in place.
                    _employeeCollectionViaEmployeeReceiptVoucher.Clear()
                End If

                ' Keep this line after the test.
                _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiEmployeeCollectionViaEmployeePaymentVoucher. The
		''' property is Overridable.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeCollectionViaEmployeePaymentVoucher() As EmployeeCollection
			Get
				Return GetMultiEmployeeCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesEmployeeCollectionViaEmployeePaymentVoucher property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeCollectionViaEmployeePaymentVoucher() As Boolean
            Get
                Return _alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher
            End Get
            Set(value As Boolean)
                ' Stored as given. It does not reset the AlreadyFetched flag.
                _alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher
            End Get
            Set(value As Boolean)
                ' Clears only on a True-to-False change while the collection exists.
                If _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso (Not _employeeCollectionViaEmployeePaymentVoucher Is Nothing) Then
                    ' Emptied in place, so earlier references see zero items.
                    _employeeCollectionViaEmployeePaymentVoucher.Clear()
                End If

                ' Assigned after the test, so the old value decides.
                _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiEmployeeCollectionViaCustomerSale. The property is
		''' Overridable.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeCollectionViaCustomerSale() As EmployeeCollection
			Get
				Return GetMultiEmployeeCollectionViaCustomerSale(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesEmployeeCollectionViaCustomerSale property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeCollectionViaCustomerSale() As Boolean
            Get
                Return _alwaysFetchEmployeeCollectionViaCustomerSale
            End Get
            Set(value As Boolean)
                ' Stored as given. The current list is unaffected.
                _alwaysFetchEmployeeCollectionViaCustomerSale = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeCollectionViaCustomerSale() As Boolean
            Get
                Return _alreadyFetchedEmployeeCollectionViaCustomerSale
            End Get
            Set(value As Boolean)
                ' A True-to-False change over an existing collection empties it. Setting True
                ' loads nothing.
                If _alreadyFetchedEmployeeCollectionViaCustomerSale AndAlso Not value AndAlso (Not _employeeCollectionViaCustomerSale Is Nothing) Then
                    ' Emptied in place, not replaced.
                    _employeeCollectionViaCustomerSale.Clear()
                End If

                ' Must come after the test.
                _alreadyFetchedEmployeeCollectionViaCustomerSale = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiEmployeeCollectionViaCustomerServiceSale. The property
		''' is Overridable.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeCollectionViaCustomerServiceSale() As EmployeeCollection
			Get
				Return GetMultiEmployeeCollectionViaCustomerServiceSale(False)
			End Get
		End Property

        ''' <summary>Hidden (browsable false) property which full fills the PredicateExpression of CashAccountEntity.EntityCollectionAlwaysFetchesEmployeeCollectionViaCustomerServiceSale property. This will cause always the related entities to be retrieved when the collection is fetched.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeCollectionViaCustomerServiceSale() As Boolean
            Get
                Return _alwaysFetchEmployeeCollectionViaCustomerServiceSale
            End Get
            Set(value As Boolean)
                ' Stored as given. It has no effect on the list.
                _alwaysFetchEmployeeCollectionViaCustomerServiceSale = value
            End Set
        End Property

        ''' <summary>Hidden (browsable false) property which determines whether the related entity or collection has already been fetched.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeCollectionViaCustomerServiceSale() As Boolean
            Get
                Return _alreadyFetchedEmployeeCollectionViaCustomerServiceSale
            End Get
            Set(value As Boolean)
                ' Clears only when the flag drops from True to False and the collection field is
                ' not Nothing.
                If _alreadyFetchedEmployeeCollectionViaCustomerServiceSale AndAlso Not value AndAlso (Not _employeeCollectionViaCustomerServiceSale Is Nothing) Then
                    ' Emptied in place.
                    _employeeCollectionViaCustomerServiceSale.Clear()
                End If

                ' Assigned after the test that reads the previous value.
                _alreadyFetchedEmployeeCollectionViaCustomerServiceSale = value
            End Set
        End Property

		''' <summary>
		''' Passes a fixed False to GetMultiEmployeeCollectionViaCustomerAssetSale. The property is
		''' Overridable, so a derived entity can change what it returns.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeCollectionViaCustomerAssetSale() As EmployeeCollection
			Get
				Return GetMultiEmployeeCollectionViaCustomerAssetSale(False)
			End Get
		End Property


		#End Region

	End Class
End Namespace
