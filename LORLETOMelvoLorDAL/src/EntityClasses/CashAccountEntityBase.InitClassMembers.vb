' Sets up a newly built cash-account entity by giving every relation field a starting value before
' any data is fetched. Fourteen one-to-many collections are created empty and bound back to this
' entity under the name "CashAccount". Sixty collections whose names end in "Via" are created
' empty with no owner registered. The single related account reference starts as Nothing. Every
' relation gets a pair of lazy-load flags set to false, so the first read goes to the database and
' the result is reused after that. Dependency injection and the completion hook run only after all
' of this, so both see a fully initialised entity.
Imports System.Xml.Serialization
Imports System.Linq.Expressions
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Namespace EntityClasses
	Partial Public MustInherit Class CashAccountEntityBase
		Inherits CommonEntityBase
		''' <summary>
		''' Each field is assigned a new object rather than cleared. Calling this again would
		''' discard any loaded or added entities and replace them with empty collections, so it
		''' belongs only at construction time. No database access happens here, and every collection
		''' starts with zero items.
		''' </summary>
		Private Sub InitClassMembers()
			' Each collection gets its own new factory instance. The collection uses that factory
			' to create BankDepositCash entities when rows are fetched into it. The CType widens
			' the concrete factory to the IEntityFactory interface that the collection constructor
			' takes.
			Me._bankDepositCash = New LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCashCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankDepositCashEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			' Registers this entity as the owner and "CashAccount" as the name of the field on the
			' related entity that refers back. LLBLGen can then link entities added to this
			' collection to this cash account. The same string is used for all fourteen owned
			' collections, so if the back-reference field on one related entity is renamed, only
			' that line must change.
			Me._bankDepositCash.SetContainingEntityInfo(Me, "CashAccount")
			' Controls refetching. When false, a collection that has already been loaded is reused
			' on later reads. When true, every access triggers a fresh fetch, whatever the other
			' flag says.
			Me._alwaysFetchBankDepositCash = false
			' Starts as "not loaded", so the first access fetches the related rows. Worked
			' through: on the first read this flag is false, so rows are fetched and it becomes
			' true. On the second read, with the always-fetch flag false, the same collection is
			' returned without a query. If the always-fetch flag were true, both reads would
			' query.
			Me._alreadyFetchedBankDepositCash = false
			' Same four steps as the collection above: new collection with its own factory, owner
			' registration, and both flags cleared. A relation added here needs all four lines.
			' Without the assignment the field keeps its default of Nothing. Without the
			' registration, added entities are not linked back to this account.
			Me._customerAssetSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerAssetSaleEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._customerAssetSale.SetContainingEntityInfo(Me, "CashAccount")
			Me._alwaysFetchCustomerAssetSale = false
			Me._alreadyFetchedCustomerAssetSale = false
			' Each voucher kind keeps a separate collection and its own flag pair, even though all
			' of them share this entity as owner. Loading customer payment vouchers therefore does
			' not load customer receipt vouchers, and each one costs its own query on first
			' access.
			Me._customerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerPaymentVoucherCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerPaymentVoucherEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._customerPaymentVoucher.SetContainingEntityInfo(Me, "CashAccount")
			Me._alwaysFetchCustomerPaymentVoucher = false
			Me._alreadyFetchedCustomerPaymentVoucher = false
			Me._customerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReceiptVoucherCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerReceiptVoucherEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._customerReceiptVoucher.SetContainingEntityInfo(Me, "CashAccount")
			Me._alwaysFetchCustomerReceiptVoucher = false
			Me._alreadyFetchedCustomerReceiptVoucher = false
			' The flags are per relation, not per entity. Marking this collection loaded has no
			' effect on the sale-related collections around it, so code that needs several
			' relations current must touch or reset each one separately.
			Me._customerSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerSaleEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._customerSale.SetContainingEntityInfo(Me, "CashAccount")
			Me._alwaysFetchCustomerSale = false
			Me._alreadyFetchedCustomerSale = false
			Me._customerServiceSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerServiceSaleCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerServiceSaleEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._customerServiceSale.SetContainingEntityInfo(Me, "CashAccount")
			Me._alwaysFetchCustomerServiceSale = false
			Me._alreadyFetchedCustomerServiceSale = false
			' Employee voucher collections follow the same pattern. Because each is bound with the
			' same "CashAccount" field name, an employee payment voucher added here is linked to
			' this entity the same way as the customer and vendor vouchers above.
			Me._employeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePaymentVoucherCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeePaymentVoucherEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._employeePaymentVoucher.SetContainingEntityInfo(Me, "CashAccount")
			Me._alwaysFetchEmployeePaymentVoucher = false
			Me._alreadyFetchedEmployeePaymentVoucher = false
			Me._employeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeReceiptVoucherEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._employeeReceiptVoucher.SetContainingEntityInfo(Me, "CashAccount")
			Me._alwaysFetchEmployeeReceiptVoucher = false
			Me._alreadyFetchedEmployeeReceiptVoucher = false
			' Salary detail rows are owned the same way. Several collections further down are
			' named after EmployeeSalaryDetail, but those are separate instances and are not
			' filled when this one is loaded.
			Me._employeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryDetailCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeSalaryDetailEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._employeeSalaryDetail.SetContainingEntityInfo(Me, "CashAccount")
			Me._alwaysFetchEmployeeSalaryDetail = false
			Me._alreadyFetchedEmployeeSalaryDetail = false
			Me._miscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.MiscellaneousPaymentEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._miscellaneousPayment.SetContainingEntityInfo(Me, "CashAccount")
			Me._alwaysFetchMiscellaneousPayment = false
			Me._alreadyFetchedMiscellaneousPayment = false
			' Payment and revenue each have their own owned collection. Their flag pairs are
			' independent, so fetching one leaves the other unloaded until it is read.
			Me._miscellaneousRevenue = New LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.MiscellaneousRevenueEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._miscellaneousRevenue.SetContainingEntityInfo(Me, "CashAccount")
			Me._alwaysFetchMiscellaneousRevenue = false
			Me._alreadyFetchedMiscellaneousRevenue = false
			' The vendor voucher pair mirrors the customer and employee pairs above. Each still
			' needs its own factory of the matching entity type, because a factory of the wrong
			' type would create the wrong entities during fetches.
			Me._vendorPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorPaymentVoucherEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._vendorPaymentVoucher.SetContainingEntityInfo(Me, "CashAccount")
			Me._alwaysFetchVendorPaymentVoucher = false
			Me._alreadyFetchedVendorPaymentVoucher = false
			Me._vendorReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorReceiptVoucherEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._vendorReceiptVoucher.SetContainingEntityInfo(Me, "CashAccount")
			Me._alwaysFetchVendorReceiptVoucher = false
			Me._alreadyFetchedVendorReceiptVoucher = false
			' This is the last of the fourteen collections registered with
			' SetContainingEntityInfo. Every collection created after it is built without an
			' owner.
			Me._withdrawal = New LORLETO.MelvoLor.DAL.CollectionClasses.WithdrawalCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.WithdrawalEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._withdrawal.SetContainingEntityInfo(Me, "CashAccount")
			Me._alwaysFetchWithdrawal = false
			Me._alreadyFetchedWithdrawal = false
			' From here on, no containing entity is registered. An AccountCheque added to this
			' collection is therefore not automatically pointed at this cash account, and these
			' collections get only the factory and the two lazy-load flags.
			Me._accountChequeCollectionViaWithdrawal = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchAccountChequeCollectionViaWithdrawal = false
			Me._alreadyFetchedAccountChequeCollectionViaWithdrawal = false
			' This is a second, separate AccountChequeCollection. The same cheque type appears
			' once for each path named in the field. Sharing one instance between paths would mix
			' results fetched through different relations and let one path's flags hide another's
			' data.
			Me._accountChequeCollectionViaCustomerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher = false
			Me._alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = false
			' Six AccountCheque collections exist in total, one per path named in its field. Each
			' starts empty and unloaded, so six first-access fetches are possible for the same
			' entity type.
			Me._accountChequeCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher = false
			Me._alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = false
			Me._accountChequeCollectionViaMiscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchAccountChequeCollectionViaMiscellaneousPayment = false
			Me._alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = false
			Me._accountChequeCollectionViaVendorPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher = false
			Me._alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = false
			Me._accountChequeCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail = false
			Me._alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = false
			' Five BankCollection instances follow. Each has its own flag pair, so one path can be
			' loaded or forced to refetch without touching the others.
			Me._bankCollectionViaMiscellaneousRevenue = New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchBankCollectionViaMiscellaneousRevenue = false
			Me._alreadyFetchedBankCollectionViaMiscellaneousRevenue = false
			Me._bankCollectionViaCustomerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchBankCollectionViaCustomerReceiptVoucher = false
			Me._alreadyFetchedBankCollectionViaCustomerReceiptVoucher = false
			Me._bankCollectionViaVendorReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchBankCollectionViaVendorReceiptVoucher = false
			Me._alreadyFetchedBankCollectionViaVendorReceiptVoucher = false
			Me._bankCollectionViaVendorPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchBankCollectionViaVendorPaymentVoucher = false
			Me._alreadyFetchedBankCollectionViaVendorPaymentVoucher = false
			Me._bankCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchBankCollectionViaEmployeeReceiptVoucher = false
			Me._alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = false
			' Eleven BankAccountCollection instances follow, more than for any other type here.
			' Each has its own factory, so none of them share state through the factory object.
			Me._bankAccountCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail = false
			Me._alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = false
			' This BankAccount path is distinct from the owned BankDepositCash collection at the
			' top of the method. Loading the deposits does not fill this collection, and this
			' collection is not bound to the entity.
			Me._bankAccountCollectionViaBankDepositCash = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchBankAccountCollectionViaBankDepositCash = false
			Me._alreadyFetchedBankAccountCollectionViaBankDepositCash = false
			Me._bankAccountCollectionViaMiscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchBankAccountCollectionViaMiscellaneousPayment = false
			Me._alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = false
			Me._bankAccountCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher = false
			Me._alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = false
			Me._bankAccountCollectionViaMiscellaneousRevenue = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchBankAccountCollectionViaMiscellaneousRevenue = false
			Me._alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = false
			Me._bankAccountCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher = false
			Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = false
			Me._bankAccountCollectionViaVendorReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchBankAccountCollectionViaVendorReceiptVoucher = false
			Me._alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = false
			Me._bankAccountCollectionViaCustomerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher = false
			Me._alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = false
			Me._bankAccountCollectionViaWithdrawal = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchBankAccountCollectionViaWithdrawal = false
			Me._alreadyFetchedBankAccountCollectionViaWithdrawal = false
			Me._bankAccountCollectionViaCustomerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher = false
			Me._alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = false
			Me._bankAccountCollectionViaVendorPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchBankAccountCollectionViaVendorPaymentVoucher = false
			Me._alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = false
			' Eight CurrencyCollection instances follow, with the same unowned pattern. Their
			' flags start false, so reading any one of them on a new entity triggers its own
			' fetch.
			Me._currencyCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher = false
			Me._alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = false
			Me._currencyCollectionViaCustomerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher = false
			Me._alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = false
			Me._currencyCollectionViaMiscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchCurrencyCollectionViaMiscellaneousPayment = false
			Me._alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = false
			Me._currencyCollectionViaBankDepositCash = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchCurrencyCollectionViaBankDepositCash = false
			Me._alreadyFetchedCurrencyCollectionViaBankDepositCash = false
			Me._currencyCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail = false
			Me._alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = false
			Me._currencyCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher = false
			Me._alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = false
			Me._currencyCollectionViaMiscellaneousRevenue = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchCurrencyCollectionViaMiscellaneousRevenue = false
			Me._alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = false
			Me._currencyCollectionViaCustomerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher = false
			Me._alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = false
			' Five CustomerCollection instances follow, one per customer-related path. A customer
			' reached by two paths can appear in both collections as separate items, because the
			' collections are independent.
			Me._customerCollectionViaCustomerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchCustomerCollectionViaCustomerPaymentVoucher = false
			Me._alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = false
			Me._customerCollectionViaCustomerAssetSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchCustomerCollectionViaCustomerAssetSale = false
			Me._alreadyFetchedCustomerCollectionViaCustomerAssetSale = false
			Me._customerCollectionViaCustomerSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchCustomerCollectionViaCustomerSale = false
			Me._alreadyFetchedCustomerCollectionViaCustomerSale = false
			Me._customerCollectionViaCustomerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchCustomerCollectionViaCustomerReceiptVoucher = false
			Me._alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = false
			Me._customerCollectionViaCustomerServiceSale = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchCustomerCollectionViaCustomerServiceSale = false
			Me._alreadyFetchedCustomerCollectionViaCustomerServiceSale = false
			' Six EmployeeCollection instances follow. Three are named after customer sale kinds
			' rather than employee vouchers, but they are initialised identically to the others.
			Me._employeeCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail = false
			Me._alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = false
			Me._employeeCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher = false
			Me._alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = false
			Me._employeeCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher = false
			Me._alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = false
			Me._employeeCollectionViaCustomerSale = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchEmployeeCollectionViaCustomerSale = false
			Me._alreadyFetchedEmployeeCollectionViaCustomerSale = false
			Me._employeeCollectionViaCustomerServiceSale = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchEmployeeCollectionViaCustomerServiceSale = false
			Me._alreadyFetchedEmployeeCollectionViaCustomerServiceSale = false
			Me._employeeCollectionViaCustomerAssetSale = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchEmployeeCollectionViaCustomerAssetSale = false
			Me._alreadyFetchedEmployeeCollectionViaCustomerAssetSale = false
			' The two EmployeePurpose collections follow the same pattern. Duplicates across them
			' are not merged, because each collection is filled separately.
			Me._employeePurposeCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeePurposeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher = false
			Me._alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = false
			Me._employeePurposeCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeePurposeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher = false
			Me._alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = false
			' EmployeeSalary has only one collection. It is still given its own flag pair like
			' every other relation, so it is fetched lazily on first access.
			Me._employeeSalaryCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeSalaryEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail = false
			Me._alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = false
			' The two Payee collections are initialised the same way. Entities added to them are
			' not linked back to this account, because no containing entity is registered.
			Me._payeeCollectionViaMiscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.PayeeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchPayeeCollectionViaMiscellaneousPayment = false
			Me._alreadyFetchedPayeeCollectionViaMiscellaneousPayment = false
			Me._payeeCollectionViaWithdrawal = New LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.PayeeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchPayeeCollectionViaWithdrawal = false
			Me._alreadyFetchedPayeeCollectionViaWithdrawal = false
			' Ten PaymentTypeCollection instances follow. The count matches the number of paths
			' named after them, and each path needs its own factory, collection and flag pair.
			Me._paymentTypeCollectionViaCustomerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher = false
			Me._alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = false
			Me._paymentTypeCollectionViaWithdrawal = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchPaymentTypeCollectionViaWithdrawal = false
			Me._alreadyFetchedPaymentTypeCollectionViaWithdrawal = false
			Me._paymentTypeCollectionViaCustomerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher = false
			Me._alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = false
			Me._paymentTypeCollectionViaVendorReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher = false
			Me._alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = false
			Me._paymentTypeCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail = false
			Me._alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = false
			Me._paymentTypeCollectionViaMiscellaneousRevenue = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue = false
			Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = false
			' Each PaymentType collection is independent. Setting its always-fetch flag later
			' makes only that collection refetch on every read.
			Me._paymentTypeCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher = false
			Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = false
			Me._paymentTypeCollectionViaMiscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment = false
			Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = false
			Me._paymentTypeCollectionViaVendorPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher = false
			Me._alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = false
			Me._paymentTypeCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher = false
			Me._alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = false
			' The two Vendor collections are unowned and start empty, like the other "Via"
			' collections.
			Me._vendorCollectionViaVendorPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchVendorCollectionViaVendorPaymentVoucher = false
			Me._alreadyFetchedVendorCollectionViaVendorPaymentVoucher = false
			Me._vendorCollectionViaVendorReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchVendorCollectionViaVendorReceiptVoucher = false
			Me._alreadyFetchedVendorCollectionViaVendorReceiptVoucher = false
			' The Warehouse pair completes the set of sixty unowned collections. Any new one added
			' to the list needs all three lines, or its flags default to false while the field
			' stays Nothing.
			Me._warehouseCollectionViaCustomerSale = New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.WarehouseEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchWarehouseCollectionViaCustomerSale = false
			Me._alreadyFetchedWarehouseCollectionViaCustomerSale = false
			Me._warehouseCollectionViaCustomerAssetSale = New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.WarehouseEntityFactory(),SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory))
			Me._alwaysFetchWarehouseCollectionViaCustomerAssetSale = false
			Me._alreadyFetchedWarehouseCollectionViaCustomerAssetSale = false
			' The single related account is a reference, not a collection. It starts as Nothing
			' rather than as an empty object, so code reading the field directly before a fetch or
			' assignment must allow for Nothing.
			Me._account = Nothing
			' When true, a fetch of the related account that finds no row returns a new, empty
			' account entity instead of Nothing. Callers can then read its fields without a null
			' check, and the missing row shows only through that entity being new.
			Me._accountReturnsNewIfNotFound = true
			' Same meaning as the collection flags. When false, a fetched account is reused rather
			' than reloaded on every read.
			Me._alwaysFetchAccount = false
			' Starts unloaded, so the first read of the account goes to the database. After that,
			' the stored reference is used while the always-fetch flag stays false.
			Me._alreadyFetchedAccount = false

			' Runs only after every field above is assigned. Objects that LLBLGen injects into
			' entities of this type, such as validators or auditors, are therefore attached to a
			' complete entity rather than to one with Nothing fields.
			PerformDependencyInjection()
			' Called last, as the point for extra initialisation. Anything run there can rely on
			' every collection existing, on all lazy-load flags being false, and on injected
			' objects already being present.
			OnInitClassMembersComplete()
		End Sub
	End Class
End Namespace
