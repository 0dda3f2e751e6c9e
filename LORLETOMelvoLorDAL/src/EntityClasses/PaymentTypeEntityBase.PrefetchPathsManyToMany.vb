Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class PaymentTypeEntityBase
		Inherits CommonEntityBase

#Region "Class Property Declarations"
		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				' This is the first hop of the many-to-many path, from this payment type (the PK
				' side) to the customer payment vouchers that point at it through
				' IntPaymentTypeId. The cash account, currency and customer paths through customer
				' payment vouchers start with the same hop; only the target collection differs.
				Dim relation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId
				' Only the voucher end of the relation gets an alias; the payment type end is left
				' as is. The alias ends in an underscore and follows the voucher entity name, so
				' the voucher table reached here has its own name in the join.
				relation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				' The fetched bank accounts are gathered into the new BankAccountCollection. The
				' PaymentTypeEntity is the same in every path of this class, while the next entity type
				' follows the target collection: BankAccountEntity for every bank account path. Passing 0,
				' Nothing and Nothing asks for no row limit, no sort and no extra filter. The name string
				' appears twice and both copies must stay identical, since one picks the relations
				' and the other names the member that receives the results.
				Return New PrefetchPathElement(New BankAccountCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaCustomerPaymentVoucher"), "BankAccountCollectionViaCustomerPaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				' The employee payment voucher hop is shared with the cash account and currency
				' paths through the same vouchers.
				Dim relation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				Return New PrefetchPathElement(New BankAccountCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaEmployeePaymentVoucher"), "BankAccountCollectionViaEmployeePaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' Salary details link to a payment type through IntPaymentTypeId. The bank
				' account, cash account, currency and employee paths all reuse this hop.
				Dim relation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				Return New PrefetchPathElement(New BankAccountCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaEmployeeSalaryDetail"), "BankAccountCollectionViaEmployeeSalaryDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				' The customer receipt voucher hop also serves the cash account, currency and
				' customer paths.
				Dim relation As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "CustomerReceiptVoucher_")
				Return New PrefetchPathElement(New BankAccountCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaCustomerReceiptVoucher"), "BankAccountCollectionViaCustomerReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaVendorReceiptVoucher() As IPrefetchPathElement
			Get
				' The vendor receipt voucher hop is shared with the cash account path through
				' vendor receipt vouchers.
				Dim relation As IEntityRelation = Relations.VendorReceiptVoucherEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "VendorReceiptVoucher_")
				Return New PrefetchPathElement(New BankAccountCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaVendorReceiptVoucher"), "BankAccountCollectionViaVendorReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				' The vendor payment voucher hop is shared with the cash account path through
				' vendor payment vouchers.
				Dim relation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "VendorPaymentVoucher_")
				Return New PrefetchPathElement(New BankAccountCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaVendorPaymentVoucher"), "BankAccountCollectionViaVendorPaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathBankDepositCollectionViaBankDepositDetail() As IPrefetchPathElement
			Get
				' Bank deposit details are the only link from a payment type to bank deposits in
				' this class.
				Dim relation As IEntityRelation = Relations.BankDepositDetailEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "BankDepositDetail_")
				' The target type BankDepositEntity belongs to the bank deposit collection and appears nowhere
				' else here.
				Return New PrefetchPathElement(New BankDepositCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.BankDepositEntity), 0, Nothing, Nothing, GetRelationsForField("BankDepositCollectionViaBankDepositDetail"), "BankDepositCollectionViaBankDepositDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaWithdrawal() As IPrefetchPathElement
			Get
				' Unlike every other path in this class, this relation joins on the withdrawal's
				' IntWithdrawalTypeId field rather than an IntPaymentTypeId field. The payment
				' type key is therefore matched against that withdrawal field.
				Dim relation As IEntityRelation = Relations.WithdrawalEntityUsingIntWithdrawalTypeId
				' The alias carries the withdrawal entity name, in the same way the voucher paths
				' carry their voucher entity names.
				relation.SetAliases(String.Empty, "Withdrawal_")
				' The target type CashAccountEntity is shared by all cash account paths in this class,
				' whichever linking table they go through.
				Return New PrefetchPathElement(New CashAccountCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaWithdrawal"), "CashAccountCollectionViaWithdrawal", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "VendorPaymentVoucher_")
				Return New PrefetchPathElement(New CashAccountCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaVendorPaymentVoucher"), "CashAccountCollectionViaVendorPaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaVendorReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.VendorReceiptVoucherEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "VendorReceiptVoucher_")
				Return New PrefetchPathElement(New CashAccountCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaVendorReceiptVoucher"), "CashAccountCollectionViaVendorReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				' Miscellaneous payments link only to cash accounts and currencies in this class;
				' there is no bank account path through them.
				Dim relation As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "MiscellaneousPayment_")
				Return New PrefetchPathElement(New CashAccountCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaMiscellaneousPayment"), "CashAccountCollectionViaMiscellaneousPayment", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaMiscellaneousRevenue() As IPrefetchPathElement
			Get
				' Miscellaneous revenues link only to cash accounts and currencies in this class,
				' as with miscellaneous payments.
				Dim relation As IEntityRelation = Relations.MiscellaneousRevenueEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "MiscellaneousRevenue_")
				Return New PrefetchPathElement(New CashAccountCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaMiscellaneousRevenue"), "CashAccountCollectionViaMiscellaneousRevenue", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				Return New PrefetchPathElement(New CashAccountCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaEmployeeSalaryDetail"), "CashAccountCollectionViaEmployeeSalaryDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				' Employee receipt vouchers reach cash accounts and currencies in this class, but
				' have no bank account path.
				Dim relation As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return New PrefetchPathElement(New CashAccountCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaEmployeeReceiptVoucher"), "CashAccountCollectionViaEmployeeReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				Return New PrefetchPathElement(New CashAccountCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaEmployeePaymentVoucher"), "CashAccountCollectionViaEmployeePaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "CustomerReceiptVoucher_")
				Return New PrefetchPathElement(New CashAccountCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaCustomerReceiptVoucher"), "CashAccountCollectionViaCustomerReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				Return New PrefetchPathElement(New CashAccountCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaCustomerPaymentVoucher"), "CashAccountCollectionViaCustomerPaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "CustomerReceiptVoucher_")
				' The target type CurrencyEntity is shared by every currency path in this class.
				Return New PrefetchPathElement(New CurrencyCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaCustomerReceiptVoucher"), "CurrencyCollectionViaCustomerReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaMiscellaneousRevenue() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.MiscellaneousRevenueEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "MiscellaneousRevenue_")
				Return New PrefetchPathElement(New CurrencyCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaMiscellaneousRevenue"), "CurrencyCollectionViaMiscellaneousRevenue", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return New PrefetchPathElement(New CurrencyCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeeReceiptVoucher"), "CurrencyCollectionViaEmployeeReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				Return New PrefetchPathElement(New CurrencyCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaCustomerPaymentVoucher"), "CurrencyCollectionViaCustomerPaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				Return New PrefetchPathElement(New CurrencyCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeeSalaryDetail"), "CurrencyCollectionViaEmployeeSalaryDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				Return New PrefetchPathElement(New CurrencyCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeePaymentVoucher"), "CurrencyCollectionViaEmployeePaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "MiscellaneousPayment_")
				Return New PrefetchPathElement(New CurrencyCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaMiscellaneousPayment"), "CurrencyCollectionViaMiscellaneousPayment", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				' The target type CustomerEntity is shared by both customer paths. Only customer payment and
				' receipt vouchers lead to customers.
				Return New PrefetchPathElement(New CustomerCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerPaymentVoucher"), "CustomerCollectionViaCustomerPaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "CustomerReceiptVoucher_")
				Return New PrefetchPathElement(New CustomerCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerReceiptVoucher"), "CustomerCollectionViaCustomerReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path to use for fetching the related entities of this Entity. Will return multiple relations, as this entity is at the PK side of the relations to the referenced entities</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' Salary details are the only route from a payment type to employees in this
				' class.
				Dim relation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId
				relation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				' The target type EmployeeEntity appears only here.
				Return New PrefetchPathElement(New EmployeeCollection, relation, CInt(EntityType.PaymentTypeEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeeSalaryDetail"), "EmployeeCollectionViaEmployeeSalaryDetail", RelationType.ManyToMany)
			End Get
		End Property

#End Region
	End Class
End Namespace
