Option Strict On
Option Explicit On
Imports System.Data.SqlTypes
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>
	''' Every member is a Shared read-only accessor, and the class stores nothing. Each read calls
	''' EntityFieldFactory again. Code that needs the same descriptor twice, such as one filter and
	''' one sort, should keep the returned reference rather than reading the property twice.
	''' </summary>
	Public Class CustomerDeliveryNoteFields
	
		''' <summary>Creates a new CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField 
			Get
				' Only the CustomerDeliveryNoteFieldIndex member passed here decides which column
				' the descriptor refers to. The property name plays no part. When adding or
				' renaming a property, pass the enum member of the same name, or queries will
				' refer to another column without any error.
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteFieldIndex.CntId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrCustomerDeliveryNoteId field instance</summary>
		Public Shared ReadOnly Property StrCustomerDeliveryNoteId() As EntityField 
			Get
				' With Option Strict On, CType raises InvalidCastException if the factory returns
				' anything other than an EntityField. A Nothing result passes through unchanged,
				' so callers get no fallback descriptor.
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteFieldIndex.StrCustomerDeliveryNoteId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new DtmDate field instance</summary>
		Public Shared ReadOnly Property DtmDate() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteFieldIndex.DtmDate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrReference field instance</summary>
		Public Shared ReadOnly Property StrReference() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteFieldIndex.StrReference), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrCustomerId field instance</summary>
		Public Shared ReadOnly Property StrCustomerId() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteFieldIndex.StrCustomerId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrDeliverTo field instance</summary>
		Public Shared ReadOnly Property StrDeliverTo() As EntityField 
			Get
				' The quotation fields name this kind of column StrDelivery. Code shared between
				' the two document classes cannot rely on one property name for both.
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteFieldIndex.StrDeliverTo), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrOriginalDocument field instance</summary>
		Public Shared ReadOnly Property StrOriginalDocument() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteFieldIndex.StrOriginalDocument), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrOriginalDocumentType field instance</summary>
		Public Shared ReadOnly Property StrOriginalDocumentType() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteFieldIndex.StrOriginalDocumentType), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrWarehouseId field instance</summary>
		Public Shared ReadOnly Property StrWarehouseId() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteFieldIndex.StrWarehouseId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrRemarks field instance</summary>
		Public Shared ReadOnly Property StrRemarks() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteFieldIndex.StrRemarks), EntityField)
			End Get
		End Property

		''' <summary>Creates a new DecTransactionDiscount field instance</summary>
		Public Shared ReadOnly Property DecTransactionDiscount() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteFieldIndex.DecTransactionDiscount), EntityField)
			End Get
		End Property

		''' <summary>Creates a new IntMaxLineNoDetail field instance</summary>
		Public Shared ReadOnly Property IntMaxLineNoDetail() As EntityField 
			Get
				' This accessor only refers to the stored column. Reading it counts no detail
				' lines and takes no maximum.
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteFieldIndex.IntMaxLineNoDetail), EntityField)
			End Get
		End Property

		''' <summary>Creates a new BlnVoid field instance</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField 
			Get
				' Reading this property adds no condition to any query. Leaving void rows in or
				' out depends on the predicate the caller builds with the descriptor.
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteFieldIndex.BlnVoid), EntityField)
			End Get
		End Property

		''' <summary>Creates a new BlnProcessed field instance</summary>
		Public Shared ReadOnly Property BlnProcessed() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteFieldIndex.BlnProcessed), EntityField)
			End Get
		End Property


		''' <summary>Creates a new SintRecVer field instance</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteFieldIndex.SintRecVer), EntityField)
			End Get
		End Property

		''' <summary>Creates a new DtmDateEntered field instance</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrUserName field instance</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteFieldIndex.StrUserName), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrTerminalName field instance</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property

		''' <summary>Creates a new StrVer field instance</summary>
		Public Shared ReadOnly Property StrVer() As EntityField 
			Get
				Return CType(EntityFieldFactory.Create(CustomerDeliveryNoteFieldIndex.StrVer), EntityField)
			End Get
		End Property

	End Class
End Namespace
