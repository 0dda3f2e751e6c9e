Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses

	''' <summary>Field Creation Class for entity EmployeeEntity</summary>
	
Public Class EmployeeFields
	''' <summary>Creates a new EmployeeEntity.CntId field instance</summary>
	Public Shared ReadOnly Property CntId() As EntityField
		Get
			' This is the largest field set here. Every property follows one pattern: a shared
			' read-only getter passes the enum member of the same name to the factory, and nothing
			' is cached between reads.
			Return EntityFieldFactory.Create(EmployeeFieldIndex.CntId)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.StrEmployeeId field instance</summary>
	Public Shared ReadOnly Property StrEmployeeId() As EntityField
		Get
			' This is built from EmployeeFieldIndex. EmployeeAdditionFields exposes a field of the
			' same name from its own enum, and comparing the two in a predicate pairs addition
			' rows with the employee holding that value.
			Return EntityFieldFactory.Create(EmployeeFieldIndex.StrEmployeeId)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.StrFullNameEn field instance</summary>
	Public Shared ReadOnly Property StrFullNameEn() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.StrFullNameEn)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.StrFullNameAr field instance</summary>
	Public Shared ReadOnly Property StrFullNameAr() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.StrFullNameAr)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.StrLoginUsername field instance</summary>
	Public Shared ReadOnly Property StrLoginUsername() As EntityField
		Get
			' StrLoginUsername and StrUserName come from different enum members. Using one in
			' place of the other in a query addresses another column.
			Return EntityFieldFactory.Create(EmployeeFieldIndex.StrLoginUsername)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.StrEmployeeJobTitleId field instance</summary>
	Public Shared ReadOnly Property StrEmployeeJobTitleId() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.StrEmployeeJobTitleId)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.StrEmployeeDepartmentId field instance</summary>
	Public Shared ReadOnly Property StrEmployeeDepartmentId() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.StrEmployeeDepartmentId)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.StrEmployeeNationalityId field instance</summary>
	Public Shared ReadOnly Property StrEmployeeNationalityId() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.StrEmployeeNationalityId)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.StrTelephone field instance</summary>
	Public Shared ReadOnly Property StrTelephone() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.StrTelephone)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.StrMobile field instance</summary>
	Public Shared ReadOnly Property StrMobile() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.StrMobile)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.StrEmail field instance</summary>
	Public Shared ReadOnly Property StrEmail() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.StrEmail)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.StrPassportNo field instance</summary>
	Public Shared ReadOnly Property StrPassportNo() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.StrPassportNo)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.DtmPassportExpiry field instance</summary>
	Public Shared ReadOnly Property DtmPassportExpiry() As EntityField
		Get
			' Expiry dates are exposed as plain fields. Any expiry check is a predicate the caller
			' builds against them, such as a comparison with a chosen date, because nothing here
			' computes it.
			Return EntityFieldFactory.Create(EmployeeFieldIndex.DtmPassportExpiry)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.StrResidencyNo field instance</summary>
	Public Shared ReadOnly Property StrResidencyNo() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.StrResidencyNo)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.DtmResidencyExpiry field instance</summary>
	Public Shared ReadOnly Property DtmResidencyExpiry() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.DtmResidencyExpiry)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.StrSalaryAccountId field instance</summary>
	Public Shared ReadOnly Property StrSalaryAccountId() As EntityField
		Get
			' Five separate account fields follow, each naming its own column. Filtering on one
			' account value across all of them needs one predicate per field.
			Return EntityFieldFactory.Create(EmployeeFieldIndex.StrSalaryAccountId)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.StrLoanAccountId field instance</summary>
	Public Shared ReadOnly Property StrLoanAccountId() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.StrLoanAccountId)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.StrSocialSecurityAccountId field instance</summary>
	Public Shared ReadOnly Property StrSocialSecurityAccountId() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.StrSocialSecurityAccountId)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.StrLeaveAllowanceAccountId field instance</summary>
	Public Shared ReadOnly Property StrLeaveAllowanceAccountId() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.StrLeaveAllowanceAccountId)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.StrIndemnityAllowanceAccountId field instance</summary>
	Public Shared ReadOnly Property StrIndemnityAllowanceAccountId() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.StrIndemnityAllowanceAccountId)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.DecSalary field instance</summary>
	Public Shared ReadOnly Property DecSalary() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.DecSalary)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.BlnActive field instance</summary>
	Public Shared ReadOnly Property BlnActive() As EntityField
		Get
			' BlnActive is an ordinary field. Queries that should see only some employees must
			' filter on it themselves, since this class adds no default condition.
			Return EntityFieldFactory.Create(EmployeeFieldIndex.BlnActive)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.DecOpeningBalance field instance</summary>
	Public Shared ReadOnly Property DecOpeningBalance() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.DecOpeningBalance)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.DtmOpeningBalanceDate field instance</summary>
	Public Shared ReadOnly Property DtmOpeningBalanceDate() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.DtmOpeningBalanceDate)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.BlnAllocated field instance</summary>
	Public Shared ReadOnly Property BlnAllocated() As EntityField
		Get
			' BlnAllocated and DecAmountAllocated are separate fields with no coupling in this
			' class, so a filter on one does not constrain the other.
			Return EntityFieldFactory.Create(EmployeeFieldIndex.BlnAllocated)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.DecAmountAllocated field instance</summary>
	Public Shared ReadOnly Property DecAmountAllocated() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.DecAmountAllocated)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.SintRecVer field instance</summary>
	Public Shared ReadOnly Property SintRecVer() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.SintRecVer)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.DtmDateEntered field instance</summary>
	Public Shared ReadOnly Property DtmDateEntered() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.DtmDateEntered)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.StrUserName field instance</summary>
	Public Shared ReadOnly Property StrUserName() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.StrUserName)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.StrTerminalName field instance</summary>
	Public Shared ReadOnly Property StrTerminalName() As EntityField
		Get
			Return EntityFieldFactory.Create(EmployeeFieldIndex.StrTerminalName)
		End Get
	End Property
	''' <summary>Creates a new EmployeeEntity.StrVer field instance</summary>
	Public Shared ReadOnly Property StrVer() As EntityField
		Get
			' A member added to EmployeeFieldIndex cannot be reached through this class until a
			' property for it is added here. Renaming a member breaks compilation at the matching
			' getter.
			Return EntityFieldFactory.Create(EmployeeFieldIndex.StrVer)
		End Get
	End Property

End Class
End Namespace
