' Builds many-to-many prefetch path elements that let a query for currencies also load related
' cheques, banks, bank accounts, benefit types, cash accounts and credit memo purposes, each
' reached through an intermediate entity. Each Shared read-only property follows the same steps.
' It takes the hop from the currency to the intermediate from Relations, gives the intermediate
' end an alias, and wraps both in a PrefetchPathElement with an empty target collection and the
' relation set from GetRelationsForField. The properties keep no state of their own and can be
' read in any order. Each read constructs a new element and a new collection.
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
Partial Public MustInherit Class CurrencyEntityBase
	Inherits CommonEntityBase

#Region "Custom Property Hashtables for Prefetch Path Elements"
	''' <summary>
	''' Loads AccountCheque rows through EmployeeSalaryDetail. The string passed to
	''' GetRelationsForField, which is also the element's name, is the property name without its
	''' PrefetchPath prefix: PrefetchPathAccountChequeCollectionViaEmployeeSalaryDetail becomes
	''' AccountChequeCollectionViaEmployeeSalaryDetail. Every property in the region follows that
	''' rule and passes the same string twice, so keep both copies in step when editing.
	''' </summary>
	Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
		Get
			' The relation is only the first hop, from the currency to the intermediate over
			' StrCurrencyId. Every relation used in this region has that UsingStrCurrencyId form.
			' The rest of the way to the target is not given here but through the relation set
			' passed further down.
			Dim relationToUse As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId
			' SetAliases changes the relation object itself, so it runs before the relation is
			' handed to the element. The start side, the currency, gets String.Empty and so keeps
			' no alias. The intermediate end gets its entity name plus an underscore. The
			' BankAccount and CashAccount paths through EmployeeSalaryDetail set this same
			' EmployeeSalaryDetail_ alias, and every intermediate in the region is always given
			' one alias of that form.
			relationToUse.SetAliases(String.Empty, "EmployeeSalaryDetail_")
			' Arguments in order: a new empty collection to receive the fetched rows, the aliased
			' relation, the currency type the results attach to, the type being fetched, 0 for no
			' cap on the number of items, and Nothing for sorter and filter, so no ordering or
			' extra predicate applies. Then come the field's relation set, the field name, and
			' ManyToMany, because the targets are reached through the intermediate rather than
			' straight from the currency.
			Return New PrefetchPathElement(New AccountChequeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaEmployeeSalaryDetail"), "AccountChequeCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	''' <summary>
	''' Same shape as the path above, with MiscellaneousPayment as the intermediate. The BankAccount
	''' and CashAccount paths through that entity choose the same MiscellaneousPayment_ alias.
	''' </summary>
	Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaMiscellaneousPayment() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "MiscellaneousPayment_")
			Return New PrefetchPathElement(New AccountChequeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaMiscellaneousPayment"), "AccountChequeCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	''' <summary>
	''' Third and last AccountCheque path. EmployeePaymentVoucher also links the currency to
	''' BankAccount and CashAccount below, each time aliased EmployeePaymentVoucher_.
	''' </summary>
	Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "EmployeePaymentVoucher_")
			Return New PrefetchPathElement(New AccountChequeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaEmployeePaymentVoucher"), "AccountChequeCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	''' <summary>
	''' Begins the five paths that load banks, each through a different intermediate:
	''' MiscellaneousRevenue, CustomerReceiptVoucher, ReceiptVoucher, EmployeeReceiptVoucher and
	''' PaymentVoucher. Each one fills a new BankCollection.
	''' </summary>
	Public Shared ReadOnly Property PrefetchPathBankCollectionViaMiscellaneousRevenue() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.MiscellaneousRevenueEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "MiscellaneousRevenue_")
			' The second entity type goes with the target collection type. Every BankCollection
			' path here passes BankEntity, and the bank account, benefit type, cash account and
			' credit memo purpose paths pass BankAccountEntity, BenefitTypeEntity,
			' CashAccountEntity and CreditMemoPurposeEntity. Only the first entity type,
			' CurrencyEntity, is shared by all of them.
			Return New PrefetchPathElement(New BankCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaMiscellaneousRevenue"), "BankCollectionViaMiscellaneousRevenue", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	Public Shared ReadOnly Property PrefetchPathBankCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "CustomerReceiptVoucher_")
			Return New PrefetchPathElement(New BankCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaCustomerReceiptVoucher"), "BankCollectionViaCustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	''' <summary>
	''' ReceiptVoucher is the intermediate of this path alone, so the alias ReceiptVoucher_ is set
	''' nowhere else in the region. It is a different relation from CustomerReceiptVoucher and
	''' EmployeeReceiptVoucher despite the shared ending.
	''' </summary>
	Public Shared ReadOnly Property PrefetchPathBankCollectionViaReceiptVoucher() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.ReceiptVoucherEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "ReceiptVoucher_")
			Return New PrefetchPathElement(New BankCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaReceiptVoucher"), "BankCollectionViaReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	''' <summary>
	''' EmployeeReceiptVoucher links the currency to Bank, BankAccount and CashAccount targets, and
	''' all three paths set EmployeeReceiptVoucher_ on it.
	''' </summary>
	Public Shared ReadOnly Property PrefetchPathBankCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
			Return New PrefetchPathElement(New BankCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaEmployeeReceiptVoucher"), "BankCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	''' <summary>
	''' Last bank path. Like ReceiptVoucher, PaymentVoucher serves no other target here. It stays
	''' distinct from EmployeePaymentVoucher and CustomerPaymentVoucher, whose relations and aliases
	''' merely contain its name.
	''' </summary>
	Public Shared ReadOnly Property PrefetchPathBankCollectionViaPaymentVoucher() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.PaymentVoucherEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "PaymentVoucher_")
			Return New PrefetchPathElement(New BankCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaPaymentVoucher"), "BankCollectionViaPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	''' <summary>
	''' Starts the BankAccount group, the largest here with nine intermediates:
	''' EmployeeReceiptVoucher, EmployeePaymentVoucher, EmployeeSalaryDetail,
	''' CustomerReceiptVoucher, BankDeposit, MiscellaneousRevenue, BankDepositCash,
	''' CustomerPaymentVoucher and MiscellaneousPayment. Each builds its element around a new
	''' BankAccountCollection.
	''' </summary>
	Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
			Return New PrefetchPathElement(New BankAccountCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaEmployeeReceiptVoucher"), "BankAccountCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "EmployeePaymentVoucher_")
			Return New PrefetchPathElement(New BankAccountCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaEmployeePaymentVoucher"), "BankAccountCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "EmployeeSalaryDetail_")
			Return New PrefetchPathElement(New BankAccountCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaEmployeeSalaryDetail"), "BankAccountCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "CustomerReceiptVoucher_")
			Return New PrefetchPathElement(New BankAccountCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaCustomerReceiptVoucher"), "BankAccountCollectionViaCustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	''' <summary>
	''' BankDeposit is reached only by this path. BankDepositCash, two properties down, is shared
	''' with the CashAccount group. The two relations and aliases differ only by the Cash suffix, so
	''' an edit meant for one should be checked before it is copied to the other.
	''' </summary>
	Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaBankDeposit() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.BankDepositEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "BankDeposit_")
			Return New PrefetchPathElement(New BankAccountCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaBankDeposit"), "BankAccountCollectionViaBankDeposit", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaMiscellaneousRevenue() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.MiscellaneousRevenueEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "MiscellaneousRevenue_")
			Return New PrefetchPathElement(New BankAccountCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaMiscellaneousRevenue"), "BankAccountCollectionViaMiscellaneousRevenue", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	''' <summary>
	''' The BankDepositCash_ alias here is the same one the CashAccount path through BankDepositCash
	''' sets, so both paths name that intermediate alike.
	''' </summary>
	Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaBankDepositCash() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.BankDepositCashEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "BankDepositCash_")
			Return New PrefetchPathElement(New BankAccountCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaBankDepositCash"), "BankAccountCollectionViaBankDepositCash", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "CustomerPaymentVoucher_")
			Return New PrefetchPathElement(New BankAccountCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaCustomerPaymentVoucher"), "BankAccountCollectionViaCustomerPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaMiscellaneousPayment() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "MiscellaneousPayment_")
			Return New PrefetchPathElement(New BankAccountCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaMiscellaneousPayment"), "BankAccountCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	''' <summary>
	''' The single BenefitType path, and the only one in the region that goes through
	''' EmployeeBenefitsCalculation, so its alias EmployeeBenefitsCalculation_ appears nowhere else.
	''' </summary>
	Public Shared ReadOnly Property PrefetchPathBenefitTypeCollectionViaEmployeeBenefitsCalculation() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.EmployeeBenefitsCalculationEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "EmployeeBenefitsCalculation_")
			Return New PrefetchPathElement(New BenefitTypeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.BenefitTypeEntity), 0, Nothing, Nothing, GetRelationsForField("BenefitTypeCollectionViaEmployeeBenefitsCalculation"), "BenefitTypeCollectionViaEmployeeBenefitsCalculation", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	''' <summary>
	''' Starts the CashAccount group of eight paths. Its intermediates are the same as the
	''' BankAccount group's, except BankDeposit, which only the BankAccount group uses.
	''' </summary>
	Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "EmployeePaymentVoucher_")
			' All cash account paths pass CashAccountEntity as the second entity type. Changing it
			' on one path alone would make it disagree with its CashAccountCollection.
			Return New PrefetchPathElement(New CashAccountCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaEmployeePaymentVoucher"), "CashAccountCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
			Return New PrefetchPathElement(New CashAccountCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaEmployeeReceiptVoucher"), "CashAccountCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaMiscellaneousPayment() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "MiscellaneousPayment_")
			Return New PrefetchPathElement(New CashAccountCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaMiscellaneousPayment"), "CashAccountCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "EmployeeSalaryDetail_")
			Return New PrefetchPathElement(New CashAccountCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaEmployeeSalaryDetail"), "CashAccountCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaMiscellaneousRevenue() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.MiscellaneousRevenueEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "MiscellaneousRevenue_")
			Return New PrefetchPathElement(New CashAccountCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaMiscellaneousRevenue"), "CashAccountCollectionViaMiscellaneousRevenue", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaBankDepositCash() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.BankDepositCashEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "BankDepositCash_")
			Return New PrefetchPathElement(New CashAccountCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaBankDepositCash"), "CashAccountCollectionViaBankDepositCash", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "CustomerReceiptVoucher_")
			Return New PrefetchPathElement(New CashAccountCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaCustomerReceiptVoucher"), "CashAccountCollectionViaCustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	''' <summary>
	''' Last CashAccount path. CustomerPaymentVoucher serves only BankAccount and CashAccount
	''' targets, while CustomerReceiptVoucher also serves Bank.
	''' </summary>
	Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
		Get
			Dim relationToUse As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId
			relationToUse.SetAliases(String.Empty, "CustomerPaymentVoucher_")
			Return New PrefetchPathElement(New CashAccountCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaCustomerPaymentVoucher"), "CashAccountCollectionViaCustomerPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
	Public Shared ReadOnly Property PrefetchPathCreditMemoPurposeCollectionViaCustomerCreditMemo() As IPrefetchPathElement
		Get
			' This is the only path through CustomerCreditMemo, and the only one that loads
			' CreditMemoPurposeCollection, with CreditMemoPurposeEntity as the second entity type.
			Dim relationToUse As IEntityRelation = Relations.CustomerCreditMemoEntityUsingStrCurrencyId
			' CustomerCreditMemo_ follows the same entity-name-plus-underscore alias form as every
			' other intermediate, and the currency side is again left unaliased.
			relationToUse.SetAliases(String.Empty, "CustomerCreditMemo_")
			Return New PrefetchPathElement(New CreditMemoPurposeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.CreditMemoPurposeEntity), 0, Nothing, Nothing, GetRelationsForField("CreditMemoPurposeCollectionViaCustomerCreditMemo"), "CreditMemoPurposeCollectionViaCustomerCreditMemo", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
		End Get
	End Property
#End Region


End Class
End Namespace
