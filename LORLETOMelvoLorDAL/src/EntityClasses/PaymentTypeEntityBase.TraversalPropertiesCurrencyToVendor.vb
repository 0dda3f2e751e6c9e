' Exposes a set of related-entity collections (cash accounts, currencies, customers, employees,
' employee purposes, employee salaries, payees, POS records and vendors) reached from a payment
' type through intermediate records such as vouchers, salary details, miscellaneous payments and
' revenue, withdrawals and POS payment details. Each relation follows the same three-member
' pattern: a read-only getter that defers to a GetMulti method, an AlwaysFetch flag, and an
' AlreadyFetched flag whose setter can empty the cached collection. The two flags and the
' collection for one relation share private fields declared in another part of this partial class.
' The last regions report the entity's hierarchy status and numeric entity type to the base class.
Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace EntityClasses
    Partial Public MustInherit Class PaymentTypeEntityBase
        Inherits CommonEntityBase

#Region "Class Property Declarations"
        ''' <summary>
        ''' Reading this property is equivalent to calling
        ''' GetMultiCashAccountCollectionViaCustomerReceiptVoucher(False); the getter keeps no state
        ''' and runs no query of its own, so any loading or caching lives in that method. Being
        ''' Overridable, a subclass can redirect it.
        ''' </summary>
        Public Overridable ReadOnly Property CashAccountCollectionViaCustomerReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
            Get
                Return GetMultiCashAccountCollectionViaCustomerReceiptVoucher(False)
            End Get
        End Property
        ''' <summary>
        ''' Browsable(False) hides this flag from designer property grids. The setter is a plain
        ''' store with no side effect, unlike the AlreadyFetched setter just below, which may clear
        ''' data.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCashAccountCollectionViaCustomerReceiptVoucher() As Boolean
            Get
                Return _alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Marks whether the cash-account collection reached through customer receipt vouchers
        ''' counts as loaded; writing False can discard that collection's contents.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher() As Boolean
            Get
                Return _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher
            End Get
            Set(ByVal value As Boolean)
                ' The guard reads the old flag before the assignment below overwrites it, so the
                ' order must stay. Only a True-to-False change clears, e.g. flag True with 4 cash
                ' accounts held, set False, leaves 0 items and False. Setting True, or False when
                ' already False, leaves the contents alone. The Nothing test avoids a
                ' NullReferenceException when no collection object exists yet.
                If _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (Not _cashAccountCollectionViaCustomerReceiptVoucher Is Nothing) Then
                    ' Clear empties the existing object in place instead of replacing the field,
                    ' so any caller still holding this collection sees it become empty as well.
                    _cashAccountCollectionViaCustomerReceiptVoucher.Clear()
                End If
                ' Stored after the conditional clear, so a reset always ends with the flag False
                ' and the collection empty together.
                _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' The customer payment voucher route to cash accounts uses its own backing field, separate
        ''' from the receipt-voucher route above, so resetting one never empties the other.
        ''' </summary>
        Public Overridable ReadOnly Property CashAccountCollectionViaCustomerPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
            Get
                Return GetMultiCashAccountCollectionViaCustomerPaymentVoucher(False)
            End Get
        End Property
        ''' <summary>
        ''' Only stores the value; nothing in this file reads it back except the getter.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCashAccountCollectionViaCustomerPaymentVoucher() As Boolean
            Get
                Return _alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Writing False here after a fetch empties the payment-voucher cash-account collection;
        ''' writing True never loads anything.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                ' Three conditions must all hold: the flag was True, the new value is False, and
                ' the collection exists. AndAlso short-circuits, so the Nothing check is reached
                ' only on a real reset.
                If _alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (Not _cashAccountCollectionViaCustomerPaymentVoucher Is Nothing) Then
                    _cashAccountCollectionViaCustomerPaymentVoucher.Clear()
                End If
                ' Assigned unconditionally, so setting True on an unloaded relation marks it
                ' loaded while its collection stays as it was.
                _alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' First of several currency relations; each intermediate record type (customer receipt
        ''' voucher here) has its own GetMulti method and backing collection, so the same currency
        ''' can appear in more than one of these collections.
        ''' </summary>
        Public Overridable ReadOnly Property CurrencyCollectionViaCustomerReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            Get
                Return GetMultiCurrencyCollectionViaCustomerReceiptVoucher(False)
            End Get
        End Property
        ''' <summary>
        ''' Hidden from the designer; changing it has no immediate effect on the currency
        ''' collection.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCurrencyCollectionViaCustomerReceiptVoucher() As Boolean
            Get
                Return _alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Reset flag for the customer-receipt-voucher currency collection; False after True clears
        ''' it, any other write only stores.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher() As Boolean
            Get
                Return _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher
            End Get
            Set(ByVal value As Boolean)
                ' Example: already fetched with 2 currencies, assign False: the clear runs, then
                ' the flag drops. Assign False again: the first condition now fails, so nothing
                ' runs twice.
                If _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (Not _currencyCollectionViaCustomerReceiptVoucher Is Nothing) Then
                    _currencyCollectionViaCustomerReceiptVoucher.Clear()
                End If
                _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Currencies reached through miscellaneous revenue records; the getter forwards with False
        ''' just as the other relations do.
        ''' </summary>
        Public Overridable ReadOnly Property CurrencyCollectionViaMiscellaneousRevenue() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            Get
                Return GetMultiCurrencyCollectionViaMiscellaneousRevenue(False)
            End Get
        End Property
        ''' <summary>
        ''' Stored flag only; its effect, if any, belongs to whatever reads it.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCurrencyCollectionViaMiscellaneousRevenue() As Boolean
            Get
                Return _alwaysFetchCurrencyCollectionViaMiscellaneousRevenue
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchCurrencyCollectionViaMiscellaneousRevenue = value
            End Set
        End Property
        <Browsable(False)> _
        Public Property AlreadyFetchedCurrencyCollectionViaMiscellaneousRevenue() As Boolean
            Get
                Return _alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue
            End Get
            Set(ByVal value As Boolean)
                ' Same transition rule: the collection is emptied only when this flag moves from
                ' True to False and the collection object is not Nothing.
                If _alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue AndAlso Not value AndAlso (Not _currencyCollectionViaMiscellaneousRevenue Is Nothing) Then
                    _currencyCollectionViaMiscellaneousRevenue.Clear()
                End If
                _alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = value
            End Set
        End Property
        ''' <summary>
        ''' Currencies reached through employee receipt vouchers, held separately from the customer
        ''' receipt voucher currencies above.
        ''' </summary>
        Public Overridable ReadOnly Property CurrencyCollectionViaEmployeeReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            Get
                Return GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher() As Boolean
            Get
                Return _alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Setting this False after a fetch is how a caller discards the employee-receipt currency
        ''' collection while keeping the same object reference.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher() As Boolean
            Get
                Return _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher
            End Get
            Set(ByVal value As Boolean)
                ' Uses the pre-assignment value of the flag; swapping this test with the
                ' assignment would compare against the new value and the clear would never run.
                If _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso (Not _currencyCollectionViaEmployeeReceiptVoucher Is Nothing) Then
                    _currencyCollectionViaEmployeeReceiptVoucher.Clear()
                End If
                _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Currencies through customer payment vouchers; note the parallel cash-account and
        ''' customer relations use the same intermediate voucher but separate collections.
        ''' </summary>
        Public Overridable ReadOnly Property CurrencyCollectionViaCustomerPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            Get
                Return GetMultiCurrencyCollectionViaCustomerPaymentVoucher(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchCurrencyCollectionViaCustomerPaymentVoucher() As Boolean
            Get
                Return _alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Guards the customer-payment-voucher currency collection; only a reset from True empties
        ''' it.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                ' With the collection never created, the Nothing check stops the call to Clear,
                ' and the flag still drops to False on the next line.
                If _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (Not _currencyCollectionViaCustomerPaymentVoucher Is Nothing) Then
                    _currencyCollectionViaCustomerPaymentVoucher.Clear()
                End If
                _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Currencies reached through employee salary detail rows; the employee and employee salary
        ''' relations further down go through the same detail rows.
        ''' </summary>
        Public Overridable ReadOnly Property CurrencyCollectionViaEmployeeSalaryDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            Get
                Return GetMultiCurrencyCollectionViaEmployeeSalaryDetail(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchCurrencyCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property
        ''' <summary>
        ''' Clearing this flag empties only the currency collection for salary details, not the
        ''' employee or employee-salary collections on that route.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                ' True-to-False with an existing collection clears it; e.g. 3 currencies become 0.
                ' True-to-True keeps all 3.
                If _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (Not _currencyCollectionViaEmployeeSalaryDetail Is Nothing) Then
                    _currencyCollectionViaEmployeeSalaryDetail.Clear()
                End If
                _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property
        ''' <summary>
        ''' Currencies through employee payment vouchers; separate field and GetMulti method from
        ''' the employee receipt voucher route.
        ''' </summary>
        Public Overridable ReadOnly Property CurrencyCollectionViaEmployeePaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            Get
                Return GetMultiCurrencyCollectionViaEmployeePaymentVoucher(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchCurrencyCollectionViaEmployeePaymentVoucher() As Boolean
            Get
                Return _alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Reset flag for the employee-payment-voucher currencies.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                ' Same ordered check-then-assign as the other setters; the clear depends on the
                ' flag's value before this write.
                If _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso (Not _currencyCollectionViaEmployeePaymentVoucher Is Nothing) Then
                    _currencyCollectionViaEmployeePaymentVoucher.Clear()
                End If
                _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Currencies through miscellaneous payments; the payee relation below travels through the
        ''' same payment records.
        ''' </summary>
        Public Overridable ReadOnly Property CurrencyCollectionViaMiscellaneousPayment() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            Get
                Return GetMultiCurrencyCollectionViaMiscellaneousPayment(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchCurrencyCollectionViaMiscellaneousPayment() As Boolean
            Get
                Return _alwaysFetchCurrencyCollectionViaMiscellaneousPayment
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchCurrencyCollectionViaMiscellaneousPayment = value
            End Set
        End Property
        ''' <summary>
        ''' False after a fetch empties the miscellaneous-payment currency collection in place.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCurrencyCollectionViaMiscellaneousPayment() As Boolean
            Get
                Return _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment
            End Get
            Set(ByVal value As Boolean)
                ' Null-safe reset: a Nothing collection skips Clear, everything else follows the
                ' True-to-False rule.
                If _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment AndAlso Not value AndAlso (Not _currencyCollectionViaMiscellaneousPayment Is Nothing) Then
                    _currencyCollectionViaMiscellaneousPayment.Clear()
                End If
                _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = value
            End Set
        End Property
        ''' <summary>
        ''' Customers reached through customer payment vouchers, returning a CustomerCollection
        ''' rather than a currency or cash-account collection.
        ''' </summary>
        Public Overridable ReadOnly Property CustomerCollectionViaCustomerPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
            Get
                Return GetMultiCustomerCollectionViaCustomerPaymentVoucher(False)
            End Get
        End Property
        ''' <summary>
        ''' Plain stored flag, hidden from the designer like every other fetch flag here.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCustomerCollectionViaCustomerPaymentVoucher() As Boolean
            Get
                Return _alwaysFetchCustomerCollectionViaCustomerPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchCustomerCollectionViaCustomerPaymentVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Controls the cached customer collection for payment vouchers; writing False after True
        ''' discards its items.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCustomerCollectionViaCustomerPaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                ' Example: flag True, 5 customers loaded; set False, the collection is cleared to
                ' 0 and the flag stored False. Set True afterwards, the flag reads True while the
                ' collection stays empty.
                If _alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (Not _customerCollectionViaCustomerPaymentVoucher Is Nothing) Then
                    _customerCollectionViaCustomerPaymentVoucher.Clear()
                End If
                _alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Customers through customer receipt vouchers; kept apart from the payment-voucher
        ''' customers, so a customer may be in both.
        ''' </summary>
        Public Overridable ReadOnly Property CustomerCollectionViaCustomerReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
            Get
                Return GetMultiCustomerCollectionViaCustomerReceiptVoucher(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchCustomerCollectionViaCustomerReceiptVoucher() As Boolean
            Get
                Return _alwaysFetchCustomerCollectionViaCustomerReceiptVoucher
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchCustomerCollectionViaCustomerReceiptVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Reset flag for receipt-voucher customers.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCustomerCollectionViaCustomerReceiptVoucher() As Boolean
            Get
                Return _alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher
            End Get
            Set(ByVal value As Boolean)
                ' Clears only on a True-to-False change with an existing collection.
                If _alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (Not _customerCollectionViaCustomerReceiptVoucher Is Nothing) Then
                    _customerCollectionViaCustomerReceiptVoucher.Clear()
                End If
                _alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Employees reached through employee salary detail rows, returning an EmployeeCollection.
        ''' </summary>
        Public Overridable ReadOnly Property EmployeeCollectionViaEmployeeSalaryDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
            Get
                Return GetMultiEmployeeCollectionViaEmployeeSalaryDetail(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property
        ''' <summary>
        ''' Setting False after a fetch empties the salary-detail employee collection; other
        ''' employee relations are unaffected.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                ' The old flag is read before the assignment, so this guard sees whether a fetch
                ' had been recorded.
                If _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (Not _employeeCollectionViaEmployeeSalaryDetail Is Nothing) Then
                    _employeeCollectionViaEmployeeSalaryDetail.Clear()
                End If
                _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property
        ''' <summary>
        ''' Employees through employee payment vouchers, each route with its own backing collection.
        ''' </summary>
        Public Overridable ReadOnly Property EmployeeCollectionViaEmployeePaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
            Get
                Return GetMultiEmployeeCollectionViaEmployeePaymentVoucher(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeCollectionViaEmployeePaymentVoucher() As Boolean
            Get
                Return _alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Reset flag for payment-voucher employees.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                ' Same rule: True to False with a non-Nothing collection clears it, any other
                ' write only stores the flag.
                If _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso (Not _employeeCollectionViaEmployeePaymentVoucher Is Nothing) Then
                    _employeeCollectionViaEmployeePaymentVoucher.Clear()
                End If
                _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Employees through employee receipt vouchers.
        ''' </summary>
        Public Overridable ReadOnly Property EmployeeCollectionViaEmployeeReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
            Get
                Return GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher() As Boolean
            Get
                Return _alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Writing False after True empties the receipt-voucher employee collection in place.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher() As Boolean
            Get
                Return _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher
            End Get
            Set(ByVal value As Boolean)
                ' The Nothing check keeps a reset on a never-created collection from throwing.
                If _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso (Not _employeeCollectionViaEmployeeReceiptVoucher Is Nothing) Then
                    _employeeCollectionViaEmployeeReceiptVoucher.Clear()
                End If
                _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Employee purposes reached through employee receipt vouchers, returning an
        ''' EmployeePurposeCollection.
        ''' </summary>
        Public Overridable ReadOnly Property EmployeePurposeCollectionViaEmployeeReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
            Get
                Return GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher() As Boolean
            Get
                Return _alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Reset flag for receipt-voucher employee purposes.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher() As Boolean
            Get
                Return _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher
            End Get
            Set(ByVal value As Boolean)
                ' Example: 2 purposes held, flag True, set False: both removed. Flag already
                ' False: the guard fails at its first term and Clear is skipped.
                If _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso (Not _employeePurposeCollectionViaEmployeeReceiptVoucher Is Nothing) Then
                    _employeePurposeCollectionViaEmployeeReceiptVoucher.Clear()
                End If
                _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Employee purposes through employee payment vouchers, separate from the receipt-voucher
        ''' purposes above.
        ''' </summary>
        Public Overridable ReadOnly Property EmployeePurposeCollectionViaEmployeePaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
            Get
                Return GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher() As Boolean
            Get
                Return _alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Discards the payment-voucher purpose collection when set False after a fetch.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                ' Clears only on the True-to-False transition with an existing collection.
                If _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso (Not _employeePurposeCollectionViaEmployeePaymentVoucher Is Nothing) Then
                    _employeePurposeCollectionViaEmployeePaymentVoucher.Clear()
                End If
                _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Employee salary records reached through salary detail rows, returning an
        ''' EmployeeSalaryCollection.
        ''' </summary>
        Public Overridable ReadOnly Property EmployeeSalaryCollectionViaEmployeeSalaryDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection
            Get
                Return GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property
        ''' <summary>
        ''' Reset flag for salary-detail employee salaries.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                ' The check precedes the assignment so it can see the previous value; reordering
                ' would stop the clear from ever running.
                If _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (Not _employeeSalaryCollectionViaEmployeeSalaryDetail Is Nothing) Then
                    _employeeSalaryCollectionViaEmployeeSalaryDetail.Clear()
                End If
                _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property
        ''' <summary>
        ''' Payees reached through miscellaneous payments, sharing that route with the
        ''' miscellaneous-payment currency relation.
        ''' </summary>
        Public Overridable ReadOnly Property PayeeCollectionViaMiscellaneousPayment() As LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
            Get
                Return GetMultiPayeeCollectionViaMiscellaneousPayment(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchPayeeCollectionViaMiscellaneousPayment() As Boolean
            Get
                Return _alwaysFetchPayeeCollectionViaMiscellaneousPayment
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchPayeeCollectionViaMiscellaneousPayment = value
            End Set
        End Property
        ''' <summary>
        ''' Writing False after a fetch empties the miscellaneous-payment payee collection.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedPayeeCollectionViaMiscellaneousPayment() As Boolean
            Get
                Return _alreadyFetchedPayeeCollectionViaMiscellaneousPayment
            End Get
            Set(ByVal value As Boolean)
                ' AndAlso short-circuits: when the flag was already False, neither the new value
                ' nor the collection is examined.
                If _alreadyFetchedPayeeCollectionViaMiscellaneousPayment AndAlso Not value AndAlso (Not _payeeCollectionViaMiscellaneousPayment Is Nothing) Then
                    _payeeCollectionViaMiscellaneousPayment.Clear()
                End If
                _alreadyFetchedPayeeCollectionViaMiscellaneousPayment = value
            End Set
        End Property
        ''' <summary>
        ''' Payees reached through withdrawals; separate from the miscellaneous-payment payees, so
        ''' the same payee may appear in both collections.
        ''' </summary>
        Public Overridable ReadOnly Property PayeeCollectionViaWithdrawal() As LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
            Get
                Return GetMultiPayeeCollectionViaWithdrawal(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchPayeeCollectionViaWithdrawal() As Boolean
            Get
                Return _alwaysFetchPayeeCollectionViaWithdrawal
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchPayeeCollectionViaWithdrawal = value
            End Set
        End Property
        ''' <summary>
        ''' Reset flag for withdrawal payees.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedPayeeCollectionViaWithdrawal() As Boolean
            Get
                Return _alreadyFetchedPayeeCollectionViaWithdrawal
            End Get
            Set(ByVal value As Boolean)
                ' Only a True-to-False change with a non-Nothing collection triggers the clear.
                If _alreadyFetchedPayeeCollectionViaWithdrawal AndAlso Not value AndAlso (Not _payeeCollectionViaWithdrawal Is Nothing) Then
                    _payeeCollectionViaWithdrawal.Clear()
                End If
                _alreadyFetchedPayeeCollectionViaWithdrawal = value
            End Set
        End Property
        ''' <summary>
        ''' POS records reached through POS payment detail rows, returning a PosCollection.
        ''' </summary>
        Public Overridable ReadOnly Property PosCollectionViaPospaymentDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.PosCollection
            Get
                Return GetMultiPosCollectionViaPospaymentDetail(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchPosCollectionViaPospaymentDetail() As Boolean
            Get
                Return _alwaysFetchPosCollectionViaPospaymentDetail
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchPosCollectionViaPospaymentDetail = value
            End Set
        End Property
        ''' <summary>
        ''' Setting False after a fetch empties the POS collection in place.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedPosCollectionViaPospaymentDetail() As Boolean
            Get
                Return _alreadyFetchedPosCollectionViaPospaymentDetail
            End Get
            Set(ByVal value As Boolean)
                ' Example: 6 POS records loaded, flag True, set False: 0 remain. Any write of True
                ' stores the flag and leaves contents unchanged.
                If _alreadyFetchedPosCollectionViaPospaymentDetail AndAlso Not value AndAlso (Not _posCollectionViaPospaymentDetail Is Nothing) Then
                    _posCollectionViaPospaymentDetail.Clear()
                End If
                _alreadyFetchedPosCollectionViaPospaymentDetail = value
            End Set
        End Property
        ''' <summary>
        ''' Vendors reached through vendor payment vouchers, returning a VendorCollection.
        ''' </summary>
        Public Overridable ReadOnly Property VendorCollectionViaVendorPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
            Get
                Return GetMultiVendorCollectionViaVendorPaymentVoucher(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchVendorCollectionViaVendorPaymentVoucher() As Boolean
            Get
                Return _alwaysFetchVendorCollectionViaVendorPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchVendorCollectionViaVendorPaymentVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Reset flag for payment-voucher vendors.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedVendorCollectionViaVendorPaymentVoucher() As Boolean
            Get
                Return _alreadyFetchedVendorCollectionViaVendorPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                ' Same guarded clear; the collection object is reused, never replaced.
                If _alreadyFetchedVendorCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso (Not _vendorCollectionViaVendorPaymentVoucher Is Nothing) Then
                    _vendorCollectionViaVendorPaymentVoucher.Clear()
                End If
                _alreadyFetchedVendorCollectionViaVendorPaymentVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Vendors through vendor receipt vouchers; kept separate from the payment-voucher vendors.
        ''' </summary>
        Public Overridable ReadOnly Property VendorCollectionViaVendorReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
            Get
                Return GetMultiVendorCollectionViaVendorReceiptVoucher(False)
            End Get
        End Property
        <Browsable(False)> _
        Public Property AlwaysFetchVendorCollectionViaVendorReceiptVoucher() As Boolean
            Get
                Return _alwaysFetchVendorCollectionViaVendorReceiptVoucher
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchVendorCollectionViaVendorReceiptVoucher = value
            End Set
        End Property
        ''' <summary>
        ''' Last relation in the region; False after a fetch empties the receipt-voucher vendor
        ''' collection.
        ''' </summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedVendorCollectionViaVendorReceiptVoucher() As Boolean
            Get
                Return _alreadyFetchedVendorCollectionViaVendorReceiptVoucher
            End Get
            Set(ByVal value As Boolean)
                ' Reads the flag before it changes and skips Clear when the collection is Nothing,
                ' as every other setter here does.
                If _alreadyFetchedVendorCollectionViaVendorReceiptVoucher AndAlso Not value AndAlso (Not _vendorCollectionViaVendorReceiptVoucher Is Nothing) Then
                    _vendorCollectionViaVendorReceiptVoucher.Clear()
                End If
                _alreadyFetchedVendorCollectionViaVendorReceiptVoucher = value
            End Set
        End Property
#End Region

#Region "Type hierarchy properties"
        ''' <summary>Returns the type of hierarchy this entity is in. If the entity is in an InheritanceHierarchy, it returns that type, otherwise NoHierarchy.</summary>
        <XmlIgnore(), Browsable(False)> _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
            Get
                ' CType to the enum's own type changes nothing; the result is
                ' InheritanceHierarchyType.None, so this entity is reported as outside any
                ' inheritance hierarchy.
                Return CType(InheritanceHierarchyType.None, InheritanceHierarchyType)
            End Get
        End Property

        ''' <summary>Returns true if this instance is a subtype of another entity. (e.g. in InheritanceHierarchyType.TargetPerEntity), false otherwise.</summary>
        <XmlIgnore(), Browsable(False)> _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                ' Agrees with the None reported above: with no hierarchy there is no supertype, so
                ' this is never a subtype.
                Return False
            End Get
        End Property
#End Region

#Region "Entity Code Access Members"
        ''' <summary>Gets the value which matches a Entity Type for the entity database mapping.</summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                ' Converts the PaymentTypeEntity member of EntityType to its Integer value; the
                ' result is the same for every instance of this class.
                Return CInt(EntityType.PaymentTypeEntity)
            End Get
        End Property

#End Region
    End Class
End Namespace
