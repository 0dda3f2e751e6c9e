' Rebuilds a Bank entity from serialized data in builds where CF is not defined, and supplies two
' overrides for the LLBLGen entity runtime. The constructor first lets CommonEntityBase restore
' its own state from the same SerializationInfo. It then reads back each related collection,
' together with an always-fetch flag and an already-fetched flag, looking every value up by its
' string key. Last, it asks the base to refill the field collection from the field-info and
' persistence-info singletons. The foreign-key override converts the index to BankFieldIndex and
' passes the raw integer to the base, and the inheritance override returns the shared
' inheritance-info singleton.
Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.Runtime.CompilerServices

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.FetchPathElement

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
    Partial Public MustInherit Class BankEntityBase
        Inherits CommonEntityBase
        
#If Not CF Then

        
        ''' <summary>The private constructor for deserialization of the object, used during .NET remoting scenarios.</summary>
        ''' <param name="info">The serialization info object to get the data from</param>
        ''' <param name="context">The streaming context for the info object</param>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' VB requires the base constructor call to come first, so CommonEntityBase state is
            ' restored before any of this class's keys are read. Every key below therefore shares
            ' one SerializationInfo with whatever the base stores.
            MyBase.New(info,context)
            ' Collection classes
            Me._bankAccount = CType(info.GetValue("_bankAccount", GetType(BankAccountCollection)), BankAccountCollection)
            ' Each relation is restored as a triple: the collection, an always-fetch flag and an
            ' already-fetched flag. GetBoolean throws a SerializationException when its key is
            ' absent, so a stream lacking any one of these keys cannot be loaded, and renaming a
            ' field means renaming its key string to match.
            Me._alwaysFetchBankAccount = info.GetBoolean("_alwaysFetchBankAccount")
            ' The flag is taken as stored rather than reset to False, so the restored entity
            ' carries the same already-fetched state for this relation that was serialized.
            Me._alreadyFetchedBankAccount = info.GetBoolean("_alreadyFetchedBankAccount")
            ' Values are looked up by key, not by position, so the order of these reads does not
            ' change the result. The string passed to GetValue must match the stored key exactly,
            ' leading underscore included.
            Me._customerReceiptVoucher = CType(info.GetValue("_customerReceiptVoucher", GetType(CustomerReceiptVoucherCollection)), CustomerReceiptVoucherCollection)
            Me._alwaysFetchCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCustomerReceiptVoucher")
            Me._alreadyFetchedCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCustomerReceiptVoucher")
            ' If the collection was stored as Nothing, GetValue returns Nothing and CType passes
            ' it through, so the field comes back as Nothing rather than as an empty collection.
            Me._employeeReceiptVoucher = CType(info.GetValue("_employeeReceiptVoucher", GetType(EmployeeReceiptVoucherCollection)), EmployeeReceiptVoucherCollection)
            Me._alwaysFetchEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchEmployeeReceiptVoucher")
            Me._alreadyFetchedEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedEmployeeReceiptVoucher")
            ' Same triple pattern: the collection is requested with its exact type, and GetValue
            ' throws if the stored object cannot be converted to that type.
            Me._miscellaneousRevenue = CType(info.GetValue("_miscellaneousRevenue", GetType(MiscellaneousRevenueCollection)), MiscellaneousRevenueCollection)
            Me._alwaysFetchMiscellaneousRevenue = info.GetBoolean("_alwaysFetchMiscellaneousRevenue")
            Me._alreadyFetchedMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedMiscellaneousRevenue")
            ' The payment voucher relation follows the same three-key layout; a missing key at any
            ' of the three reads stops the whole constructor with an exception, leaving no partly
            ' built entity to the caller.
            Me._paymentVoucher = CType(info.GetValue("_paymentVoucher", GetType(PaymentVoucherCollection)), PaymentVoucherCollection)
            Me._alwaysFetchPaymentVoucher = info.GetBoolean("_alwaysFetchPaymentVoucher")
            Me._alreadyFetchedPaymentVoucher = info.GetBoolean("_alreadyFetchedPaymentVoucher")
            Me._receiptVoucher = CType(info.GetValue("_receiptVoucher", GetType(ReceiptVoucherCollection)), ReceiptVoucherCollection)
            Me._alwaysFetchReceiptVoucher = info.GetBoolean("_alwaysFetchReceiptVoucher")
            Me._alreadyFetchedReceiptVoucher = info.GetBoolean("_alreadyFetchedReceiptVoucher")
            ' The vendor payment and vendor receipt relations close the first group; each of them
            ' is restored from its own key and field.
            Me._vendorPaymentVoucher = CType(info.GetValue("_vendorPaymentVoucher", GetType(VendorPaymentVoucherCollection)), VendorPaymentVoucherCollection)
            Me._alwaysFetchVendorPaymentVoucher = info.GetBoolean("_alwaysFetchVendorPaymentVoucher")
            Me._alreadyFetchedVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedVendorPaymentVoucher")
            Me._vendorReceiptVoucher = CType(info.GetValue("_vendorReceiptVoucher", GetType(VendorReceiptVoucherCollection)), VendorReceiptVoucherCollection)
            Me._alwaysFetchVendorReceiptVoucher = info.GetBoolean("_alwaysFetchVendorReceiptVoucher")
            Me._alreadyFetchedVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedVendorReceiptVoucher")

            ' From here the keys pair a target collection type with a relation name from the group
            ' above. Each pair has its own field and key, so one collection type can be restored
            ' several times, as AccountCollection is by three keys.
            Me._accountCollectionViaPaymentVoucher = CType(info.GetValue("_accountCollectionViaPaymentVoucher", GetType(AccountCollection)), AccountCollection)
            Me._alwaysFetchAccountCollectionViaPaymentVoucher = info.GetBoolean("_alwaysFetchAccountCollectionViaPaymentVoucher")
            Me._alreadyFetchedAccountCollectionViaPaymentVoucher = info.GetBoolean("_alreadyFetchedAccountCollectionViaPaymentVoucher")

            ' Same collection type as the previous triple but a different key and field. Swapping
            ' the key strings of two AccountCollection reads would compile and load without error
            ' while placing each collection in the other's field.
            Me._accountCollectionViaReceiptVoucher = CType(info.GetValue("_accountCollectionViaReceiptVoucher", GetType(AccountCollection)), AccountCollection)
            Me._alwaysFetchAccountCollectionViaReceiptVoucher = info.GetBoolean("_alwaysFetchAccountCollectionViaReceiptVoucher")
            Me._alreadyFetchedAccountCollectionViaReceiptVoucher = info.GetBoolean("_alreadyFetchedAccountCollectionViaReceiptVoucher")

            ' Third AccountCollection triple, restored independently of the two before it.
            Me._accountCollectionViaBankAccount = CType(info.GetValue("_accountCollectionViaBankAccount", GetType(AccountCollection)), AccountCollection)
            Me._alwaysFetchAccountCollectionViaBankAccount = info.GetBoolean("_alwaysFetchAccountCollectionViaBankAccount")
            Me._alreadyFetchedAccountCollectionViaBankAccount = info.GetBoolean("_alreadyFetchedAccountCollectionViaBankAccount")

            ' Read as AccountChequeCollection; if the field's declared type changes, the GetType
            ' argument and the CType target here must change with it, or the load fails with a
            ' conversion error.
            Me._accountChequeCollectionViaVendorPaymentVoucher = CType(info.GetValue("_accountChequeCollectionViaVendorPaymentVoucher", GetType(AccountChequeCollection)), AccountChequeCollection)
            Me._alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher")
            Me._alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher")

            ' Five BankAccountCollection keys follow, each ending in a different relation name,
            ' besides the _bankAccount key read earlier. Each is a separate field, so all six are
            ' restored independently.
            Me._bankAccountCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_bankAccountCollectionViaCustomerReceiptVoucher", GetType(BankAccountCollection)), BankAccountCollection)
            Me._alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher")
            Me._alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher")

            ' Same type and pattern as the line above, keyed by the miscellaneous revenue
            ' relation.
            Me._bankAccountCollectionViaMiscellaneousRevenue = CType(info.GetValue("_bankAccountCollectionViaMiscellaneousRevenue", GetType(BankAccountCollection)), BankAccountCollection)
            Me._alwaysFetchBankAccountCollectionViaMiscellaneousRevenue = info.GetBoolean("_alwaysFetchBankAccountCollectionViaMiscellaneousRevenue")
            Me._alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue")

            Me._bankAccountCollectionViaVendorPaymentVoucher = CType(info.GetValue("_bankAccountCollectionViaVendorPaymentVoucher", GetType(BankAccountCollection)), BankAccountCollection)
            Me._alwaysFetchBankAccountCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaVendorPaymentVoucher")
            Me._alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher")

            ' Fourth of the five BankAccountCollection triples; its two flags are read under keys
            ' built from the same suffix as the collection key.
            Me._bankAccountCollectionViaVendorReceiptVoucher = CType(info.GetValue("_bankAccountCollectionViaVendorReceiptVoucher", GetType(BankAccountCollection)), BankAccountCollection)
            Me._alwaysFetchBankAccountCollectionViaVendorReceiptVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaVendorReceiptVoucher")
            Me._alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher")

            ' Last BankAccountCollection triple; after it all six keys of that type have been
            ' read.
            Me._bankAccountCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_bankAccountCollectionViaEmployeeReceiptVoucher", GetType(BankAccountCollection)), BankAccountCollection)
            Me._alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher")
            Me._alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher")

            ' Five CashAccountCollection triples follow, one each for the employee receipt,
            ' miscellaneous revenue, vendor receipt, customer receipt and vendor payment keys.
            Me._cashAccountCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_cashAccountCollectionViaEmployeeReceiptVoucher", GetType(CashAccountCollection)), CashAccountCollection)
            Me._alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher")
            Me._alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher")

            Me._cashAccountCollectionViaMiscellaneousRevenue = CType(info.GetValue("_cashAccountCollectionViaMiscellaneousRevenue", GetType(CashAccountCollection)), CashAccountCollection)
            Me._alwaysFetchCashAccountCollectionViaMiscellaneousRevenue = info.GetBoolean("_alwaysFetchCashAccountCollectionViaMiscellaneousRevenue")
            ' As with every triple, the already-fetched flag is read from its own key and is not
            ' inferred from whether the collection came back as Nothing.
            Me._alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue")

            Me._cashAccountCollectionViaVendorReceiptVoucher = CType(info.GetValue("_cashAccountCollectionViaVendorReceiptVoucher", GetType(CashAccountCollection)), CashAccountCollection)
            Me._alwaysFetchCashAccountCollectionViaVendorReceiptVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaVendorReceiptVoucher")
            Me._alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher")

            Me._cashAccountCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_cashAccountCollectionViaCustomerReceiptVoucher", GetType(CashAccountCollection)), CashAccountCollection)
            Me._alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher")
            Me._alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher")

            ' Last CashAccountCollection triple.
            Me._cashAccountCollectionViaVendorPaymentVoucher = CType(info.GetValue("_cashAccountCollectionViaVendorPaymentVoucher", GetType(CashAccountCollection)), CashAccountCollection)
            Me._alwaysFetchCashAccountCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher")
            Me._alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher")

            ' Five CurrencyCollection triples follow, keyed by the receipt, payment, employee
            ' receipt, miscellaneous revenue and customer receipt relation names.
            Me._currencyCollectionViaReceiptVoucher = CType(info.GetValue("_currencyCollectionViaReceiptVoucher", GetType(CurrencyCollection)), CurrencyCollection)
            Me._alwaysFetchCurrencyCollectionViaReceiptVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaReceiptVoucher")
            Me._alreadyFetchedCurrencyCollectionViaReceiptVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaReceiptVoucher")

            Me._currencyCollectionViaPaymentVoucher = CType(info.GetValue("_currencyCollectionViaPaymentVoucher", GetType(CurrencyCollection)), CurrencyCollection)
            Me._alwaysFetchCurrencyCollectionViaPaymentVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaPaymentVoucher")
            Me._alreadyFetchedCurrencyCollectionViaPaymentVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaPaymentVoucher")

            Me._currencyCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_currencyCollectionViaEmployeeReceiptVoucher", GetType(CurrencyCollection)), CurrencyCollection)
            Me._alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher")
            Me._alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher")

            ' Fourth CurrencyCollection triple; the same three-key rule applies.
            Me._currencyCollectionViaMiscellaneousRevenue = CType(info.GetValue("_currencyCollectionViaMiscellaneousRevenue", GetType(CurrencyCollection)), CurrencyCollection)
            Me._alwaysFetchCurrencyCollectionViaMiscellaneousRevenue = info.GetBoolean("_alwaysFetchCurrencyCollectionViaMiscellaneousRevenue")
            Me._alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue")

            Me._currencyCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_currencyCollectionViaCustomerReceiptVoucher", GetType(CurrencyCollection)), CurrencyCollection)
            Me._alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher")
            Me._alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher")

            ' Customer, employee and employee-purpose collections each appear under a single key
            ' only, so each of these three triples is the sole restore point for its type.
            Me._customerCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_customerCollectionViaCustomerReceiptVoucher", GetType(CustomerCollection)), CustomerCollection)
            Me._alwaysFetchCustomerCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchCustomerCollectionViaCustomerReceiptVoucher")
            Me._alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher")

            Me._employeeCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_employeeCollectionViaEmployeeReceiptVoucher", GetType(EmployeeCollection)), EmployeeCollection)
            Me._alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher")
            Me._alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher")

            ' Only key restoring an EmployeePurposeCollection here.
            Me._employeePurposeCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_employeePurposeCollectionViaEmployeeReceiptVoucher", GetType(EmployeePurposeCollection)), EmployeePurposeCollection)
            Me._alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher")
            Me._alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher")

            ' Five PaymentTypeCollection triples follow, one each for the vendor receipt, vendor
            ' payment, miscellaneous revenue, customer receipt and employee receipt keys.
            Me._paymentTypeCollectionViaVendorReceiptVoucher = CType(info.GetValue("_paymentTypeCollectionViaVendorReceiptVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
            Me._alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher")
            Me._alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher")

            Me._paymentTypeCollectionViaVendorPaymentVoucher = CType(info.GetValue("_paymentTypeCollectionViaVendorPaymentVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
            Me._alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher")
            Me._alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher")

            Me._paymentTypeCollectionViaMiscellaneousRevenue = CType(info.GetValue("_paymentTypeCollectionViaMiscellaneousRevenue", GetType(PaymentTypeCollection)), PaymentTypeCollection)
            Me._alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue")
            Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue")

            Me._paymentTypeCollectionViaCustomerReceiptVoucher = CType(info.GetValue("_paymentTypeCollectionViaCustomerReceiptVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
            Me._alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher")
            Me._alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher")

            ' Last PaymentTypeCollection triple.
            Me._paymentTypeCollectionViaEmployeeReceiptVoucher = CType(info.GetValue("_paymentTypeCollectionViaEmployeeReceiptVoucher", GetType(PaymentTypeCollection)), PaymentTypeCollection)
            Me._alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher")
            Me._alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = info.GetBoolean("_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher")

            ' Two VendorCollection triples end the list, keyed by the vendor receipt and vendor
            ' payment relation names.
            Me._vendorCollectionViaVendorReceiptVoucher = CType(info.GetValue("_vendorCollectionViaVendorReceiptVoucher", GetType(VendorCollection)), VendorCollection)
            Me._alwaysFetchVendorCollectionViaVendorReceiptVoucher = info.GetBoolean("_alwaysFetchVendorCollectionViaVendorReceiptVoucher")
            Me._alreadyFetchedVendorCollectionViaVendorReceiptVoucher = info.GetBoolean("_alreadyFetchedVendorCollectionViaVendorReceiptVoucher")

            Me._vendorCollectionViaVendorPaymentVoucher = CType(info.GetValue("_vendorCollectionViaVendorPaymentVoucher", GetType(VendorCollection)), VendorCollection)
            Me._alwaysFetchVendorCollectionViaVendorPaymentVoucher = info.GetBoolean("_alwaysFetchVendorCollectionViaVendorPaymentVoucher")
            ' Once this flag is set, every field this constructor names has been assigned, and
            ' only the field collection is left for the fixup call to fill.
            Me._alreadyFetchedVendorCollectionViaVendorPaymentVoucher = info.GetBoolean("_alreadyFetchedVendorCollectionViaVendorPaymentVoucher")


            'Truncatable persistence info is already initialized, but we need to do this here to make sure the 
            ' Fields collection is filled with the fields, which aren't serialized themselves, so the field info objects
            ' are intact, but the fields collection is empty.    
            MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
        End Sub

#End If
#Region "Custom Entity special cases"
        ''' <summary>
        ''' Overrides the base hook for a foreign-key field change; the field index arrives as a
        ''' plain Integer.
        ''' </summary>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            ' CType from Integer to an enum in VB does not check that the value is a defined
            ' member, so an index outside BankFieldIndex does not throw at this conversion.
            Dim fieldIndexEnum As BankFieldIndex = CType(fieldIndex, BankFieldIndex)

            ' The original integer, not the converted enum value, is passed on, so the base
            ' handling runs exactly as it would without this override; leaving out this call would
            ' skip that handling entirely.
            MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
        End Sub
#End Region

        ''' <summary>
        ''' Override which gets the info object containing the inheritancemapping. Used by the base type to initialize the information,
        ''' required to determine the inheritance schema in use and to obtain a related entity factory.</summary>
        ''' <returns>Inheritance info or a ready to use instance.</returns>
        Protected Overrides Function GetInheritanceInfoProvider() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider
                ' GetInstance is called on each request instead of being kept in a field, so this
                ' override holds no state of its own and returns whatever instance the singleton
                ' supplies.
                Return InheritanceInfoProviderSingleton.GetInstance()
        End Function

    End Class
End Namespace
