Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary> 
	''' Field Creation Class for entity PosdetailEntity
	''' </summary>
	Public Class PosdetailFields
		''' <summary>Creates a new PosdetailEntity.CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Each read goes back to EntityFieldFactory with a PosdetailFieldIndex member and
				' keeps no instance between reads, so changes made to a returned field stay with
				' that object.
				Return CType(EntityFieldFactory.Create(PosdetailFieldIndex.CntId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosdetailEntity.StrPosid field instance</summary>
		Public Shared ReadOnly Property StrPosid() As EntityField
			Get
				' This shares its name with PosFields.StrPosid and
				' PospaymentDetailFields.StrPosid, but the PosdetailFieldIndex argument makes it
				' the detail entity's field. A filter meant for another entity must use that
				' entity's class.
				Return CType(EntityFieldFactory.Create(PosdetailFieldIndex.StrPosid), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosdetailEntity.IntLineNo field instance</summary>
		Public Shared ReadOnly Property IntLineNo() As EntityField
			Get
				' IntLineNo and IntSort are separate fields, so sorting on one does not order by
				' the other.
				Return CType(EntityFieldFactory.Create(PosdetailFieldIndex.IntLineNo), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosdetailEntity.IntSort field instance</summary>
		Public Shared ReadOnly Property IntSort() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PosdetailFieldIndex.IntSort), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosdetailEntity.StrProductId field instance</summary>
		Public Shared ReadOnly Property StrProductId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PosdetailFieldIndex.StrProductId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosdetailEntity.StrUnitAbbreviation field instance</summary>
		Public Shared ReadOnly Property StrUnitAbbreviation() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PosdetailFieldIndex.StrUnitAbbreviation), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosdetailEntity.DecQty field instance</summary>
		Public Shared ReadOnly Property DecQty() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PosdetailFieldIndex.DecQty), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosdetailEntity.DecSalesPrice field instance</summary>
		Public Shared ReadOnly Property DecSalesPrice() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PosdetailFieldIndex.DecSalesPrice), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosdetailEntity.DecCostPrice field instance</summary>
		Public Shared ReadOnly Property DecCostPrice() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PosdetailFieldIndex.DecCostPrice), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosdetailEntity.DecDiscount field instance</summary>
		Public Shared ReadOnly Property DecDiscount() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PosdetailFieldIndex.DecDiscount), EntityField)
			End Get
		End Property
	End Class
End Namespace
