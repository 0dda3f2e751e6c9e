' Gives the cash account entity access to collections of related employees, employee purposes,
' salaries, payees, payment types, vendors and warehouses, and to its single related Account, each
' named after the entity it is reached through. Every collection property is read-only and passes
' False to a matching GetMulti method, so all loading logic lives in those methods and this part
' only exposes them. The AlwaysFetch flags are plain stored switches. Turning an AlreadyFetched
' flag from True to False discards cached data: collections are cleared in place, and the Account
' reference is set to Nothing. Outside deserialization the Account setter never writes its field;
' it asks the old or new AccountEntity to unset or set the link back to this entity. Three
' overrides report the entity's type number and that it belongs to no inheritance hierarchy.
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Xml.Serialization

Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Namespace EntityClasses
    Partial Public MustInherit Class CashAccountEntityBase
        Inherits CommonEntityBase


#Region "Class Property Declarations"


        ''' <summary>
        ''' A stored switch with no side effect: changing it neither loads nor clears the employee
        ''' collection reached via customer asset sales, and nothing in this part reads it except
        ''' its own getter.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeCollectionViaCustomerAssetSale() As Boolean
            Get
                Return _alwaysFetchEmployeeCollectionViaCustomerAssetSale
            End Get
            Set(ByVal Value As Boolean)
                ' Lower-case value names the same Value parameter, because Visual Basic
                ' identifiers are case-insensitive, so this assigns the incoming argument.
                _alwaysFetchEmployeeCollectionViaCustomerAssetSale = value
            End Set
        End Property

        ''' <summary>
        ''' Marks whether the employee collection via customer asset sales counts as loaded; only a
        ''' change from True to False does more than store the flag.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeCollectionViaCustomerAssetSale() As Boolean
            Get
                Return _alreadyFetchedEmployeeCollectionViaCustomerAssetSale
            End Get
            Set(ByVal Value As Boolean)
                ' All three tests matter. The flag must have been True, so only a real reset
                ' clears. not Value limits clearing to a change toward False. The Nothing check
                ' keeps Clear from running on a collection that was never created.
                If _alreadyFetchedEmployeeCollectionViaCustomerAssetSale AndAlso not Value AndAlso (_employeeCollectionViaCustomerAssetSale IsNot Nothing) Then
                    ' Clear empties the existing instance rather than replacing it, so a caller
                    ' still holding this collection sees it go from, say, 5 employees to 0.
                    _employeeCollectionViaCustomerAssetSale.Clear()
                End If
                ' The flag is written after any clearing, so setting True never fills the
                ' collection; it only declares whatever the collection now holds, possibly
                ' nothing, to be loaded.
                _alreadyFetchedEmployeeCollectionViaCustomerAssetSale = Value
            End Set
        End Property

        ''' <summary>
        ''' Callers cannot assign this collection; the getter returns whatever
        ''' GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher gives for False, and
        ''' Overridable lets a subclass substitute its own accessor.
        ''' </summary>
        Public Overridable ReadOnly Property EmployeePurposeCollectionViaEmployeePaymentVoucher() As EmployeePurposeCollection
            Get
                Return GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(False)
            End Get
        End Property

        ''' <summary>
        ''' Only the getter reads this flag back in this part. Setting it has no immediate effect on
        ''' the cached employee purposes.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher() As Boolean
            Get
                Return _alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher
            End Get
            Set(ByVal Value As Boolean)
                _alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher
            End Get
            Set(ByVal Value As Boolean)
                ' Trace: flag True, 3 purposes cached, Value False, so Clear runs, leaving 0, and
                ' the flag becomes False. A second False finds the flag already False, and nothing
                ' is cleared.
                If _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher AndAlso not Value AndAlso (_employeePurposeCollectionViaEmployeePaymentVoucher IsNot Nothing) Then
                    _employeePurposeCollectionViaEmployeePaymentVoucher.Clear()
                End If
                _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = Value
            End Set
        End Property

        ''' <summary>
        ''' Same shape as the payment-voucher accessor above, but its reset setter below clears a
        ''' different field, so resetting one employee-purpose cache leaves the other intact.
        ''' </summary>
        Public Overridable ReadOnly Property EmployeePurposeCollectionViaEmployeeReceiptVoucher() As EmployeePurposeCollection
            Get
                Return GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(False)
            End Get
        End Property

        ''' <summary>
        ''' Independent of the payment-voucher AlwaysFetch flag; each relation keeps its own switch,
        ''' and setting one never changes the other.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher() As Boolean
            Get
                Return _alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher
            End Get
            Set(ByVal Value As Boolean)
                _alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher() As Boolean
            Get
                Return _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher
            End Get
            Set(ByVal Value As Boolean)
                ' Setting True while already True, or False while already False, only rewrites the
                ' flag; the receipt-voucher collection is emptied only on a True-to-False change.
                If _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher AndAlso not Value AndAlso (_employeePurposeCollectionViaEmployeeReceiptVoucher IsNot Nothing) Then
                    _employeePurposeCollectionViaEmployeeReceiptVoucher.Clear()
                End If
                _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns an EmployeeSalaryCollection built by
        ''' GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail with False, passed back
        ''' unchanged.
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
            Set(ByVal Value As Boolean)
                ' No validation or side effect; any Boolean is accepted and simply stored.
                _alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal Value As Boolean)
                ' When the salary collection field is Nothing, the condition fails before Clear,
                ' so resetting before anything was ever loaded changes only the flag.
                If _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail AndAlso not Value AndAlso (_employeeSalaryCollectionViaEmployeeSalaryDetail IsNot Nothing) Then
                    _employeeSalaryCollectionViaEmployeeSalaryDetail.Clear()
                End If
                _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = Value
            End Set
        End Property

        ''' <summary>
        ''' Payees reached through miscellaneous payments. The accessor below reaches payees through
        ''' withdrawals, with distinct flags and fields, so the two caches are managed separately.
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
            Set(ByVal Value As Boolean)
                _alwaysFetchPayeeCollectionViaMiscellaneousPayment = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedPayeeCollectionViaMiscellaneousPayment() As Boolean
            Get
                Return _alreadyFetchedPayeeCollectionViaMiscellaneousPayment
            End Get
            Set(ByVal Value As Boolean)
                ' Clears only the miscellaneous-payment payee list; the withdrawal payee list
                ' keeps its items even if both hold the same payee.
                If _alreadyFetchedPayeeCollectionViaMiscellaneousPayment AndAlso not Value AndAlso (_payeeCollectionViaMiscellaneousPayment IsNot Nothing) Then
                    _payeeCollectionViaMiscellaneousPayment.Clear()
                End If
                _alreadyFetchedPayeeCollectionViaMiscellaneousPayment = Value
            End Set
        End Property

        ''' <summary>
        ''' Second payee accessor, delegating to GetMultiPayeeCollectionViaWithdrawal with False; it
        ''' shares nothing with the miscellaneous-payment payee accessor above except the collection
        ''' type.
        ''' </summary>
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
            Set(ByVal Value As Boolean)
                _alwaysFetchPayeeCollectionViaWithdrawal = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedPayeeCollectionViaWithdrawal() As Boolean
            Get
                Return _alreadyFetchedPayeeCollectionViaWithdrawal
            End Get
            Set(ByVal Value As Boolean)
                ' Example: withdrawal payees cached, flag True, 2 items. Setting this to False
                ' leaves 0 items here, while the miscellaneous-payment payee list is untouched.
                If _alreadyFetchedPayeeCollectionViaWithdrawal AndAlso not Value AndAlso (_payeeCollectionViaWithdrawal IsNot Nothing) Then
                    _payeeCollectionViaWithdrawal.Clear()
                End If
                _alreadyFetchedPayeeCollectionViaWithdrawal = Value
            End Set
        End Property

        ''' <summary>
        ''' First of ten PaymentType accessors. They share the PaymentTypeCollection type, but each
        ''' calls its own GetMulti method and has its own pair of flags.
        ''' </summary>
        Public Overridable ReadOnly Property PaymentTypeCollectionViaCustomerReceiptVoucher() As PaymentTypeCollection
            Get
                Return GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher() As Boolean
            Get
                Return _alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher
            End Get
            Set(ByVal Value As Boolean)
                _alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher() As Boolean
            Get
                Return _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher
            End Get
            Set(ByVal Value As Boolean)
                ' Resetting this flag empties only the payment types cached for customer receipt
                ' vouchers; the other nine payment-type caches keep their contents.
                If _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher AndAlso not Value AndAlso (_paymentTypeCollectionViaCustomerReceiptVoucher IsNot Nothing) Then
                    _paymentTypeCollectionViaCustomerReceiptVoucher.Clear()
                End If
                _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = Value
            End Set
        End Property

        ''' <summary>
        ''' Payment types through withdrawals; distinct from PayeeCollectionViaWithdrawal, which
        ''' goes through the same relation but yields payees.
        ''' </summary>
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
            Set(ByVal Value As Boolean)
                _alwaysFetchPaymentTypeCollectionViaWithdrawal = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedPaymentTypeCollectionViaWithdrawal() As Boolean
            Get
                Return _alreadyFetchedPaymentTypeCollectionViaWithdrawal
            End Get
            Set(ByVal Value As Boolean)
                ' A True-to-False change clears the withdrawal payment-type cache in place; any
                ' other combination only stores the flag.
                If _alreadyFetchedPaymentTypeCollectionViaWithdrawal AndAlso not Value AndAlso (_paymentTypeCollectionViaWithdrawal IsNot Nothing) Then
                    _paymentTypeCollectionViaWithdrawal.Clear()
                End If
                _alreadyFetchedPaymentTypeCollectionViaWithdrawal = Value
            End Set
        End Property

        ''' <summary>
        ''' Delegates to GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher with False and
        ''' returns its result as is.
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
            Set(ByVal Value As Boolean)
                _alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher
            End Get
            Set(ByVal Value As Boolean)
                ' Trace: flag True with 4 payment types cached, set False, giving 0 items and a
                ' False flag. Set True afterwards, the flag is True but the collection stays
                ' empty.
                If _alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher AndAlso not Value AndAlso (_paymentTypeCollectionViaCustomerPaymentVoucher IsNot Nothing) Then
                    _paymentTypeCollectionViaCustomerPaymentVoucher.Clear()
                End If
                _alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = Value
            End Set
        End Property

        ''' <summary>
        ''' Payment types via vendor receipt vouchers; paired with the vendor-payment-voucher
        ''' accessor further down, each with its own cache.
        ''' </summary>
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
            Set(ByVal Value As Boolean)
                _alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher() As Boolean
            Get
                Return _alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher
            End Get
            Set(ByVal Value As Boolean)
                ' The Nothing test lets this reset run safely before the vendor receipt voucher
                ' collection exists.
                If _alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher AndAlso not Value AndAlso (_paymentTypeCollectionViaVendorReceiptVoucher IsNot Nothing) Then
                    _paymentTypeCollectionViaVendorReceiptVoucher.Clear()
                End If
                _alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = Value
            End Set
        End Property

        ''' <summary>
        ''' Goes through the same salary-detail relation as
        ''' EmployeeSalaryCollectionViaEmployeeSalaryDetail, but yields payment types from its own
        ''' GetMulti method.
        ''' </summary>
        Public Overridable ReadOnly Property PaymentTypeCollectionViaEmployeeSalaryDetail() As PaymentTypeCollection
            Get
                Return GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal Value As Boolean)
                _alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal Value As Boolean)
                ' Resetting here leaves the employee salary collection via salary detail intact,
                ' even though both are reached through the same relation.
                If _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail AndAlso not Value AndAlso (_paymentTypeCollectionViaEmployeeSalaryDetail IsNot Nothing) Then
                    _paymentTypeCollectionViaEmployeeSalaryDetail.Clear()
                End If
                _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = Value
            End Set
        End Property

        ''' <summary>
        ''' Delegates to GetMultiPaymentTypeCollectionViaMiscellaneousRevenue with False; no other
        ''' logic sits in this getter.
        ''' </summary>
        Public Overridable ReadOnly Property PaymentTypeCollectionViaMiscellaneousRevenue() As PaymentTypeCollection
            Get
                Return GetMultiPaymentTypeCollectionViaMiscellaneousRevenue(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue() As Boolean
            Get
                Return _alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue
            End Get
            Set(ByVal Value As Boolean)
                _alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue() As Boolean
            Get
                Return _alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue
            End Get
            Set(ByVal Value As Boolean)
                ' Emptied only on a True-to-False change of the flag; setting True does not reload
                ' the miscellaneous-revenue payment types.
                If _alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue AndAlso not Value AndAlso (_paymentTypeCollectionViaMiscellaneousRevenue IsNot Nothing) Then
                    _paymentTypeCollectionViaMiscellaneousRevenue.Clear()
                End If
                _alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = Value
            End Set
        End Property

        ''' <summary>
        ''' Payment types via employee payment vouchers, separate from
        ''' EmployeePurposeCollectionViaEmployeePaymentVoucher, which uses the same relation for
        ''' another target type.
        ''' </summary>
        Public Overridable ReadOnly Property PaymentTypeCollectionViaEmployeePaymentVoucher() As PaymentTypeCollection
            Get
                Return GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher() As Boolean
            Get
                Return _alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher
            End Get
            Set(ByVal Value As Boolean)
                _alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher
            End Get
            Set(ByVal Value As Boolean)
                ' Example: 6 payment types cached, flag True, set False, giving 0 items; the
                ' employee-purpose cache for the same voucher relation keeps its items.
                If _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher AndAlso not Value AndAlso (_paymentTypeCollectionViaEmployeePaymentVoucher IsNot Nothing) Then
                    _paymentTypeCollectionViaEmployeePaymentVoucher.Clear()
                End If
                _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = Value
            End Set
        End Property

        ''' <summary>
        ''' Payment types via miscellaneous payments, alongside
        ''' PayeeCollectionViaMiscellaneousPayment; the two are independent caches.
        ''' </summary>
        Public Overridable ReadOnly Property PaymentTypeCollectionViaMiscellaneousPayment() As PaymentTypeCollection
            Get
                Return GetMultiPaymentTypeCollectionViaMiscellaneousPayment(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchPaymentTypeCollectionViaMiscellaneousPayment() As Boolean
            Get
                Return _alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment
            End Get
            Set(ByVal Value As Boolean)
                _alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment() As Boolean
            Get
                Return _alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment
            End Get
            Set(ByVal Value As Boolean)
                ' Clears the existing instance in place, so references handed out earlier by the
                ' accessor observe the emptied list.
                If _alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment AndAlso not Value AndAlso (_paymentTypeCollectionViaMiscellaneousPayment IsNot Nothing) Then
                    _paymentTypeCollectionViaMiscellaneousPayment.Clear()
                End If
                _alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = Value
            End Set
        End Property

        ''' <summary>
        ''' Delegates to GetMultiPaymentTypeCollectionViaVendorPaymentVoucher with False; overriding
        ''' this accessor does not affect the reset flags, which work on the field directly.
        ''' </summary>
        Public Overridable ReadOnly Property PaymentTypeCollectionViaVendorPaymentVoucher() As PaymentTypeCollection
            Get
                Return GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher() As Boolean
            Get
                Return _alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher
            End Get
            Set(ByVal Value As Boolean)
                _alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher
            End Get
            Set(ByVal Value As Boolean)
                ' Clears the field directly, so the reset works even if a subclass overrides the
                ' accessor above.
                If _alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher AndAlso not Value AndAlso (_paymentTypeCollectionViaVendorPaymentVoucher IsNot Nothing) Then
                    _paymentTypeCollectionViaVendorPaymentVoucher.Clear()
                End If
                _alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = Value
            End Set
        End Property

        ''' <summary>
        ''' Last of the ten PaymentType accessors, reached through employee receipt vouchers.
        ''' </summary>
        Public Overridable ReadOnly Property PaymentTypeCollectionViaEmployeeReceiptVoucher() As PaymentTypeCollection
            Get
                Return GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher() As Boolean
            Get
                Return _alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher
            End Get
            Set(ByVal Value As Boolean)
                _alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher() As Boolean
            Get
                Return _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher
            End Get
            Set(ByVal Value As Boolean)
                ' Only this employee-receipt-voucher payment-type cache is emptied; the
                ' employee-purpose cache for the same relation is left alone.
                If _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher AndAlso not Value AndAlso (_paymentTypeCollectionViaEmployeeReceiptVoucher IsNot Nothing) Then
                    _paymentTypeCollectionViaEmployeeReceiptVoucher.Clear()
                End If
                _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = Value
            End Set
        End Property

        ''' <summary>
        ''' Vendors via vendor payment vouchers, from
        ''' GetMultiVendorCollectionViaVendorPaymentVoucher with False.
        ''' </summary>
        Public Overridable ReadOnly Property VendorCollectionViaVendorPaymentVoucher() As VendorCollection
            Get
                Return GetMultiVendorCollectionViaVendorPaymentVoucher(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchVendorCollectionViaVendorPaymentVoucher() As Boolean
            Get
                Return _alwaysFetchVendorCollectionViaVendorPaymentVoucher
            End Get
            Set(ByVal Value As Boolean)
                _alwaysFetchVendorCollectionViaVendorPaymentVoucher = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedVendorCollectionViaVendorPaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedVendorCollectionViaVendorPaymentVoucher
            End Get
            Set(ByVal Value As Boolean)
                ' Trace: flag True with 3 vendors cached, Value False, giving 0 vendors. The
                ' receipt-voucher vendor cache below still holds its own items.
                If _alreadyFetchedVendorCollectionViaVendorPaymentVoucher AndAlso not Value AndAlso (_vendorCollectionViaVendorPaymentVoucher IsNot Nothing) Then
                    _vendorCollectionViaVendorPaymentVoucher.Clear()
                End If
                _alreadyFetchedVendorCollectionViaVendorPaymentVoucher = Value
            End Set
        End Property

        ''' <summary>
        ''' Second vendor accessor, through vendor receipt vouchers; its flags and field are
        ''' separate from the payment-voucher ones.
        ''' </summary>
        Public Overridable ReadOnly Property VendorCollectionViaVendorReceiptVoucher() As VendorCollection
            Get
                Return GetMultiVendorCollectionViaVendorReceiptVoucher(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchVendorCollectionViaVendorReceiptVoucher() As Boolean
            Get
                Return _alwaysFetchVendorCollectionViaVendorReceiptVoucher
            End Get
            Set(ByVal Value As Boolean)
                _alwaysFetchVendorCollectionViaVendorReceiptVoucher = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedVendorCollectionViaVendorReceiptVoucher() As Boolean
            Get
                Return _alreadyFetchedVendorCollectionViaVendorReceiptVoucher
            End Get
            Set(ByVal Value As Boolean)
                ' A reset from True to False empties only the receipt-voucher vendor list; other
                ' transitions just store the flag.
                If _alreadyFetchedVendorCollectionViaVendorReceiptVoucher AndAlso not Value AndAlso (_vendorCollectionViaVendorReceiptVoucher IsNot Nothing) Then
                    _vendorCollectionViaVendorReceiptVoucher.Clear()
                End If
                _alreadyFetchedVendorCollectionViaVendorReceiptVoucher = Value
            End Set
        End Property

        ''' <summary>
        ''' Warehouses via customer sales; the accessor below reaches warehouses via customer asset
        ''' sales, with independent caches.
        ''' </summary>
        Public Overridable ReadOnly Property WarehouseCollectionViaCustomerSale() As WarehouseCollection
            Get
                Return GetMultiWarehouseCollectionViaCustomerSale(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchWarehouseCollectionViaCustomerSale() As Boolean
            Get
                Return _alwaysFetchWarehouseCollectionViaCustomerSale
            End Get
            Set(ByVal Value As Boolean)
                _alwaysFetchWarehouseCollectionViaCustomerSale = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedWarehouseCollectionViaCustomerSale() As Boolean
            Get
                Return _alreadyFetchedWarehouseCollectionViaCustomerSale
            End Get
            Set(ByVal Value As Boolean)
                ' Clears only the customer-sale warehouse list, leaving the asset-sale warehouse
                ' list as it was.
                If _alreadyFetchedWarehouseCollectionViaCustomerSale AndAlso not Value AndAlso (_warehouseCollectionViaCustomerSale IsNot Nothing) Then
                    _warehouseCollectionViaCustomerSale.Clear()
                End If
                _alreadyFetchedWarehouseCollectionViaCustomerSale = Value
            End Set
        End Property

        ''' <summary>
        ''' Delegates to GetMultiWarehouseCollectionViaCustomerAssetSale with False; it is the last
        ''' collection accessor in this part.
        ''' </summary>
        Public Overridable ReadOnly Property WarehouseCollectionViaCustomerAssetSale() As WarehouseCollection
            Get
                Return GetMultiWarehouseCollectionViaCustomerAssetSale(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchWarehouseCollectionViaCustomerAssetSale() As Boolean
            Get
                Return _alwaysFetchWarehouseCollectionViaCustomerAssetSale
            End Get
            Set(ByVal Value As Boolean)
                _alwaysFetchWarehouseCollectionViaCustomerAssetSale = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedWarehouseCollectionViaCustomerAssetSale() As Boolean
            Get
                Return _alreadyFetchedWarehouseCollectionViaCustomerAssetSale
            End Get
            Set(ByVal Value As Boolean)
                ' Same reset rule as the other collection flags: cleared in place on True to
                ' False, and guarded against a Nothing field.
                If _alreadyFetchedWarehouseCollectionViaCustomerAssetSale AndAlso not Value AndAlso (_warehouseCollectionViaCustomerAssetSale IsNot Nothing) Then
                    _warehouseCollectionViaCustomerAssetSale.Clear()
                End If
                _alreadyFetchedWarehouseCollectionViaCustomerAssetSale = Value
            End Set
        End Property

        ''' <summary>Gets / sets related entity of type 'AccountEntity' which has to be set using a fetch action earlier. If a fetch is not done, an exception is thrown.</summary>
        <Browsable(False)> _
        Public Overridable Property Account() As AccountEntity
            Get
                ' The single-entity counterpart of the collection getters: GetSingleAccount is
                ' called with False and its result returned as is.
                Return GetSingleAccount(False)
            End Get
            Set(ByVal Value As AccountEntity)
                ' While deserializing, the incoming Account goes straight to SetupSyncAccount,
                ' skipping the Set/UnsetRelatedEntity round trip used at run time.
                If Me.IsDeserializing Then
                    SetupSyncAccount(Value)
                Else
                    ' Assigning Nothing asks the current Account, if there is one, to detach this
                    ' entity under the name "CashAccount"; assigning Nothing when none is set
                    ' makes no call.
                    If Value Is Nothing Then
                        If _account IsNot Nothing Then
                            _account.UnsetRelatedEntity(Me, "CashAccount")
                        End If
                    Else
                        ' Compares by reference, so assigning the instance already held makes no
                        ' call, while a different instance goes through SetRelatedEntity even if
                        ' it represents the same row.
                        If _account IsNot Value Then
                            ' The cast to IEntity reaches SetRelatedEntity on the new Account,
                            ' passing this entity and "CashAccount". _account is not written here,
                            ' so any update to it comes through that call.
                            CType(Value, IEntity).SetRelatedEntity(Me, "CashAccount")
                        End If
                    End If
                End If
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchAccount() As Boolean
            Get
                Return _alwaysFetchAccount
            End Get
            Set(ByVal Value As Boolean)
                ' Stored only; unlike AlreadyFetchedAccount, changing it never alters the cached
                ' Account.
                _alwaysFetchAccount = Value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedAccount() As Boolean
            Get
                Return _alreadyFetchedAccount
            End Get
            Set(ByVal Value As Boolean)
                ' Unlike the collection resets, which clear in place, this drops the reference. A
                ' caller holding the old AccountEntity keeps it unchanged, and no
                ' UnsetRelatedEntity call tells the Account side.
                If _alreadyFetchedAccount AndAlso not Value Then
                    _account = Nothing
                End If
                _alreadyFetchedAccount = Value
            End Set
        End Property

        ''' <summary>
        ''' Only stored in this part; its getter is the only reader shown, so its effect depends on
        ''' code that consults it.
        ''' </summary>
        <Browsable(False)> _
        Public Property AccountReturnsNewIfNotFound() As Boolean
            Get
                Return _accountReturnsNewIfNotFound
            End Get
            Set(ByVal Value As Boolean)
                _accountReturnsNewIfNotFound = Value
            End Set
        End Property


        ''' <summary>
        ''' Declares no inheritance hierarchy. XmlIgnore keeps this value out of XML serialization,
        ''' and Browsable(False) hides it from designers and property grids.
        ''' </summary>
        <XmlIgnore()> _
        <Browsable(False)> _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
            Get
                Return InheritanceHierarchyType.None
            End Get
        End Property


        ''' <summary>
        ''' Consistent with the hierarchy value above: an entity outside any hierarchy is never a
        ''' subtype, so this is fixed at False.
        ''' </summary>
        <Browsable(False), XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                Return False
            End Get
        End Property


        <XmlIgnore(), Browsable(False)> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                ' CInt yields the numeric value of CashAccountEntity in the EntityType enum, so
                ' reordering or renumbering that enum changes what this returns.
                Return CInt(EntityType.CashAccountEntity)
            End Get
        End Property


#End Region

    End Class
End Namespace
