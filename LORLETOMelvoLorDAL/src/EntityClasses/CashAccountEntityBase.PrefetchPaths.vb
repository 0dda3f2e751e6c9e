' Provides shared read-only properties that each build a prefetch path element for loading the
' bank accounts, currencies, customers or employees linked to a cash account through an
' intermediate record. The intermediates are vouchers, sales, deposits, withdrawals and salary
' details. Each getter follows the same steps. It takes the relation from the cash account to one
' intermediate entity, joined on that entity's StrCashAccountId, and sets an alias on the
' intermediate side. It then wraps that relation, a new empty target collection and the field's
' relation set into a many-to-many element. No state is kept between calls, and each access
' returns a new element and collection, so the properties can be read in any order and as often as
' needed.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	Partial Public MustInherit Class CashAccountEntityBase
		Inherits CommonEntityBase

#Region "Prefetch Path"
		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' This relation runs from the cash account to EmployeeSalaryDetail, matched on its
				' StrCashAccountId. It covers only the first hop, because the bank accounts
				' themselves sit one step beyond the intermediate.
				Dim relationToUse As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId
				' The empty first alias leaves the cash account side unaliased, and
				' "EmployeeSalaryDetail_" names the intermediate side. The aliases are set again
				' on every read, before the element is built. The same alias string is used by the
				' currency and employee paths through EmployeeSalaryDetail.
				relationToUse.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				
				' The third argument is CashAccountEntity in every property of this class. The
				' fourth follows the collection type: BankAccountEntity with BankAccountCollection,
				' CurrencyEntity with CurrencyCollection, CustomerEntity with CustomerCollection
				' and EmployeeEntity with EmployeeCollection. A new path copied from
				' one of these must keep that pairing. Nothing for sorter and filter leaves the
				' related rows unordered and unfiltered. The field name is passed twice, and it
				' equals the property name without its PrefetchPath prefix. Both copies must
				' change together with the property name.
				Return New PrefetchPathElement(New BankAccountCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.BankAccountEntity), _
					0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaEmployeeSalaryDetail"), "BankAccountCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaBankDepositCash() As IPrefetchPathElement
			Get
				' The steps are the same as in the previous path; only the intermediate entity,
				' its alias and the field name change. Worked example: the intermediate
				' BankDepositCash gives the alias "BankDepositCash_" and the field name
				' "BankAccountCollection" + "Via" + "BankDepositCash".
				Dim relationToUse As IEntityRelation = Relations.BankDepositCashEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "BankDepositCash_")
				
				' The 0 is the library's maximum number of items to return, and 0 means no limit,
				' so every bank account reached through BankDepositCash is fetched.
				Return New PrefetchPathElement(New BankAccountCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.BankAccountEntity), _
					0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaBankDepositCash"), "BankAccountCollectionViaBankDepositCash", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				' MiscellaneousPayment is shared by this bank account path and the currency path
				' through MiscellaneousPayment, and both alias it "MiscellaneousPayment_".
				Dim relationToUse As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "MiscellaneousPayment_")
				
				' CInt turns the EntityType enum members into the integer codes the constructor
				' takes. The first code, CashAccountEntity, is the entity type the element hangs
				' under when it is added to a prefetch path.
				Return New PrefetchPathElement(New BankAccountCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.BankAccountEntity), _
					0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaMiscellaneousPayment"), "BankAccountCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				' EmployeeReceiptVoucher is the intermediate for three paths in this class: bank
				' account, currency and employee. All three give it the alias
				' "EmployeeReceiptVoucher_".
				Dim relationToUse As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				
				' GetRelationsForField takes the field name as a string, so a misspelled name
				' still compiles and only fails at run time. The string must match the property
				' name minus its PrefetchPath prefix.
				Return New PrefetchPathElement(New BankAccountCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.BankAccountEntity), _
					0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaEmployeeReceiptVoucher"), "BankAccountCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaMiscellaneousRevenue() As IPrefetchPathElement
			Get
				' MiscellaneousRevenue is reached by this bank account path and by the currency
				' path, always under the alias "MiscellaneousRevenue_".
				Dim relationToUse As IEntityRelation = Relations.MiscellaneousRevenueEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "MiscellaneousRevenue_")
				
				' ManyToMany is passed because relationToUse only reaches MiscellaneousRevenue,
				' while the collection holds BankAccountEntity rows. The step from the
				' intermediate to the bank accounts comes from the relations returned for the
				' field name.
				Return New PrefetchPathElement(New BankAccountCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.BankAccountEntity), _
					0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaMiscellaneousRevenue"), "BankAccountCollectionViaMiscellaneousRevenue", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				' EmployeePaymentVoucher links the cash account to bank accounts here, and later
				' to currencies and employees, under the same alias each time.
				Dim relationToUse As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				
				' A new, empty BankAccountCollection is created on every read. Two prefetch paths
				' built from this property therefore never receive the same collection instance.
				Return New PrefetchPathElement(New BankAccountCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.BankAccountEntity), _
					0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaEmployeePaymentVoucher"), "BankAccountCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaVendorReceiptVoucher() As IPrefetchPathElement
			Get
				' VendorReceiptVoucher is used by this bank account path and by no currency,
				' customer or employee path in this class.
				Dim relationToUse As IEntityRelation = Relations.VendorReceiptVoucherEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "VendorReceiptVoucher_")
				
				' If Relations or SetAliases throws, the exception leaves the getter and no
				' element is returned. The same holds in every property here.
				Return New PrefetchPathElement(New BankAccountCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.BankAccountEntity), _
					0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaVendorReceiptVoucher"), "BankAccountCollectionViaVendorReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				' CustomerReceiptVoucher is the intermediate for three paths: bank account,
				' currency and customer. Each sets the alias "CustomerReceiptVoucher_" before
				' building its element.
				Dim relationToUse As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "CustomerReceiptVoucher_")
				
				' The field name "BankAccountCollectionViaCustomerReceiptVoucher" is the target
				' collection plus "Via" plus the intermediate, the same pattern as every other
				' property here.
				Return New PrefetchPathElement(New BankAccountCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.BankAccountEntity), _
					0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaCustomerReceiptVoucher"), "BankAccountCollectionViaCustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaWithdrawal() As IPrefetchPathElement
			Get
				' Withdrawal appears only in this bank account path, so the cash account reaches
				' no currency, customer or employee through withdrawals in this class.
				Dim relationToUse As IEntityRelation = Relations.WithdrawalEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "Withdrawal_")
				
				' Like the other bank account paths, this one hands back a BankAccountCollection
				' typed by BankAccountEntity. Mixing collection type and target code would
				' describe rows of one type with the code of another.
				Return New PrefetchPathElement(New BankAccountCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.BankAccountEntity), _
					0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaWithdrawal"), "BankAccountCollectionViaWithdrawal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				' CustomerPaymentVoucher serves three paths here, for bank accounts, currencies
				' and customers, each under the alias "CustomerPaymentVoucher_".
				Dim relationToUse As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				
				Return New PrefetchPathElement(New BankAccountCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.BankAccountEntity), _
					0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaCustomerPaymentVoucher"), "BankAccountCollectionViaCustomerPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				' VendorPaymentVoucher, like VendorReceiptVoucher, is reached only by a bank
				' account path in this class.
				Dim relationToUse As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "VendorPaymentVoucher_")
				
				' This is the last bank account element, and the currency paths follow. Its
				' arguments differ from the first bank account path only in the intermediate's
				' field name.
				Return New PrefetchPathElement(New BankAccountCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.BankAccountEntity), _
					0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaVendorPaymentVoucher"), "BankAccountCollectionViaVendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				' From here the currency paths reuse the intermediate relations and aliases of the
				' bank account paths above. Only the collection type, CurrencyEntity and the field
				' name differ. The currency paths run through seven intermediates and the bank
				' account paths through eleven. The vendor vouchers and Withdrawal have no
				' currency path.
				Dim relationToUse As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				
				' Because the alias "EmployeeReceiptVoucher_" is the same as in the bank account
				' path, the intermediate has one name whichever target collection is loaded
				' through it.
				Return New PrefetchPathElement(New CurrencyCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.CurrencyEntity), _
					0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeeReceiptVoucher"), "CurrencyCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				' The currency path through CustomerPaymentVoucher reuses the relation of the bank
				' account path through the same intermediate, with the same alias.
				Dim relationToUse As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				
				' CurrencyCollection is paired with CurrencyEntity. A currency path added later
				' must keep both, together with its own field name passed twice.
				Return New PrefetchPathElement(New CurrencyCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.CurrencyEntity), _
					0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaCustomerPaymentVoucher"), "CurrencyCollectionViaCustomerPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				Dim relationToUse As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "MiscellaneousPayment_")
				
				' Worked example: MiscellaneousPayment, with target collection CurrencyCollection,
				' gives the field name "CurrencyCollectionViaMiscellaneousPayment". The same
				' string is used as the relation lookup key and as the element's property name.
				Return New PrefetchPathElement(New CurrencyCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.CurrencyEntity), _
					0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaMiscellaneousPayment"), "CurrencyCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaBankDepositCash() As IPrefetchPathElement
			Get
				Dim relationToUse As IEntityRelation = Relations.BankDepositCashEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "BankDepositCash_")
				
				' BankDepositCash links the cash account to currencies as well as to bank
				' accounts, and both paths alias it "BankDepositCash_".
				Return New PrefetchPathElement(New CurrencyCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.CurrencyEntity), _
					0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaBankDepositCash"), "CurrencyCollectionViaBankDepositCash", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				Dim relationToUse As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				
				' EmployeeSalaryDetail is the intermediate for three elements: bank accounts,
				' currencies and employees. Here its rows lead to CurrencyEntity.
				Return New PrefetchPathElement(New CurrencyCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.CurrencyEntity), _
					0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeeSalaryDetail"), "CurrencyCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relationToUse As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				
				' As in every element, sorter and filter are Nothing and the limit is 0, so all
				' currencies reached through EmployeePaymentVoucher come back unordered.
				Return New PrefetchPathElement(New CurrencyCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.CurrencyEntity), _
					0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeePaymentVoucher"), "CurrencyCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaMiscellaneousRevenue() As IPrefetchPathElement
			Get
				Dim relationToUse As IEntityRelation = Relations.MiscellaneousRevenueEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "MiscellaneousRevenue_")
				
				' MiscellaneousRevenue leads to currencies here. It has no customer or employee
				' path in this class.
				Return New PrefetchPathElement(New CurrencyCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.CurrencyEntity), _
					0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaMiscellaneousRevenue"), "CurrencyCollectionViaMiscellaneousRevenue", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToUse As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "CustomerReceiptVoucher_")
				
				' This is the last currency element. Its intermediate, CustomerReceiptVoucher,
				' also appears in the bank account path and in the customer path that follows.
				Return New PrefetchPathElement(New CurrencyCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.CurrencyEntity), _
					0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaCustomerReceiptVoucher"), "CurrencyCollectionViaCustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				' The customer paths start here. Their intermediates are CustomerPaymentVoucher,
				' CustomerAssetSale, CustomerSale, CustomerReceiptVoucher and CustomerServiceSale.
				Dim relationToUse As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				
				Return New PrefetchPathElement(New CustomerCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.CustomerEntity), _
					0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerPaymentVoucher"), "CustomerCollectionViaCustomerPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerAssetSale() As IPrefetchPathElement
			Get
				' CustomerAssetSale appears in no bank account, currency or employee path, only in
				' this customer path.
				Dim relationToUse As IEntityRelation = Relations.CustomerAssetSaleEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "CustomerAssetSale_")
				
				' CustomerCollection is paired with CustomerEntity as the target code.
				' CashAccountEntity stays the origin, as in all elements of this class.
				Return New PrefetchPathElement(New CustomerCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.CustomerEntity), _
					0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerAssetSale"), "CustomerCollectionViaCustomerAssetSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerSale() As IPrefetchPathElement
			Get
				' CustomerSale, like CustomerAssetSale, links the cash account only to customers
				' here.
				Dim relationToUse As IEntityRelation = Relations.CustomerSaleEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "CustomerSale_")
				
				' The field name "CustomerCollectionViaCustomerSale" is both the lookup key for
				' the relations and the name under which the element's results are reported.
				Return New PrefetchPathElement(New CustomerCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.CustomerEntity), _
					0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerSale"), "CustomerCollectionViaCustomerSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToUse As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "CustomerReceiptVoucher_")
				
				' Customers reached through CustomerReceiptVoucher form a separate element from
				' those reached through CustomerPaymentVoucher. Each has its own field name and
				' its own collection.
				Return New PrefetchPathElement(New CustomerCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.CustomerEntity), _
					0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerReceiptVoucher"), "CustomerCollectionViaCustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerServiceSale() As IPrefetchPathElement
			Get
				' CustomerServiceSale is the third customer-only intermediate, aliased
				' "CustomerServiceSale_".
				Dim relationToUse As IEntityRelation = Relations.CustomerServiceSaleEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "CustomerServiceSale_")
				
				Return New PrefetchPathElement(New CustomerCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.CustomerEntity), _
					0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerServiceSale"), "CustomerCollectionViaCustomerServiceSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' The employee paths start here. All three of their intermediates,
				' EmployeeSalaryDetail, EmployeeReceiptVoucher and EmployeePaymentVoucher, also
				' lead to bank accounts and currencies.
				Dim relationToUse As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				
				' EmployeeCollection is paired with EmployeeEntity. The many-to-many type reflects
				' that employees are reached only through the salary detail rows joined to the
				' cash account.
				Return New PrefetchPathElement(New EmployeeCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.EmployeeEntity), _
					0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeeSalaryDetail"), "EmployeeCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToUse As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				
				' The employee element through EmployeeReceiptVoucher differs from the bank
				' account and currency elements through that voucher only in its collection,
				' target code and field name.
				Return New PrefetchPathElement(New EmployeeCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.EmployeeEntity), _
					0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeeReceiptVoucher"), "EmployeeCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns PrefetchPathElement object which targets a related entity</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				' The last path uses the same CashAccountEntity and EmployeeEntity pair as the other
				' employee paths. A new employee path needs those two values and its own field name
				' passed twice.
				Dim relationToUse As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId
				relationToUse.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				
				' As with every property, each read returns a new element over a new
				' EmployeeCollection, built after the aliases are set on the relation just above.
				Return New PrefetchPathElement(New EmployeeCollection(), relationToUse, CInt(EntityType.CashAccountEntity), CInt(EntityType.EmployeeEntity), _
					0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeePaymentVoucher"), "EmployeeCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

#End Region

	End Class
End Namespace
