' Turns a field name of the account entity into the set of relations needed to reach the entities
' that field points to, for use with the SD.LLBLGen.Pro.ORMSupportClasses relation types. Direct
' fields yield one relation taken from the shared Relations members. Fields named
' "...CollectionVia..." yield two relations chained through an intermediate entity. The two
' relations are linked by aliases: the first one's end alias is the second one's start alias.
' Nothing is cached or shared between calls, so each call builds its collection from scratch.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
Partial Public MustInherit Class AccountEntityBase
	Inherits CommonEntityBase

#Region "CustomMembers"
		
#End Region

#Region "Methods"		

	''' <summary>
	''' Each call returns a newly built RelationCollection with zero, one or two entries, depending
	''' on which Case the name matches. A name that matches no Case leaves the collection empty
	''' rather than returning Nothing. Visual Basic compares Nothing like an empty string, and no
	''' Case is empty, so a Nothing argument also gives an empty collection.
	''' </summary>
	Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
		' A new instance is made on every call, so a caller can add to or change the result
		' without affecting later calls.
		Dim toReturn As RelationCollection = New RelationCollection()
		
		' Names are compared against string literals only, so renaming a related field means
		' changing its Case text here to match.
		Select Case fieldName
				' Single-hop cases add one relation with no aliases, joining the account directly
				' to the entity that references it.
				Case "FinalAccount"
					toReturn.Add(Relations.FinalAccountEntityUsingIntFinalAccount)
				Case "BankAccount"
					toReturn.Add(Relations.BankAccountEntityUsingStrAccountId)
				Case "CashAccount"
					toReturn.Add(Relations.CashAccountEntityUsingStrAccountId)
				Case "CostCenterAllocation"
					toReturn.Add(Relations.CostCenterAllocationEntityUsingStrAccountId)
				Case "CreditMemoPurpose"
					toReturn.Add(Relations.CreditMemoPurposeEntityUsingStrAccountId)
				Case "Customer"
					toReturn.Add(Relations.CustomerEntityUsingStrAccountId)
				Case "DebitMemoPurpose"
					toReturn.Add(Relations.DebitMemoPurposeEntityUsingStrAccountId)
				Case "DefaultAccount"
					toReturn.Add(Relations.DefaultAccountEntityUsingStrAccountId)
				' Employee points to an account through five separate fields: loan, salary, social
				' security, leave allowance and indemnity allowance. Each of those fields gets its
				' own field name and its own relation here.
				Case "EmployeeLoan"
					toReturn.Add(Relations.EmployeeEntityUsingStrLoanAccountId)
				Case "EmployeeSalary"
					toReturn.Add(Relations.EmployeeEntityUsingStrSalaryAccountId)
				Case "EmployeeSocialSecurity"
					toReturn.Add(Relations.EmployeeEntityUsingStrSocialSecurityAccountId)
				Case "EmployeeLeaveAllowance"
					toReturn.Add(Relations.EmployeeEntityUsingStrLeaveAllowanceAccountId)
				Case "EmployeeIndemnityAllowance"
					toReturn.Add(Relations.EmployeeEntityUsingStrIndemnityAllowanceAccountId)
				Case "EmployeeAdditionType"
					toReturn.Add(Relations.EmployeeAdditionTypeEntityUsingStrAccountId)
				Case "EmployeeDeductionType"
					toReturn.Add(Relations.EmployeeDeductionTypeEntityUsingStrAccountId)
				Case "EmployeePurpose"
					toReturn.Add(Relations.EmployeePurposeEntityUsingStrAccountId)
				Case "GeneralLedger"
					toReturn.Add(Relations.GeneralLedgerEntityUsingStrAccountId)
				Case "JournalDetail"
					toReturn.Add(Relations.JournalDetailEntityUsingStrAccountId)
				Case "MiscellaneousExpense"
					toReturn.Add(Relations.MiscellaneousExpenseEntityUsingStrAccountId)
				Case "MiscellaneousIncome"
					toReturn.Add(Relations.MiscellaneousIncomeEntityUsingStrAccountId)
				Case "PaymentVoucher"
					toReturn.Add(Relations.PaymentVoucherEntityUsingStrAccountId)
				Case "PaymentVoucherDetail"
					toReturn.Add(Relations.PaymentVoucherDetailEntityUsingStrAccountId)
				Case "PurchaseCostType"
					toReturn.Add(Relations.PurchaseCostTypeEntityUsingStrAccountId)
				Case "ReceiptVoucher"
					toReturn.Add(Relations.ReceiptVoucherEntityUsingStrAccountId)
				Case "ReceiptVoucherDetail"
					toReturn.Add(Relations.ReceiptVoucherDetailEntityUsingStrAccountId)
				Case "Vendor"
					toReturn.Add(Relations.VendorEntityUsingStrAccountId)
				' Warehouse references an account through four fields, so the four names differ
				' only by trailing underscores. "Warehouse" is cost of sales, "Warehouse_" is
				' inventory assets, "Warehouse__" is sales income and "Warehouse___" is sales
				' return. The suffix does not follow the order in which the cases are listed.
				Case "Warehouse__"
					toReturn.Add(Relations.WarehouseEntityUsingStrSalesIncomeAccountId)
				Case "Warehouse___"
					toReturn.Add(Relations.WarehouseEntityUsingStrSalesReturnAccountId)
				Case "Warehouse"
					toReturn.Add(Relations.WarehouseEntityUsingStrCostOfSalesAccountId)
				Case "Warehouse_"
					toReturn.Add(Relations.WarehouseEntityUsingStrInventoryAssetsAccountId)
				' Two-hop cases add two relations in order. The first joins the account, aliased
				' "AccountEntity__", to an intermediate entity aliased by its name plus "_". The
				' second starts from that same alias and reaches the target, whose alias is
				' String.Empty. If either alias is changed without the other, the second join no
				' longer attaches to the first.
				Case "BankCollectionViaReceiptVoucher"
					' The end alias "ReceiptVoucher_" is reused as the start alias on the next
					' line, which is what chains the two joins into one path.
					toReturn.Add(Relations.ReceiptVoucherEntityUsingStrAccountId, "AccountEntity__", "ReceiptVoucher_", JoinHint.None)
					' The relation is taken from ReceiptVoucherEntityBase.Relations because this
					' hop starts at the receipt voucher, not at the account.
					toReturn.Add(ReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "ReceiptVoucher_", String.Empty, JoinHint.None)
				Case "BankCollectionViaPaymentVoucher"
					toReturn.Add(Relations.PaymentVoucherEntityUsingStrAccountId, "AccountEntity__", "PaymentVoucher_", JoinHint.None)
					toReturn.Add(PaymentVoucherEntityBase.Relations.BankEntityUsingStrBankId, "PaymentVoucher_", String.Empty, JoinHint.None)
				Case "BankCollectionViaBankAccount"
					toReturn.Add(Relations.BankAccountEntityUsingStrAccountId, "AccountEntity__", "BankAccount_", JoinHint.None)
					toReturn.Add(BankAccountEntityBase.Relations.BankEntityUsingStrBankId, "BankAccount_", String.Empty, JoinHint.None)
				Case "CostCenterCollectionViaCostCenterAllocation"
					toReturn.Add(Relations.CostCenterAllocationEntityUsingStrAccountId, "AccountEntity__", "CostCenterAllocation_", JoinHint.None)
					toReturn.Add(CostCenterAllocationEntityBase.Relations.CostCenterEntityUsingStrCostCenterId, "CostCenterAllocation_", String.Empty, JoinHint.None)
				' The bank and currency paths follow the same pattern. Only the intermediate
				' entity changes: voucher, bank account, cost center allocation or vendor, each
				' with its own intermediate alias.
				Case "CurrencyCollectionViaVendor"
					toReturn.Add(Relations.VendorEntityUsingStrAccountId, "AccountEntity__", "Vendor_", JoinHint.None)
					toReturn.Add(VendorEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "Vendor_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaReceiptVoucher"
					toReturn.Add(Relations.ReceiptVoucherEntityUsingStrAccountId, "AccountEntity__", "ReceiptVoucher_", JoinHint.None)
					toReturn.Add(ReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "ReceiptVoucher_", String.Empty, JoinHint.None)
				Case "CurrencyCollectionViaPaymentVoucher"
					toReturn.Add(Relations.PaymentVoucherEntityUsingStrAccountId, "AccountEntity__", "PaymentVoucher_", JoinHint.None)
					toReturn.Add(PaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PaymentVoucher_", String.Empty, JoinHint.None)
				' The underscore suffix chooses which Employee account field the path starts from.
				' No suffix is indemnity allowance, "_" is leave allowance, "__" is loan, "___" is
				' salary and "____" is social security. For example,
				' "EmployeeDepartmentCollectionViaEmployee__" starts with
				' EmployeeEntityUsingStrLoanAccountId.
				Case "EmployeeDepartmentCollectionViaEmployee"
					' All five employee paths use the same intermediate alias "Employee_". This
					' does not collide, because a single call only ever adds one path.
					toReturn.Add(Relations.EmployeeEntityUsingStrIndemnityAllowanceAccountId, "AccountEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", String.Empty, JoinHint.None)
				Case "EmployeeDepartmentCollectionViaEmployee___"
					toReturn.Add(Relations.EmployeeEntityUsingStrSalaryAccountId, "AccountEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", String.Empty, JoinHint.None)
				Case "EmployeeDepartmentCollectionViaEmployee__"
					toReturn.Add(Relations.EmployeeEntityUsingStrLoanAccountId, "AccountEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", String.Empty, JoinHint.None)
				Case "EmployeeDepartmentCollectionViaEmployee_"
					toReturn.Add(Relations.EmployeeEntityUsingStrLeaveAllowanceAccountId, "AccountEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", String.Empty, JoinHint.None)
				Case "EmployeeDepartmentCollectionViaEmployee____"
					toReturn.Add(Relations.EmployeeEntityUsingStrSocialSecurityAccountId, "AccountEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", String.Empty, JoinHint.None)
				' The job title cases use the same suffix-to-field mapping as the department
				' cases, even though they are listed in a different order. "_" still starts from
				' leave allowance and "___" from salary.
				Case "EmployeeJobTitleCollectionViaEmployee_"
					toReturn.Add(Relations.EmployeeEntityUsingStrLeaveAllowanceAccountId, "AccountEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", String.Empty, JoinHint.None)
				Case "EmployeeJobTitleCollectionViaEmployee"
					toReturn.Add(Relations.EmployeeEntityUsingStrIndemnityAllowanceAccountId, "AccountEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", String.Empty, JoinHint.None)
				Case "EmployeeJobTitleCollectionViaEmployee__"
					toReturn.Add(Relations.EmployeeEntityUsingStrLoanAccountId, "AccountEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", String.Empty, JoinHint.None)
				Case "EmployeeJobTitleCollectionViaEmployee____"
					toReturn.Add(Relations.EmployeeEntityUsingStrSocialSecurityAccountId, "AccountEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", String.Empty, JoinHint.None)
				Case "EmployeeJobTitleCollectionViaEmployee___"
					toReturn.Add(Relations.EmployeeEntityUsingStrSalaryAccountId, "AccountEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", String.Empty, JoinHint.None)
				' The nationality cases repeat the same mapping. Only the second hop, which uses
				' EmployeeNationalityEntityUsingStrEmployeeNationalityId, differs from the
				' department and job title groups.
				Case "EmployeeNationalityCollectionViaEmployee"
					toReturn.Add(Relations.EmployeeEntityUsingStrIndemnityAllowanceAccountId, "AccountEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", String.Empty, JoinHint.None)
				Case "EmployeeNationalityCollectionViaEmployee_"
					toReturn.Add(Relations.EmployeeEntityUsingStrLeaveAllowanceAccountId, "AccountEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", String.Empty, JoinHint.None)
				Case "EmployeeNationalityCollectionViaEmployee__"
					toReturn.Add(Relations.EmployeeEntityUsingStrLoanAccountId, "AccountEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", String.Empty, JoinHint.None)
				Case "EmployeeNationalityCollectionViaEmployee____"
					toReturn.Add(Relations.EmployeeEntityUsingStrSocialSecurityAccountId, "AccountEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", String.Empty, JoinHint.None)
				Case "EmployeeNationalityCollectionViaEmployee___"
					toReturn.Add(Relations.EmployeeEntityUsingStrSalaryAccountId, "AccountEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", String.Empty, JoinHint.None)
				' Journals are reached through journal detail lines, which reference the account.
				' The second hop runs from the detail to its journal.
				Case "JournalCollectionViaJournalDetail"
					toReturn.Add(Relations.JournalDetailEntityUsingStrAccountId, "AccountEntity__", "JournalDetail_", JoinHint.None)
					toReturn.Add(JournalDetailEntityBase.Relations.JournalEntityUsingStrJournalId, "JournalDetail_", String.Empty, JoinHint.None)
				' Here both hops stay among payment voucher types: the account joins to a payment
				' voucher detail, and that detail joins to its parent payment voucher.
				Case "PaymentVoucherCollectionViaPaymentVoucherDetail"
					toReturn.Add(Relations.PaymentVoucherDetailEntityUsingStrAccountId, "AccountEntity__", "PaymentVoucherDetail_", JoinHint.None)
					toReturn.Add(PaymentVoucherDetailEntityBase.Relations.PaymentVoucherEntityUsingStrPaymentVoucherId, "PaymentVoucherDetail_", String.Empty, JoinHint.None)
				' This mirrors the payment case for receipts: account, then receipt voucher detail
				' aliased "ReceiptVoucherDetail_", then its receipt voucher.
				Case "ReceiptVoucherCollectionViaReceiptVoucherDetail"
					toReturn.Add(Relations.ReceiptVoucherDetailEntityUsingStrAccountId, "AccountEntity__", "ReceiptVoucherDetail_", JoinHint.None)
					toReturn.Add(ReceiptVoucherDetailEntityBase.Relations.ReceiptVoucherEntityUsingStrReceiptVoucherId, "ReceiptVoucherDetail_", String.Empty, JoinHint.None)
		End Select
		
		' A name that matched no Case reaches this line with the collection still empty.
		Return toReturn
	End Function
	
#End Region

End Class
End Namespace
