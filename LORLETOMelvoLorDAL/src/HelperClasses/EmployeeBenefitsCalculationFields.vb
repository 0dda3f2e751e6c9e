' Exposes each column of the EmployeeBenefitsCalculation entity as a shared, read-only
' EntityField, so query code can name a field without building it by hand. Every property takes
' the same path: its Get passes one member of EmployeeBenefitsCalculationFieldIndex to
' EntityFieldFactory.Create and returns whatever the factory gives back. The class keeps no state
' and needs no instance, and no call order matters. The enum member alone decides which field
' definition is returned.
Option Strict Off
Option Explicit On

Imports System.Data.SqlTypes
Imports SD.LLBLGen.Pro.DQE.Access
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace HelperClasses

	''' <summary>
	'''   Field Creation Class for entity EmployeeBenefitsCalculationEntity
	''' </summary>
	Public Class EmployeeBenefitsCalculationFields

		#Region " Class Member Declarations "

		''' <summary>
		'''   CntId field
		''' </summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' There is no backing field, so each read of CntId, like each read of every
				' property here, makes a new call to the factory. Nothing is cached in this class.
				Return EntityFieldFactory.Create(EmployeeBenefitsCalculationFieldIndex.CntId)
			End Get
		End Property

		''' <summary>
		'''   StrEmployeeBenefitsCalculationId field
		''' </summary>
		Public Shared ReadOnly Property StrEmployeeBenefitsCalculationId() As EntityField
			Get
				' The enum type of the argument, not the property name, ties the returned field to
				' this entity. A Get copied from another Fields class and left with that class's
				' index enum would point at the other entity's column.
				Return EntityFieldFactory.Create(EmployeeBenefitsCalculationFieldIndex.StrEmployeeBenefitsCalculationId)
			End Get
		End Property

		''' <summary>
		'''   IntBenefitTypeId field
		''' </summary>
		Public Shared ReadOnly Property IntBenefitTypeId() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeBenefitsCalculationFieldIndex.IntBenefitTypeId)
			End Get
		End Property

		''' <summary>
		'''   DtmDate field
		''' </summary>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeBenefitsCalculationFieldIndex.DtmDate)
			End Get
		End Property

		''' <summary>
		'''   StrEmployeeId field
		''' </summary>
		Public Shared ReadOnly Property StrEmployeeId() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeBenefitsCalculationFieldIndex.StrEmployeeId)
			End Get
		End Property

		''' <summary>
		'''   StrCurrencyId field
		''' </summary>
		Public Shared ReadOnly Property StrCurrencyId() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeBenefitsCalculationFieldIndex.StrCurrencyId)
			End Get
		End Property

		''' <summary>
		'''   DecExchangeRate field
		''' </summary>
		Public Shared ReadOnly Property DecExchangeRate() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeBenefitsCalculationFieldIndex.DecExchangeRate)
			End Get
		End Property

		''' <summary>
		'''   DecAmountRate field
		''' </summary>
		Public Shared ReadOnly Property DecAmountRate() As EntityField
			Get
				' DecAmountRate comes before DecAmount here but after it in
				' EmployeeDeductionFields. Property order has no effect, because each Get names
				' its enum member explicitly instead of relying on position.
				Return EntityFieldFactory.Create(EmployeeBenefitsCalculationFieldIndex.DecAmountRate)
			End Get
		End Property

		''' <summary>
		'''   DecAmount field
		''' </summary>
		Public Shared ReadOnly Property DecAmount() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeBenefitsCalculationFieldIndex.DecAmount)
			End Get
		End Property

		''' <summary>
		'''   StrRemarks field
		''' </summary>
		Public Shared ReadOnly Property StrRemarks() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeBenefitsCalculationFieldIndex.StrRemarks)
			End Get
		End Property

		''' <summary>
		'''   BlnPosted field
		''' </summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeBenefitsCalculationFieldIndex.BlnPosted)
			End Get
		End Property

		''' <summary>
		'''   DtmPostedDate field
		''' </summary>
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeBenefitsCalculationFieldIndex.DtmPostedDate)
			End Get
		End Property

		''' <summary>
		'''   StrGeneralLedgerId field
		''' </summary>
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeBenefitsCalculationFieldIndex.StrGeneralLedgerId)
			End Get
		End Property

		''' <summary>
		'''   BlnVoid field
		''' </summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeBenefitsCalculationFieldIndex.BlnVoid)
			End Get
		End Property

		''' <summary>
		'''   SintRecVer field
		''' </summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeBenefitsCalculationFieldIndex.SintRecVer)
			End Get
		End Property

		''' <summary>
		'''   DtmDateEntered field
		''' </summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeBenefitsCalculationFieldIndex.DtmDateEntered)
			End Get
		End Property

		''' <summary>
		'''   StrUserName field
		''' </summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeBenefitsCalculationFieldIndex.StrUserName)
			End Get
		End Property

		''' <summary>
		'''   StrTerminalName field
		''' </summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return EntityFieldFactory.Create(EmployeeBenefitsCalculationFieldIndex.StrTerminalName)
			End Get
		End Property

		''' <summary>
		'''   StrVer field
		''' </summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				' Adding a field means adding a member to EmployeeBenefitsCalculationFieldIndex
				' and a property here that passes it. The property will not compile until that
				' enum member exists.
				Return EntityFieldFactory.Create(EmployeeBenefitsCalculationFieldIndex.StrVer)
			End Get
		End Property

		#End Region
	End Class
End Namespace
