Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses


Namespace FactoryClasses
<Serializable()> _
Public Class CustomerSaleEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match CustomerSaleEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("CustomerSaleEntity", EntityType.CustomerSaleEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CustomerSaleEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class CustomerSaleDetailEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match CustomerSaleDetailEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("CustomerSaleDetailEntity", EntityType.CustomerSaleDetailEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CustomerSaleDetailEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class CustomerServiceSaleEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match CustomerServiceSaleEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("CustomerServiceSaleEntity", EntityType.CustomerServiceSaleEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New CustomerServiceSaleEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class DebitMemoPurposeEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match DebitMemoPurposeEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("DebitMemoPurposeEntity", EntityType.DebitMemoPurposeEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New DebitMemoPurposeEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class DefaultAccountEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match DefaultAccountEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("DefaultAccountEntity", EntityType.DefaultAccountEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New DefaultAccountEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class EmployeeEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match EmployeeEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("EmployeeEntity", EntityType.EmployeeEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New EmployeeEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class EmployeeAdditionEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match EmployeeAdditionEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("EmployeeAdditionEntity", EntityType.EmployeeAdditionEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New EmployeeAdditionEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class EmployeeAdditionTypeEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match EmployeeAdditionTypeEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("EmployeeAdditionTypeEntity", EntityType.EmployeeAdditionTypeEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New EmployeeAdditionTypeEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class EmployeeBenefitsCalculationEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match EmployeeBenefitsCalculationEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("EmployeeBenefitsCalculationEntity", EntityType.EmployeeBenefitsCalculationEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New EmployeeBenefitsCalculationEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class EmployeeDeductionEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match EmployeeDeductionEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("EmployeeDeductionEntity", EntityType.EmployeeDeductionEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New EmployeeDeductionEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class EmployeeDeductionTypeEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match EmployeeDeductionTypeEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("EmployeeDeductionTypeEntity", EntityType.EmployeeDeductionTypeEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New EmployeeDeductionTypeEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class EmployeeDepartmentEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match EmployeeDepartmentEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("EmployeeDepartmentEntity", EntityType.EmployeeDepartmentEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New EmployeeDepartmentEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class EmployeeJobTitleEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match EmployeeJobTitleEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("EmployeeJobTitleEntity", EntityType.EmployeeJobTitleEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New EmployeeJobTitleEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class EmployeeNationalityEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match EmployeeNationalityEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("EmployeeNationalityEntity", EntityType.EmployeeNationalityEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New EmployeeNationalityEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class EmployeePaymentVoucherEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match EmployeePaymentVoucherEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("EmployeePaymentVoucherEntity", EntityType.EmployeePaymentVoucherEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New EmployeePaymentVoucherEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class EmployeePurposeEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match EmployeePurposeEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("EmployeePurposeEntity", EntityType.EmployeePurposeEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New EmployeePurposeEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class EmployeeReceiptVoucherEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match EmployeeReceiptVoucherEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("EmployeeReceiptVoucherEntity", EntityType.EmployeeReceiptVoucherEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New EmployeeReceiptVoucherEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class EmployeeSalaryEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match EmployeeSalaryEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("EmployeeSalaryEntity", EntityType.EmployeeSalaryEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New EmployeeSalaryEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class EmployeeSalaryDetailEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match EmployeeSalaryDetailEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("EmployeeSalaryDetailEntity", EntityType.EmployeeSalaryDetailEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New EmployeeSalaryDetailEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class FinalAccountEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match FinalAccountEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("FinalAccountEntity", EntityType.FinalAccountEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New FinalAccountEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class FiscalPeriodEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match FiscalPeriodEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("FiscalPeriodEntity", EntityType.FiscalPeriodEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New FiscalPeriodEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class FiscalYearEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match FiscalYearEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("FiscalYearEntity", EntityType.FiscalYearEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New FiscalYearEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class FiscalYearCloseEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match FiscalYearCloseEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("FiscalYearCloseEntity", EntityType.FiscalYearCloseEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New FiscalYearCloseEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class GeneralLedgerEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match GeneralLedgerEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("GeneralLedgerEntity", EntityType.GeneralLedgerEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New GeneralLedgerEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class InventoryItemEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match InventoryItemEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("InventoryItemEntity", EntityType.InventoryItemEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New InventoryItemEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class InventoryStockEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match InventoryStockEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("InventoryStockEntity", EntityType.InventoryStockEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New InventoryStockEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class JournalEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match JournalEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("JournalEntity", EntityType.JournalEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New JournalEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class JournalDetailEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match JournalDetailEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("JournalDetailEntity", EntityType.JournalDetailEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New JournalDetailEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class LocationEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match LocationEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("LocationEntity", EntityType.LocationEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New LocationEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class LogEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match LogEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("LogEntity", EntityType.LogEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New LogEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class ManufacturerEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match ManufacturerEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("ManufacturerEntity", EntityType.ManufacturerEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New ManufacturerEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class MiscellaneousExpenseEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match MiscellaneousExpenseEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("MiscellaneousExpenseEntity", EntityType.MiscellaneousExpenseEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New MiscellaneousExpenseEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class MiscellaneousIncomeEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match MiscellaneousIncomeEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("MiscellaneousIncomeEntity", EntityType.MiscellaneousIncomeEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New MiscellaneousIncomeEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class MiscellaneousPaymentEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match MiscellaneousPaymentEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("MiscellaneousPaymentEntity", EntityType.MiscellaneousPaymentEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New MiscellaneousPaymentEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class MiscellaneousPaymentDetailEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match MiscellaneousPaymentDetailEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("MiscellaneousPaymentDetailEntity", EntityType.MiscellaneousPaymentDetailEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New MiscellaneousPaymentDetailEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class MiscellaneousRevenueEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match MiscellaneousRevenueEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("MiscellaneousRevenueEntity", EntityType.MiscellaneousRevenueEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New MiscellaneousRevenueEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class MiscellaneousRevenueDetailEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match MiscellaneousRevenueDetailEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("MiscellaneousRevenueDetailEntity", EntityType.MiscellaneousRevenueDetailEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New MiscellaneousRevenueDetailEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class PayeeEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match PayeeEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("PayeeEntity", EntityType.PayeeEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New PayeeEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

<Serializable()> _
Public Class PaymentTypeEntityFactory
	Inherits EntityFactoryBase
	''' <summary>
	''' Name and EntityType must both match PaymentTypeEntity, the class built below.
	''' </summary>
	Public Sub New()
			MyBase.New("PaymentTypeEntity", EntityType.PaymentTypeEntity)

	End Sub
	Public Overrides Function Create() As IEntity
		Dim entity As IEntity = New PaymentTypeEntity()

		Return entity
	End Function
	
	Public Overrides Function Create(fields As IEntityFields) As IEntity
		Dim toReturn As IEntity = Me.Create()
		toReturn.Fields = fields
		Return toReturn
	End Function	
End Class

End Namespace
