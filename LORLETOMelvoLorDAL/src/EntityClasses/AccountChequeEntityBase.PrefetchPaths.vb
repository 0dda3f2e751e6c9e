Imports System.ComponentModel
Imports System.Xml.Serialization

Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class AccountChequeEntityBase
		Inherits CommonEntityBase 

#Region "Member Variables"
		' __LLBLGENPRO_USER_CODE_REGION_START AdditionalVars
        ' __LLBLGENPRO_USER_CODE_REGION_END
#End Region 

#Region "Statics"

		''' <summary> Prefetch path factory for use with relation 'BankAccountEntity-AccountCheque', related entity 'BankAccountEntity', field index 15</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' This relation runs from the cheque to the EmployeeSalaryDetail rows joined on
				' StrChequeId. The route onward from those rows to the target is supplied through
				' GetRelationsForField in the return line.
				Dim relation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrChequeId
				' Only the intermediate EmployeeSalaryDetail side gets an alias, and the cheque
				' side keeps an empty one. The alias is the intermediate's name plus an
				' underscore, which is the pattern used by every path in this class.
				relation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				' The string BankAccountCollectionViaEmployeeSalaryDetail is passed twice. It is
				' used once to look up the join relations and once as the name of the property
				' that receives the fetched accounts. Rename both together so the join and the
				' receiving property stay matched.
				Return New PrefetchPathElement(New BankAccountCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaEmployeeSalaryDetail"), "BankAccountCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'BankAccountEntity-AccountCheque', related entity 'BankAccountEntity', field index 15</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaWithdrawal() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.WithdrawalEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "Withdrawal_")
				' Each read builds a new element around a new empty collection. A caller can
				' therefore change the returned element without affecting what other callers
				' receive.
				Return New PrefetchPathElement(New BankAccountCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaWithdrawal"), "BankAccountCollectionViaWithdrawal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'BankAccountEntity-AccountCheque', related entity 'BankAccountEntity', field index 15</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "VendorPaymentVoucher_")
				' The 0 places no cap on how many bank accounts are fetched. The two
				' Nothing arguments that follow it leave the result unsorted and unfiltered.
				Return New PrefetchPathElement(New BankAccountCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaVendorPaymentVoucher"), "BankAccountCollectionViaVendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'BankAccountEntity-AccountCheque', related entity 'BankAccountEntity', field index 15</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				' ManyToMany means the cheque holds no bank account directly. Accounts are reached
				' through the customer payment voucher rows that carry this cheque. A cheque with
				' no such voucher ends up with an empty collection.
				Return New PrefetchPathElement(New BankAccountCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaCustomerPaymentVoucher"), "BankAccountCollectionViaCustomerPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'BankAccountEntity-AccountCheque', related entity 'BankAccountEntity', field index 15</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "MiscellaneousPayment_")
				Return New PrefetchPathElement(New BankAccountCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaMiscellaneousPayment"), "BankAccountCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'BankAccountEntity-AccountCheque', related entity 'BankAccountEntity', field index 15</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				Return New PrefetchPathElement(New BankAccountCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaEmployeePaymentVoucher"), "BankAccountCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'CashAccountEntity-AccountCheque', related entity 'CashAccountEntity', field index 20</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' The EmployeeSalaryDetail relation also serves the bank-account, currency,
				' employee, salary and payment-type paths. Between those paths, only the target
				' collection, its entity type and the property name change.
				Dim relation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				' The second entity type follows the target collection, not the relation. It is
				' BankAccountEntity for every BankAccountCollection path, CashAccountEntity for
				' every CashAccountCollection path and CurrencyEntity for every CurrencyCollection
				' path. A new path must copy the entity type that goes with its collection type.
				Return New PrefetchPathElement(New CashAccountCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaEmployeeSalaryDetail"), "CashAccountCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'CashAccountEntity-AccountCheque', related entity 'CashAccountEntity', field index 20</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "MiscellaneousPayment_")
				' The third argument, AccountChequeEntity, is the same in every path here, whatever
				' the target or the intermediate. Only the second entity type varies between paths.
				Return New PrefetchPathElement(New CashAccountCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaMiscellaneousPayment"), "CashAccountCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'CashAccountEntity-AccountCheque', related entity 'CashAccountEntity', field index 20</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "VendorPaymentVoucher_")
				' The vendor payment voucher relation feeds only the two account paths. Currency,
				' payee and payment-type paths never go through it.
				Return New PrefetchPathElement(New CashAccountCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaVendorPaymentVoucher"), "CashAccountCollectionViaVendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'CashAccountEntity-AccountCheque', related entity 'CashAccountEntity', field index 20</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				Return New PrefetchPathElement(New CashAccountCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaCustomerPaymentVoucher"), "CashAccountCollectionViaCustomerPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'CashAccountEntity-AccountCheque', related entity 'CashAccountEntity', field index 20</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaWithdrawal() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.WithdrawalEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "Withdrawal_")
				' The withdrawal relation serves the bank-account, cash-account, payee and
				' payment-type paths, each with the same Withdrawal_ alias.
				Return New PrefetchPathElement(New CashAccountCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaWithdrawal"), "CashAccountCollectionViaWithdrawal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'CashAccountEntity-AccountCheque', related entity 'CashAccountEntity', field index 20</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				Return New PrefetchPathElement(New CashAccountCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaEmployeePaymentVoucher"), "CashAccountCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'CurrencyEntity-AccountCheque', related entity 'CurrencyEntity', field index 26</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				' The currency paths reuse the four voucher and salary relations of the account
				' paths. No currency path goes through withdrawals or vendor payment vouchers.
				Dim relation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				Return New PrefetchPathElement(New CurrencyCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeePaymentVoucher"), "CurrencyCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'CurrencyEntity-AccountCheque', related entity 'CurrencyEntity', field index 26</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				Return New PrefetchPathElement(New CurrencyCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaCustomerPaymentVoucher"), "CurrencyCollectionViaCustomerPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'CurrencyEntity-AccountCheque', related entity 'CurrencyEntity', field index 26</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "MiscellaneousPayment_")
				' The miscellaneous payment relation serves the account, currency and payee paths.
				' The alias text is the same in each.
				Return New PrefetchPathElement(New CurrencyCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaMiscellaneousPayment"), "CurrencyCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'CurrencyEntity-AccountCheque', related entity 'CurrencyEntity', field index 26</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				Return New PrefetchPathElement(New CurrencyCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeeSalaryDetail"), "CurrencyCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'CustomerEntity-AccountCheque', related entity 'CustomerEntity', field index 27</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				' Customers are reached only through customer payment vouchers. This class has no
				' customer path through any other intermediate.
				Return New PrefetchPathElement(New CustomerCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerPaymentVoucher"), "CustomerCollectionViaCustomerPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'EmployeeEntity-AccountCheque', related entity 'EmployeeEntity', field index 45</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				' Employees can be fetched by two routes, through payment vouchers here or through
				' salary details below. The two paths fill separate collections, so an employee
				' linked both ways appears in each.
				Return New PrefetchPathElement(New EmployeeCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeePaymentVoucher"), "EmployeeCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'EmployeeEntity-AccountCheque', related entity 'EmployeeEntity', field index 45</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				Return New PrefetchPathElement(New EmployeeCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeeSalaryDetail"), "EmployeeCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'EmployeePurposeEntity-AccountCheque', related entity 'EmployeePurposeEntity', field index 55</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeePurposeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				' Employee purposes are reachable only through employee payment vouchers.
				Return New PrefetchPathElement(New EmployeePurposeCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.EmployeePurposeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeePurposeCollectionViaEmployeePaymentVoucher"), "EmployeePurposeCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'EmployeeSalaryEntity-AccountCheque', related entity 'EmployeeSalaryEntity', field index 57</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeSalaryCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				' Salary records are reachable only through salary detail rows. This path fills
				' the salaries whose details carry this cheque.
				Return New PrefetchPathElement(New EmployeeSalaryCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.EmployeeSalaryEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeSalaryCollectionViaEmployeeSalaryDetail"), "EmployeeSalaryCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'PayeeEntity-AccountCheque', related entity 'PayeeEntity', field index 77</summary>
		Public Shared ReadOnly Property PrefetchPathPayeeCollectionViaWithdrawal() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.WithdrawalEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "Withdrawal_")
				' Payees are reached through withdrawals here and through miscellaneous payments
				' in the next path. The results land in two separate collections.
				Return New PrefetchPathElement(New PayeeCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.PayeeEntity), 0, Nothing, Nothing, GetRelationsForField("PayeeCollectionViaWithdrawal"), "PayeeCollectionViaWithdrawal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'PayeeEntity-AccountCheque', related entity 'PayeeEntity', field index 77</summary>
		Public Shared ReadOnly Property PrefetchPathPayeeCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "MiscellaneousPayment_")
				Return New PrefetchPathElement(New PayeeCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.PayeeEntity), 0, Nothing, Nothing, GetRelationsForField("PayeeCollectionViaMiscellaneousPayment"), "PayeeCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'PaymentTypeEntity-AccountCheque', related entity 'PaymentTypeEntity', field index 78</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				' Payment types have paths through employee and customer payment vouchers,
				' withdrawals and salary details. There is no payment-type path through vendor
				' payment vouchers or miscellaneous payments.
				Return New PrefetchPathElement(New PaymentTypeCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaEmployeePaymentVoucher"), "PaymentTypeCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'PaymentTypeEntity-AccountCheque', related entity 'PaymentTypeEntity', field index 78</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				Return New PrefetchPathElement(New PaymentTypeCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaCustomerPaymentVoucher"), "PaymentTypeCollectionViaCustomerPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'PaymentTypeEntity-AccountCheque', related entity 'PaymentTypeEntity', field index 78</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaWithdrawal() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.WithdrawalEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "Withdrawal_")
				Return New PrefetchPathElement(New PaymentTypeCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaWithdrawal"), "PaymentTypeCollectionViaWithdrawal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary> Prefetch path factory for use with relation 'PaymentTypeEntity-AccountCheque', related entity 'PaymentTypeEntity', field index 78</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				Dim relation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrChequeId
				relation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				Return New PrefetchPathElement(New PaymentTypeCollection(), relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaEmployeeSalaryDetail"), "PaymentTypeCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		' __LLBLGENPRO_USER_CODE_REGION_START PrefetchPathMethods
		' __LLBLGENPRO_USER_CODE_REGION_END

#End Region

		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode 

		' __LLBLGENPRO_USER_CODE_REGION_END
	End Class
End Namespace
