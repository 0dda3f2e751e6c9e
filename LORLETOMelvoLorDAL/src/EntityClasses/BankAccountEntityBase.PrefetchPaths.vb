Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace EntityClasses
	Partial Public MustInherit Class BankAccountEntityBase
		Inherits CommonEntityBase
		

#Region "Class Property Declarations"

		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathBankCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				' Bank rows are reached only through vendor payment vouchers whose
				' StrBankAccountId points at this account. That indirection is why the element is
				' declared ManyToMany and not a direct reference.
				Dim relation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrBankAccountId
				' The bank account side gets no alias and only the voucher side gets a prefix, so
				' this path's voucher join is named by its own alias rather than by the bare
				' entity name. The alias is set on the relation object that is then passed to the
				' element below.
				relation.SetAliases(String.Empty, "VendorPaymentVoucher_")
				' The constructor takes, in order: the collection that receives the fetched rows,
				' the relation, the parent and fetched entity type codes as Integer (hence the
				' CInt on each EntityType value), a row limit where 0 means no limit, no sort
				' expression, no extra filter, the relations for the field, the property to fill,
				' and the relation kind. The field name appears twice, once for
				' GetRelationsForField and once as the property to fill. Both must name the same
				' field, or the filter relations and the property that receives the rows refer to
				' different paths.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaVendorPaymentVoucher"), "BankCollectionViaVendorPaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaMiscellaneousRevenue() As IPrefetchPathElement
			Get
				' Each property call builds a new element, so sub-paths, filters or limits a
				' caller adds to one returned element stay out of the element the next caller
				' gets.
				Dim relation As IEntityRelation = Relations.MiscellaneousRevenueEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "MiscellaneousRevenue_")
				' Revenue records link this account to cash accounts here and to currencies in the
				' currency path. Both use the same relation and the same "MiscellaneousRevenue_"
				' alias and differ only in target.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaMiscellaneousRevenue"), "CashAccountCollectionViaMiscellaneousRevenue", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' Salary detail records feed three paths: cash accounts, currencies and employees.
				' All three use this relation and the "EmployeeSalaryDetail_" alias.
				Dim relation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				' No sorter is passed, so the cash accounts come back in whatever order the
				' database returns. A caller that needs an order has to sort the filled collection
				' itself.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaEmployeeSalaryDetail"), "CashAccountCollectionViaEmployeeSalaryDetail", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "MiscellaneousPayment_")
				' No filter is passed. Every cash account reachable through a miscellaneous
				' payment on this account is loaded, with no limit on the count.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaMiscellaneousPayment"), "CashAccountCollectionViaMiscellaneousPayment", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				' Employee receipt vouchers are the widest join here. The same relation and alias
				' also serve the currency, employee and employee purpose paths.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaEmployeeReceiptVoucher"), "CashAccountCollectionViaEmployeeReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				' Customer payment vouchers lead to cash accounts, currencies and customers, each
				' through this relation with the "CustomerPaymentVoucher_" alias.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaCustomerPaymentVoucher"), "CashAccountCollectionViaCustomerPaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaWithdrawal() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.WithdrawalEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "Withdrawal_")
				' Withdrawals lead only to cash accounts. No other target is prefetched through
				' this relation.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaWithdrawal"), "CashAccountCollectionViaWithdrawal", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaVendorReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.VendorReceiptVoucherEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "VendorReceiptVoucher_")
				' Vendor receipt vouchers likewise lead only to cash accounts.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaVendorReceiptVoucher"), "CashAccountCollectionViaVendorReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "CustomerReceiptVoucher_")
				' Customer receipt vouchers mirror the customer payment paths. They serve cash
				' accounts, currencies and customers under the "CustomerReceiptVoucher_" alias.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaCustomerReceiptVoucher"), "CashAccountCollectionViaCustomerReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				' Employee payment vouchers serve cash account, currency and employee paths with
				' the same relation and alias.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaEmployeePaymentVoucher"), "CashAccountCollectionViaEmployeePaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaBankDepositCash() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.BankDepositCashEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "BankDepositCash_")
				' Cash bank deposits lead to cash accounts and currencies. Plain bank deposits are
				' a separate relation that feeds only the currency path.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaBankDepositCash"), "CashAccountCollectionViaBankDepositCash", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "VendorPaymentVoucher_")
				' This uses the same voucher relation and alias as the bank path above. To add or
				' copy a path, change four things together: the collection type, the second
				' EntityType code, and both field name strings. If only some change, rows are
				' fetched as one type but merged under a property meant for another.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaVendorPaymentVoucher"), "CashAccountCollectionViaVendorPaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaBankDeposit() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.BankDepositEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "BankDeposit_")
				' This is the only path built on the plain bank deposit relation, and its alias
				' differs from the one for cash deposits. Swapping the two relations would load
				' currencies from the wrong deposit records while the property name still says
				' BankDeposit.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaBankDeposit"), "CurrencyCollectionViaBankDeposit", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaMiscellaneousRevenue() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.MiscellaneousRevenueEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "MiscellaneousRevenue_")
				' Same revenue relation and alias as the cash account path, with a currency
				' collection and the CurrencyEntity code as target.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaMiscellaneousRevenue"), "CurrencyCollectionViaMiscellaneousRevenue", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "MiscellaneousPayment_")
				' Same payment relation and alias as the cash account path, with currencies as
				' target.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaMiscellaneousPayment"), "CurrencyCollectionViaMiscellaneousPayment", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				' The second of the three salary detail paths, with currencies as target.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeeSalaryDetail"), "CurrencyCollectionViaEmployeeSalaryDetail", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				' Currencies reached through employee payment vouchers. The alias matches the cash
				' account and employee paths over the same vouchers.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeePaymentVoucher"), "CurrencyCollectionViaEmployeePaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				' Currencies reached through customer payment vouchers. The alias matches the cash
				' account and customer paths.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaCustomerPaymentVoucher"), "CurrencyCollectionViaCustomerPaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				' Currencies reached through employee receipt vouchers, one of the four paths over
				' that relation.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeeReceiptVoucher"), "CurrencyCollectionViaEmployeeReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaBankDepositCash() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.BankDepositCashEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "BankDepositCash_")
				' Currencies reached through cash bank deposits. Only the target distinguishes
				' this from the cash account path over the same deposits.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaBankDepositCash"), "CurrencyCollectionViaBankDepositCash", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "CustomerReceiptVoucher_")
				' Currencies reached through customer receipt vouchers, sharing relation and alias
				' with the cash account and customer paths.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaCustomerReceiptVoucher"), "CurrencyCollectionViaCustomerReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				' Customers are reached only through voucher records that carry this account's
				' StrBankAccountId. Customers with no such voucher are not loaded by this path.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerPaymentVoucher"), "CustomerCollectionViaCustomerPaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "CustomerReceiptVoucher_")
				' The receipt-side counterpart of the customer payment path. It uses a different
				' relation and alias, so the two customer sets are fetched separately.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerReceiptVoucher"), "CustomerCollectionViaCustomerReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				' Employees reached through employee payment vouchers. The receipt and salary
				' paths fetch employees separately under their own aliases.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeePaymentVoucher"), "EmployeeCollectionViaEmployeePaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				' Employees reached through salary detail records, the third of the salary detail
				' paths.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeeSalaryDetail"), "EmployeeCollectionViaEmployeeSalaryDetail", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				' Employees reached through employee receipt vouchers, sharing relation and alias
				' with the purpose path below.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeeReceiptVoucher"), "EmployeeCollectionViaEmployeeReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Return a new IPrefetchPathElement object which contains the information necessary to prefetch the related entities mapped on this entity's relation through which this entity is related to them, where filters defined on private/protected members of related entities will also be included in the filters used to fetch the related entities</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeePurposeCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId
				relation.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				' This is the only path to employee purposes. Purposes linked to this account
				' other than through employee receipt vouchers are not loaded by it.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.EmployeePurposeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeePurposeCollectionViaEmployeeReceiptVoucher"), "EmployeePurposeCollectionViaEmployeeReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property
#End Region
		
		
	End Class
End Namespace
