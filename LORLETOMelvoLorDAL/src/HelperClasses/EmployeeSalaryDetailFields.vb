Imports System
Imports System.IO
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace HelperClasses
		 ''' <summary>Field Creation Class for entity EmployeeSalaryDetailEntity. The index of all fields is defined in the inheritance hierarchy of this entity. So make sure the index values you specify here are also specified in the inheritance hierarchy.
	''' </summary>
	Public Class EmployeeSalaryDetailFields
        ''' <summary>Creates a new EmployeeSalaryDetailFields.CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Each property hands one EmployeeSalaryDetailFieldIndex member to
				' EntityFieldFactory.Create and stores nothing. The enum member, not the property
				' name, selects the column, so a property copied without changing its member
				' compiles and returns the wrong field.
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.CntId)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.StrEmployeeSalaryId field instance</summary>
		Public Shared ReadOnly Property StrEmployeeSalaryId() As EntityField
			Get
				' This has the same name as EmployeeSalaryFields.StrEmployeeSalaryId but is built
				' from EmployeeSalaryDetailFieldIndex, so it names the column in this entity's
				' table. Use the class prefix to tell the two apart in a join.
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.StrEmployeeSalaryId)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.StrEmployeeId field instance</summary>
		Public Shared ReadOnly Property StrEmployeeId() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.StrEmployeeId)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.IntPaymentTypeId field instance</summary>
		Public Shared ReadOnly Property IntPaymentTypeId() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.IntPaymentTypeId)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.StrCurrencyId field instance</summary>
		Public Shared ReadOnly Property StrCurrencyId() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.StrCurrencyId)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.DecExchangeRate field instance</summary>
		Public Shared ReadOnly Property DecExchangeRate() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.DecExchangeRate)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.DecSalary field instance</summary>
		Public Shared ReadOnly Property DecSalary() As EntityField
			Get
				' DecSalary, DecAdditions, DecDeductions, DecAmountRate and DecAmount are
				' independent fields. Nothing in this class computes one from the others, so any
				' total a query needs must be built by the caller.
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.DecSalary)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.DecAdditions field instance</summary>
		Public Shared ReadOnly Property DecAdditions() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.DecAdditions)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.DecDeductions field instance</summary>
		Public Shared ReadOnly Property DecDeductions() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.DecDeductions)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.DecAmountRate field instance</summary>
		Public Shared ReadOnly Property DecAmountRate() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.DecAmountRate)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.DecAmount field instance</summary>
		Public Shared ReadOnly Property DecAmount() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.DecAmount)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.StrChequeId field instance</summary>
		Public Shared ReadOnly Property StrChequeId() As EntityField
			Get
				' StrChequeId, StrChequeNo, DtmChequeDate, StrBankAccountId and StrCashAccountId
				' are plain fields with no rule between them here. Whether a line carries cheque,
				' bank or cash data is not enforced by this class.
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.StrChequeId)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.StrChequeNo field instance</summary>
		Public Shared ReadOnly Property StrChequeNo() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.StrChequeNo)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.DtmChequeDate field instance</summary>
		Public Shared ReadOnly Property DtmChequeDate() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.DtmChequeDate)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.StrBankAccountId field instance</summary>
		Public Shared ReadOnly Property StrBankAccountId() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.StrBankAccountId)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.StrCashAccountId field instance</summary>
		Public Shared ReadOnly Property StrCashAccountId() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.StrCashAccountId)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.StrRemarks field instance</summary>
		Public Shared ReadOnly Property StrRemarks() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.StrRemarks)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.BlnReconciled field instance</summary>
		Public Shared ReadOnly Property BlnReconciled() As EntityField
			Get
				' Each flag here has an amount field of matching name: BlnReconciled with
				' DecAmountReconciled, and BlnAllocated with DecAmountAllocated. Keeping a flag
				' and its amount consistent is left to the code that writes them.
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.BlnReconciled)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.DecAmountReconciled field instance</summary>
		Public Shared ReadOnly Property DecAmountReconciled() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.DecAmountReconciled)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.BlnAllocated field instance</summary>
		Public Shared ReadOnly Property BlnAllocated() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.BlnAllocated)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.DecAmountAllocated field instance</summary>
		Public Shared ReadOnly Property DecAmountAllocated() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.DecAmountAllocated)
			End Get
		End Property
        ''' <summary>Creates a new EmployeeSalaryDetailFields.BlnReceived field instance</summary>
		Public Shared ReadOnly Property BlnReceived() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeSalaryDetailFieldIndex.BlnReceived)
			End Get
		End Property

    End Class
End Namespace
