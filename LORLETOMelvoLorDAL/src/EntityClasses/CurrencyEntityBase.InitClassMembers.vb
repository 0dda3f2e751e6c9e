' Sets up the in-memory starting state of a currency entity. For each related entity type it
' creates an empty typed collection, gives that collection its own new entity factory, and sets a
' pair of Boolean flags beside it to False. Collections in the first block are linked to this
' entity through SetContainingEntityInfo under the name "Currency". The later "Via" collections
' are only created and get no container link. Once every field holds a fresh object, control
' passes to PerformDependencyInjection and then to OnInitClassMembersComplete, so both run against
' fully assigned members.
Imports System.Data.SqlTypes
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.DatabaseSpecific

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.EntityBaseConstants
Imports SD.LLBLGen.Pro.ORMSupportClasses.EntityBaseEnums

	Namespace EntityClasses
	Partial Public MustInherit Class CurrencyEntityBase
		Inherits CommonEntityBase

		#Region "Class Member Declarations"
		''' <summary>
		''' Points every related-collection field at a new, empty instance and clears its flag pair.
		''' Nothing here reads from the database, so the method only builds objects in memory. Each
		''' assignment uses New, so running it again would point every field at a fresh empty
		''' collection. Any collection objects the fields held before would be left detached from
		''' this entity, along with whatever they contained. Being Private, it can only be called
		''' from code of this class.
		''' </summary>
		Private Sub InitClassMembers()
			' The factory passed to the constructor is the object the collection uses to create
			' AssetPurchase entity instances. Each collection here receives its own newly created
			' factory rather than one shared across fields.
			_assetPurchase = New LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AssetPurchaseEntityFactory())
			' Registers this entity as the container of the new collection under the name
			' "Currency". The call works on the object just assigned, so it must come after the
			' assignment above. The same create-then-register order is kept for every collection
			' in this first block.
			Me._assetPurchase.SetContainingEntityInfo(Me, "Currency")

			' Every related collection has two Boolean flags kept beside it. Both are set to False
			' here, so a newly initialised entity starts with neither flag set, whatever values
			' the fields held before this method ran.
			_alwaysFetchAssetPurchase = False
			_alreadyFetchedAssetPurchase = False
			' BankDeposit and every later field down to _vendor repeat the three steps used for
			' AssetPurchase: create the collection with its matching factory, register this entity
			' as container under "Currency", and clear both flags. A new directly related
			' collection needs all three steps. Without the container call it would be set up
			' exactly like the Via collections further down, which skip it.
			_bankDeposit = New LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankDepositEntityFactory())
			Me._bankDeposit.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchBankDeposit = False
			_alreadyFetchedBankDeposit = False
			' BankDepositCash gets its own collection type and factory, distinct from BankDeposit
			' above. Entities of the two types therefore never end up in the same collection
			' object, even though both are registered under the same container name.
			_bankDepositCash = New LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCashCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankDepositCashEntityFactory())
			Me._bankDepositCash.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchBankDepositCash = False
			_alreadyFetchedBankDepositCash = False
			' The customer credit memo and debit memo collections are separate fields of separate
			' types. Each gets its own container registration and its own pair of flags, so
			' setting one memo flag leaves the other memo's flags untouched.
			_customerCreditMemo = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCreditMemoCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerCreditMemoEntityFactory())
			Me._customerCreditMemo.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchCustomerCreditMemo = False
			_alreadyFetchedCustomerCreditMemo = False
			_customerDebitMemo = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDebitMemoCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerDebitMemoEntityFactory())
			Me._customerDebitMemo.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchCustomerDebitMemo = False
			_alreadyFetchedCustomerDebitMemo = False
			' Customer, employee and general voucher collections are each kept in their own field
			' with their own collection type. For example, _customerPaymentVoucher,
			' _employeePaymentVoucher and _paymentVoucher are three independent objects, each
			' registered with this entity as container.
			_customerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerPaymentVoucherCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerPaymentVoucherEntityFactory())
			Me._customerPaymentVoucher.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchCustomerPaymentVoucher = False
			_alreadyFetchedCustomerPaymentVoucher = False
			_customerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReceiptVoucherCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerReceiptVoucherEntityFactory())
			Me._customerReceiptVoucher.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchCustomerReceiptVoucher = False
			_alreadyFetchedCustomerReceiptVoucher = False
			' The employee-related collections from here to _employeeSalaryDetail follow the same
			' pattern. Each one gets this entity as container and starts with both of its flags
			' False.
			_employeeAddition = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeAdditionEntityFactory())
			Me._employeeAddition.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchEmployeeAddition = False
			_alreadyFetchedEmployeeAddition = False
			_employeeBenefitsCalculation = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeBenefitsCalculationCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeBenefitsCalculationEntityFactory())
			Me._employeeBenefitsCalculation.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchEmployeeBenefitsCalculation = False
			_alreadyFetchedEmployeeBenefitsCalculation = False
			_employeeDeduction = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeDeductionEntityFactory())
			Me._employeeDeduction.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchEmployeeDeduction = False
			_alreadyFetchedEmployeeDeduction = False
			_employeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePaymentVoucherCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeePaymentVoucherEntityFactory())
			Me._employeePaymentVoucher.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchEmployeePaymentVoucher = False
			_alreadyFetchedEmployeePaymentVoucher = False
			_employeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeReceiptVoucherEntityFactory())
			Me._employeeReceiptVoucher.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchEmployeeReceiptVoucher = False
			_alreadyFetchedEmployeeReceiptVoucher = False
			_employeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryDetailCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeSalaryDetailEntityFactory())
			Me._employeeSalaryDetail.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchEmployeeSalaryDetail = False
			_alreadyFetchedEmployeeSalaryDetail = False
			' As a worked case, after these lines _journal is an empty JournalCollection built
			' with a fresh JournalEntityFactory. Its container is this instance under the name
			' "Currency", and _alwaysFetchJournal and _alreadyFetchedJournal are both False.
			_journal = New LORLETO.MelvoLor.DAL.CollectionClasses.JournalCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.JournalEntityFactory())
			Me._journal.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchJournal = False
			_alreadyFetchedJournal = False
			_miscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousPaymentCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.MiscellaneousPaymentEntityFactory())
			Me._miscellaneousPayment.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchMiscellaneousPayment = False
			_alreadyFetchedMiscellaneousPayment = False
			_miscellaneousRevenue = New LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.MiscellaneousRevenueEntityFactory())
			Me._miscellaneousRevenue.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchMiscellaneousRevenue = False
			_alreadyFetchedMiscellaneousRevenue = False
			_paymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentVoucherEntityFactory())
			Me._paymentVoucher.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchPaymentVoucher = False
			_alreadyFetchedPaymentVoucher = False
			' _purchase is a PurchaseCollection. A second PurchaseCollection,
			' _purchaseCollectionViaPurchaseCost, is created further down as a separate object
			' with its own factory and no container link. Adding entities to one therefore leaves
			' the other empty.
			_purchase = New LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PurchaseEntityFactory())
			Me._purchase.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchPurchase = False
			_alreadyFetchedPurchase = False
			' PurchaseCost gets a directly linked collection here. It also appears further down as
			' the intermediate path for the Purchase, PurchaseCostType and Vendor Via collections.
			' Those are built as separate objects and do not reuse this one.
			_purchaseCost = New LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PurchaseCostEntityFactory())
			Me._purchaseCost.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchPurchaseCost = False
			_alreadyFetchedPurchaseCost = False
			_purchaseOrder = New LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PurchaseOrderEntityFactory())
			Me._purchaseOrder.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchPurchaseOrder = False
			_alreadyFetchedPurchaseOrder = False
			_purchaseReturn = New LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PurchaseReturnEntityFactory())
			Me._purchaseReturn.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchPurchaseReturn = False
			_alreadyFetchedPurchaseReturn = False
			_receiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.ReceiptVoucherEntityFactory())
			Me._receiptVoucher.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchReceiptVoucher = False
			_alreadyFetchedReceiptVoucher = False
			_servicePurchase = New LORLETO.MelvoLor.DAL.CollectionClasses.ServicePurchaseCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.ServicePurchaseEntityFactory())
			Me._servicePurchase.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchServicePurchase = False
			_alreadyFetchedServicePurchase = False
			' _vendor closes the block of collections that are linked to this entity. It shares
			' the VendorCollection type with the six _vendorCollectionVia fields below, but only
			' this one is registered through SetContainingEntityInfo.
			_vendor = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorEntityFactory())
			Me._vendor.SetContainingEntityInfo(Me, "Currency")

			_alwaysFetchVendor = False
			_alreadyFetchedVendor = False

			' From here on, each collection field is named for a target type reached through an
			' intermediate entity, such as Account through ReceiptVoucher. None of these
			' collections gets a SetContainingEntityInfo call, so each carries no container link
			' to this entity. Only the collection, its factory and its flag pair are set up.
			_accountCollectionViaReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountEntityFactory())

			_alwaysFetchAccountCollectionViaReceiptVoucher = False
			_alreadyFetchedAccountCollectionViaReceiptVoucher = False

			' Each intermediate path gets its own AccountCollection built with its own
			' AccountEntityFactory. _accountCollectionViaReceiptVoucher, ViaPaymentVoucher and
			' ViaVendor therefore share neither contents nor flags, even though they hold the same
			' entity type.
			_accountCollectionViaPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountEntityFactory())

			_alwaysFetchAccountCollectionViaPaymentVoucher = False
			_alreadyFetchedAccountCollectionViaPaymentVoucher = False

			_accountCollectionViaVendor = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountEntityFactory())

			_alwaysFetchAccountCollectionViaVendor = False
			_alreadyFetchedAccountCollectionViaVendor = False

			' The AccountCheque collections cover four paths: customer payment voucher, employee
			' salary detail, miscellaneous payment and employee payment voucher. Each is a
			' distinct object with its own flag pair.
			_accountChequeCollectionViaCustomerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory())

			_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher = False
			_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = False

			_accountChequeCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory())

			_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = False

			_accountChequeCollectionViaMiscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory())

			_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment = False
			_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = False

			_accountChequeCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.AccountChequeEntityFactory())

			_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = False

			' Bank is reached through five intermediate entities. Each path keeps its own
			' collection and flags, so marking one path's flags has no effect on the other four.
			_bankCollectionViaMiscellaneousRevenue = New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory())

			_alwaysFetchBankCollectionViaMiscellaneousRevenue = False
			_alreadyFetchedBankCollectionViaMiscellaneousRevenue = False

			_bankCollectionViaCustomerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory())

			_alwaysFetchBankCollectionViaCustomerReceiptVoucher = False
			_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = False

			_bankCollectionViaReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory())

			_alwaysFetchBankCollectionViaReceiptVoucher = False
			_alreadyFetchedBankCollectionViaReceiptVoucher = False

			_bankCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory())

			_alwaysFetchBankCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = False

			_bankCollectionViaPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory())

			_alwaysFetchBankCollectionViaPaymentVoucher = False
			_alreadyFetchedBankCollectionViaPaymentVoucher = False

			' BankAccount has the most paths in this method: nine, from employee receipt voucher
			' through miscellaneous payment. Each follows the same create-and-clear steps and has
			' no container link.
			_bankAccountCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory())

			_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = False

			_bankAccountCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory())

			_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = False

			_bankAccountCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory())

			_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = False

			_bankAccountCollectionViaCustomerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory())

			_alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher = False
			_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = False

			_bankAccountCollectionViaBankDeposit = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory())

			_alwaysFetchBankAccountCollectionViaBankDeposit = False
			_alreadyFetchedBankAccountCollectionViaBankDeposit = False

			_bankAccountCollectionViaMiscellaneousRevenue = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory())

			_alwaysFetchBankAccountCollectionViaMiscellaneousRevenue = False
			_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = False

			_bankAccountCollectionViaBankDepositCash = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory())

			_alwaysFetchBankAccountCollectionViaBankDepositCash = False
			_alreadyFetchedBankAccountCollectionViaBankDepositCash = False

			_bankAccountCollectionViaCustomerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory())

			_alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher = False
			_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = False

			_bankAccountCollectionViaMiscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BankAccountEntityFactory())

			_alwaysFetchBankAccountCollectionViaMiscellaneousPayment = False
			_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = False

			' BenefitType has one path, through EmployeeBenefitsCalculation. That intermediate
			' entity also leads to the Employee collection set up further down.
			_benefitTypeCollectionViaEmployeeBenefitsCalculation = New LORLETO.MelvoLor.DAL.CollectionClasses.BenefitTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.BenefitTypeEntityFactory())

			_alwaysFetchBenefitTypeCollectionViaEmployeeBenefitsCalculation = False
			_alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation = False

			' The eight CashAccount paths mirror several of the BankAccount paths above. Because
			' they are different collection types, a cash account and a bank account reached
			' through the same voucher end up in different fields.
			_cashAccountCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory())

			_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = False

			_cashAccountCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory())

			_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = False

			_cashAccountCollectionViaMiscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory())

			_alwaysFetchCashAccountCollectionViaMiscellaneousPayment = False
			_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = False

			_cashAccountCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory())

			_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = False

			_cashAccountCollectionViaMiscellaneousRevenue = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory())

			_alwaysFetchCashAccountCollectionViaMiscellaneousRevenue = False
			_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = False

			_cashAccountCollectionViaBankDepositCash = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory())

			_alwaysFetchCashAccountCollectionViaBankDepositCash = False
			_alreadyFetchedCashAccountCollectionViaBankDepositCash = False

			_cashAccountCollectionViaCustomerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory())

			_alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher = False
			_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = False

			_cashAccountCollectionViaCustomerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CashAccountEntityFactory())

			_alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher = False
			_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = False

			' CreditMemoPurpose is reached only through CustomerCreditMemo, and DebitMemoPurpose
			' only through CustomerDebitMemo. Each purpose type therefore has exactly one Via
			' field in this method.
			_creditMemoPurposeCollectionViaCustomerCreditMemo = New LORLETO.MelvoLor.DAL.CollectionClasses.CreditMemoPurposeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CreditMemoPurposeEntityFactory())

			_alwaysFetchCreditMemoPurposeCollectionViaCustomerCreditMemo = False
			_alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo = False

			' The Customer collections cover four paths: receipt voucher, debit memo, payment
			' voucher and credit memo. Each is a separate CustomerCollection object with its own
			' factory instance.
			_customerCollectionViaCustomerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory())

			_alwaysFetchCustomerCollectionViaCustomerReceiptVoucher = False
			_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = False

			_customerCollectionViaCustomerDebitMemo = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory())

			_alwaysFetchCustomerCollectionViaCustomerDebitMemo = False
			_alreadyFetchedCustomerCollectionViaCustomerDebitMemo = False

			_customerCollectionViaCustomerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory())

			_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher = False
			_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = False

			_customerCollectionViaCustomerCreditMemo = New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerEntityFactory())

			_alwaysFetchCustomerCollectionViaCustomerCreditMemo = False
			_alreadyFetchedCustomerCollectionViaCustomerCreditMemo = False

			_debitMemoPurposeCollectionViaCustomerDebitMemo = New LORLETO.MelvoLor.DAL.CollectionClasses.DebitMemoPurposeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.DebitMemoPurposeEntityFactory())

			_alwaysFetchDebitMemoPurposeCollectionViaCustomerDebitMemo = False
			_alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo = False

			' The Employee collections cover six paths, from payment voucher through addition.
			' Each gets its own EmployeeCollection and flag pair, so one employee could appear in
			' several of these fields at once without the objects being shared between them.
			_employeeCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory())

			_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = False

			_employeeCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory())

			_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = False

			_employeeCollectionViaEmployeeDeduction = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory())

			_alwaysFetchEmployeeCollectionViaEmployeeDeduction = False
			_alreadyFetchedEmployeeCollectionViaEmployeeDeduction = False

			_employeeCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory())

			_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = False

			_employeeCollectionViaEmployeeBenefitsCalculation = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory())

			_alwaysFetchEmployeeCollectionViaEmployeeBenefitsCalculation = False
			_alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation = False

			_employeeCollectionViaEmployeeAddition = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory())

			_alwaysFetchEmployeeCollectionViaEmployeeAddition = False
			_alreadyFetchedEmployeeCollectionViaEmployeeAddition = False

			' EmployeeAdditionType and EmployeeDeductionType are each reached through their
			' matching addition or deduction entity. EmployeePurpose below is reached through both
			' the payment and the receipt voucher.
			_employeeAdditionTypeCollectionViaEmployeeAddition = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeAdditionTypeEntityFactory())

			_alwaysFetchEmployeeAdditionTypeCollectionViaEmployeeAddition = False
			_alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition = False

			_employeeDeductionTypeCollectionViaEmployeeDeduction = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeDeductionTypeEntityFactory())

			_alwaysFetchEmployeeDeductionTypeCollectionViaEmployeeDeduction = False
			_alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction = False

			_employeePurposeCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeePurposeEntityFactory())

			_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = False

			_employeePurposeCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeePurposeEntityFactory())

			_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = False

			_employeeSalaryCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeSalaryEntityFactory())

			_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = False

			_payeeCollectionViaMiscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PayeeEntityFactory())

			_alwaysFetchPayeeCollectionViaMiscellaneousPayment = False
			_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = False

			' PaymentType is reached through seven intermediate entities, the most of any target
			' type after BankAccount. Each path keeps an independent collection and flags.
			_paymentTypeCollectionViaCustomerReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory())

			_alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher = False
			_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = False

			_paymentTypeCollectionViaEmployeeReceiptVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory())

			_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher = False
			_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = False

			_paymentTypeCollectionViaEmployeePaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory())

			_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher = False
			_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = False

			_paymentTypeCollectionViaMiscellaneousRevenue = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory())

			_alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue = False
			_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = False

			_paymentTypeCollectionViaMiscellaneousPayment = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory())

			_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment = False
			_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = False

			_paymentTypeCollectionViaCustomerPaymentVoucher = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory())

			_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher = False
			_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = False

			_paymentTypeCollectionViaEmployeeSalaryDetail = New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PaymentTypeEntityFactory())

			_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail = False
			_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = False

			' This is a Via collection of Purchase entities reached through PurchaseCost. It is
			' not linked to this entity and is separate from the directly linked _purchase field
			' created earlier.
			_purchaseCollectionViaPurchaseCost = New LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PurchaseEntityFactory())

			_alwaysFetchPurchaseCollectionViaPurchaseCost = False
			_alreadyFetchedPurchaseCollectionViaPurchaseCost = False

			_purchaseCostTypeCollectionViaPurchaseCost = New LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostTypeCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.PurchaseCostTypeEntityFactory())

			_alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost = False
			_alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost = False

			' Six VendorCollection fields follow, one for each of asset purchase, purchase,
			' service purchase, purchase return, purchase order and purchase cost. All of them are
			' separate from the linked _vendor field above.
			_vendorCollectionViaAssetPurchase = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorEntityFactory())

			_alwaysFetchVendorCollectionViaAssetPurchase = False
			_alreadyFetchedVendorCollectionViaAssetPurchase = False

			_vendorCollectionViaPurchase = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorEntityFactory())

			_alwaysFetchVendorCollectionViaPurchase = False
			_alreadyFetchedVendorCollectionViaPurchase = False

			_vendorCollectionViaServicePurchase = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorEntityFactory())

			_alwaysFetchVendorCollectionViaServicePurchase = False
			_alreadyFetchedVendorCollectionViaServicePurchase = False

			_vendorCollectionViaPurchaseReturn = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorEntityFactory())

			_alwaysFetchVendorCollectionViaPurchaseReturn = False
			_alreadyFetchedVendorCollectionViaPurchaseReturn = False

			_vendorCollectionViaPurchaseOrder = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorEntityFactory())

			_alwaysFetchVendorCollectionViaPurchaseOrder = False
			_alreadyFetchedVendorCollectionViaPurchaseOrder = False

			_vendorCollectionViaPurchaseCost = New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.VendorEntityFactory())

			_alwaysFetchVendorCollectionViaPurchaseCost = False
			_alreadyFetchedVendorCollectionViaPurchaseCost = False

			' The four Warehouse paths go through purchase, asset purchase, purchase return and
			' purchase order. These are the last collections built before the injection and
			' completion calls.
			_warehouseCollectionViaPurchase = New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.WarehouseEntityFactory())

			_alwaysFetchWarehouseCollectionViaPurchase = False
			_alreadyFetchedWarehouseCollectionViaPurchase = False

			_warehouseCollectionViaAssetPurchase = New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.WarehouseEntityFactory())

			_alwaysFetchWarehouseCollectionViaAssetPurchase = False
			_alreadyFetchedWarehouseCollectionViaAssetPurchase = False

			_warehouseCollectionViaPurchaseReturn = New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.WarehouseEntityFactory())

			_alwaysFetchWarehouseCollectionViaPurchaseReturn = False
			_alreadyFetchedWarehouseCollectionViaPurchaseReturn = False

			_warehouseCollectionViaPurchaseOrder = New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(New LORLETO.MelvoLor.DAL.FactoryClasses.WarehouseEntityFactory())

			_alwaysFetchWarehouseCollectionViaPurchaseOrder = False
			_alreadyFetchedWarehouseCollectionViaPurchaseOrder = False

			' Runs only after every collection field in this method has been assigned and every
			' flag cleared. Anything done during dependency injection therefore sees the
			' collections this method created already in place.
			PerformDependencyInjection()
			' Called last, after dependency injection has returned, so code run from
			' OnInitClassMembersComplete sees both the fresh collections and whatever the
			' injection step set up. Moving this call earlier would let that code run against only
			' partly initialised members.
			OnInitClassMembersComplete()
		End Sub
		#End Region


	End Class
End Namespace
