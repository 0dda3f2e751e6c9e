Option Strict On
Option Explicit On
Imports System.Data.SqlTypes
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>
	''' These are the line fields of a delivery note. CntId and StrCustomerDeliveryNoteId have the
	''' same names as members of CustomerDeliveryNoteFields. These accessors pass
	''' CustomerDeliveryNoteDetailFieldIndex, so they describe the line columns. A predicate that
	''' joins header and lines must take each descriptor from the class of the side it means.
	''' </summary>
	Public Class CustomerDeliveryNoteDetailFields
	
		''' <summary>Creates a new CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField 
			Get
				' The enum type, not the member name, chooses the entity. Passing
				' CustomerDeliveryNoteFieldIndex.CntId here would make a filter on lines compare
				' the header's column.
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteDetailFieldIndex.CntId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrCustomerDeliveryNoteId field instance</summary>
		Public Shared ReadOnly Property StrCustomerDeliveryNoteId() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteDetailFieldIndex.StrCustomerDeliveryNoteId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new IntLineNo field instance</summary>
		Public Shared ReadOnly Property IntLineNo() As EntityField 
			Get
				' IntLineNo and IntSort are separate columns. Ordering by one does not order by
				' the other, so pick the descriptor that matches the order wanted.
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteDetailFieldIndex.IntLineNo), EntityField)
			End Get
		End Property

		''' <summary>Creates a new IntSort field instance</summary>
		Public Shared ReadOnly Property IntSort() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteDetailFieldIndex.IntSort), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrProductId field instance</summary>
		Public Shared ReadOnly Property StrProductId() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteDetailFieldIndex.StrProductId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrUnitAbbreviation field instance</summary>
		Public Shared ReadOnly Property StrUnitAbbreviation() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteDetailFieldIndex.StrUnitAbbreviation), EntityField)
			End Get
		End Property

		''' <summary>Creates a new DecQty field instance</summary>
		Public Shared ReadOnly Property DecQty() As EntityField 
			Get
				' DecQty, DecSalesPrice, DecCostPrice and DecDiscount are four independent
				' columns. No accessor here combines them, and any line total is computed by the
				' caller.
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteDetailFieldIndex.DecQty), EntityField)
			End Get
		End Property

		''' <summary>Creates a new DecSalesPrice field instance</summary>
		Public Shared ReadOnly Property DecSalesPrice() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteDetailFieldIndex.DecSalesPrice), EntityField)
			End Get
		End Property

		''' <summary>Creates a new DecCostPrice field instance</summary>
		Public Shared ReadOnly Property DecCostPrice() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteDetailFieldIndex.DecCostPrice), EntityField)
			End Get
		End Property

		''' <summary>Creates a new DecDiscount field instance</summary>
		Public Shared ReadOnly Property DecDiscount() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteDetailFieldIndex.DecDiscount), EntityField)
			End Get
		End Property

	End Class
End Namespace
