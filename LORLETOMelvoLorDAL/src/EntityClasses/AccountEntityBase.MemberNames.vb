' Supplies a fixed string name for each related member that AccountEntityBase exposes toward other
' entities, so other code can share one value instead of typing the literal itself. Every value is
' spelled exactly like the field that holds it. If a field is renamed without changing its string,
' or the other way round, the two drift apart with no compile error. The names come in two groups:
' directly related members first, then collections reached through a linking entity, whose names
' end in "Via" plus that entity. The nested class holds only shared read-only fields and cannot be
' instantiated.
Imports System
Imports System.Xml.Serialization
Imports System.ComponentModel

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HierarchyClasses

Imports System.Data.SqlClient
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class AccountEntityBase
		Inherits CommonEntityBase 

		''' <summary>
		''' The class is sealed and holds only Shared ReadOnly strings, so each value is set once
		''' for the whole process and can never be reassigned by callers.
		''' </summary>
		Public NotInheritable Class MemberNames
#Region "Member Names"
			''' <summary>
			''' The value must equal the field name character for character. For example,
			''' FinalAccount holds "FinalAccount". A misspelled string would still compile, and it
			''' would only fail to match at run time.
			''' </summary>
			Public Shared ReadOnly FinalAccount As String = "FinalAccount"
			Public Shared ReadOnly BankAccount As String = "BankAccount"
			Public Shared ReadOnly CashAccount As String = "CashAccount"
			Public Shared ReadOnly CostCenterAllocation As String = "CostCenterAllocation"
			Public Shared ReadOnly CreditMemoPurpose As String = "CreditMemoPurpose"
			Public Shared ReadOnly Customer As String = "Customer"
			Public Shared ReadOnly DebitMemoPurpose As String = "DebitMemoPurpose"
			Public Shared ReadOnly DefaultAccount As String = "DefaultAccount"
			Public Shared ReadOnly EmployeeLoan As String = "EmployeeLoan"
			Public Shared ReadOnly EmployeeSalary As String = "EmployeeSalary"
			Public Shared ReadOnly EmployeeSocialSecurity As String = "EmployeeSocialSecurity"
			Public Shared ReadOnly EmployeeLeaveAllowance As String = "EmployeeLeaveAllowance"
			Public Shared ReadOnly EmployeeIndemnityAllowance As String = "EmployeeIndemnityAllowance"
			Public Shared ReadOnly EmployeeAdditionType As String = "EmployeeAdditionType"
			Public Shared ReadOnly EmployeeDeductionType As String = "EmployeeDeductionType"
			Public Shared ReadOnly EmployeePurpose As String = "EmployeePurpose"
			Public Shared ReadOnly GeneralLedger As String = "GeneralLedger"
			Public Shared ReadOnly JournalDetail As String = "JournalDetail"
			Public Shared ReadOnly MiscellaneousExpense As String = "MiscellaneousExpense"
			Public Shared ReadOnly MiscellaneousIncome As String = "MiscellaneousIncome"
			Public Shared ReadOnly PaymentVoucher As String = "PaymentVoucher"
			Public Shared ReadOnly PaymentVoucherDetail As String = "PaymentVoucherDetail"
			Public Shared ReadOnly PurchaseCostType As String = "PurchaseCostType"
			Public Shared ReadOnly ReceiptVoucher As String = "ReceiptVoucher"
			Public Shared ReadOnly ReceiptVoucherDetail As String = "ReceiptVoucherDetail"
			Public Shared ReadOnly Vendor As String = "Vendor"
			''' <summary>
			''' The four Warehouse entries differ only by trailing underscores, from zero to three.
			''' The strings keep those underscores exactly, which is what keeps each name distinct,
			''' so none of them may be trimmed or merged.
			''' </summary>
			Public Shared ReadOnly Warehouse__ As String = "Warehouse__"
			Public Shared ReadOnly Warehouse___ As String = "Warehouse___"
			Public Shared ReadOnly Warehouse As String = "Warehouse"
			Public Shared ReadOnly Warehouse_ As String = "Warehouse_"
			''' <summary>
			''' From here on, each name joins a target collection to the entity it is reached
			''' through, as in BankCollectionViaReceiptVoucher. The same target can appear through
			''' several routes: Bank and Currency each appear three times.
			''' </summary>
			Public Shared ReadOnly BankCollectionViaReceiptVoucher As String = "BankCollectionViaReceiptVoucher"
			Public Shared ReadOnly BankCollectionViaPaymentVoucher As String = "BankCollectionViaPaymentVoucher"
			Public Shared ReadOnly BankCollectionViaBankAccount As String = "BankCollectionViaBankAccount"
			Public Shared ReadOnly CostCenterCollectionViaCostCenterAllocation As String = "CostCenterCollectionViaCostCenterAllocation"
			Public Shared ReadOnly CurrencyCollectionViaVendor As String = "CurrencyCollectionViaVendor"
			Public Shared ReadOnly CurrencyCollectionViaReceiptVoucher As String = "CurrencyCollectionViaReceiptVoucher"
			Public Shared ReadOnly CurrencyCollectionViaPaymentVoucher As String = "CurrencyCollectionViaPaymentVoucher"
			''' <summary>
			''' The names routed through Employee repeat for department, job title and nationality.
			''' Each comes in five forms marked by zero to four trailing underscores. They are not
			''' listed in underscore order, so find an entry by its exact name rather than its
			''' position.
			''' </summary>
			Public Shared ReadOnly EmployeeDepartmentCollectionViaEmployee As String = "EmployeeDepartmentCollectionViaEmployee"
			Public Shared ReadOnly EmployeeDepartmentCollectionViaEmployee___ As String = "EmployeeDepartmentCollectionViaEmployee___"
			Public Shared ReadOnly EmployeeDepartmentCollectionViaEmployee__ As String = "EmployeeDepartmentCollectionViaEmployee__"
			Public Shared ReadOnly EmployeeDepartmentCollectionViaEmployee_ As String = "EmployeeDepartmentCollectionViaEmployee_"
			Public Shared ReadOnly EmployeeDepartmentCollectionViaEmployee____ As String = "EmployeeDepartmentCollectionViaEmployee____"
			Public Shared ReadOnly EmployeeJobTitleCollectionViaEmployee_ As String = "EmployeeJobTitleCollectionViaEmployee_"
			Public Shared ReadOnly EmployeeJobTitleCollectionViaEmployee As String = "EmployeeJobTitleCollectionViaEmployee"
			Public Shared ReadOnly EmployeeJobTitleCollectionViaEmployee__ As String = "EmployeeJobTitleCollectionViaEmployee__"
			Public Shared ReadOnly EmployeeJobTitleCollectionViaEmployee____ As String = "EmployeeJobTitleCollectionViaEmployee____"
			Public Shared ReadOnly EmployeeJobTitleCollectionViaEmployee___ As String = "EmployeeJobTitleCollectionViaEmployee___"
			Public Shared ReadOnly EmployeeNationalityCollectionViaEmployee As String = "EmployeeNationalityCollectionViaEmployee"
			Public Shared ReadOnly EmployeeNationalityCollectionViaEmployee_ As String = "EmployeeNationalityCollectionViaEmployee_"
			Public Shared ReadOnly EmployeeNationalityCollectionViaEmployee__ As String = "EmployeeNationalityCollectionViaEmployee__"
			Public Shared ReadOnly EmployeeNationalityCollectionViaEmployee____ As String = "EmployeeNationalityCollectionViaEmployee____"
			Public Shared ReadOnly EmployeeNationalityCollectionViaEmployee___ As String = "EmployeeNationalityCollectionViaEmployee___"
			Public Shared ReadOnly JournalCollectionViaJournalDetail As String = "JournalCollectionViaJournalDetail"
			Public Shared ReadOnly PaymentVoucherCollectionViaPaymentVoucherDetail As String = "PaymentVoucherCollectionViaPaymentVoucherDetail"
			Public Shared ReadOnly ReceiptVoucherCollectionViaReceiptVoucherDetail As String = "ReceiptVoucherCollectionViaReceiptVoucherDetail"
			''' <summary>
			''' The private constructor stops any instance from being created, since the class only
			''' holds its shared names.
			''' </summary>
			Private Sub New()
			End Sub
#End Region
		End Class

	End Class
End Namespace
