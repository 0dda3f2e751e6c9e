Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary> 
	''' Field Creation Class for entity PosEntity
	''' </summary>
	Public Class PosFields
		''' <summary>Creates a new PosEntity.CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Nothing is cached here: every read calls the factory again, so an alias,
				' aggregate or expression set on a returned field stays with the object the caller
				' holds and is not seen by later reads of this property.
				Return CType(EntityFieldFactory.Create(PosFieldIndex.CntId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosEntity.StrPosid field instance</summary>
		Public Shared ReadOnly Property StrPosid() As EntityField
			Get
				' This field is built from PosFieldIndex, so it names the PosEntity column even
				' though PosdetailFields and PospaymentDetailFields have a property with the same
				' name.
				Return CType(EntityFieldFactory.Create(PosFieldIndex.StrPosid), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosEntity.DtmDate field instance</summary>
		Public Shared ReadOnly Property DtmDate() As EntityField
			Get
				' CType raises InvalidCastException if the factory returns a field that is not an
				' EntityField. A Nothing result comes back as Nothing.
				Return CType(EntityFieldFactory.Create(PosFieldIndex.DtmDate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosEntity.StrCustomerId field instance</summary>
		Public Shared ReadOnly Property StrCustomerId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PosFieldIndex.StrCustomerId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosEntity.StrWarehouseId field instance</summary>
		Public Shared ReadOnly Property StrWarehouseId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PosFieldIndex.StrWarehouseId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosEntity.DecTransactionDiscount field instance</summary>
		Public Shared ReadOnly Property DecTransactionDiscount() As EntityField
			Get
				' PurchaseFields and PurchaseCostFields also have DecTransactionDiscount, and only
				' the index enum tells them apart, so check the class name when moving a filter
				' between entities.
				Return CType(EntityFieldFactory.Create(PosFieldIndex.DecTransactionDiscount), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosEntity.IntMaxLineNoDetail field instance</summary>
		Public Shared ReadOnly Property IntMaxLineNoDetail() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PosFieldIndex.IntMaxLineNoDetail), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosEntity.BlnPosted field instance</summary>
		Public Shared ReadOnly Property BlnPosted() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PosFieldIndex.BlnPosted), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosEntity.DtmPostedDate field instance</summary>
		Public Shared ReadOnly Property DtmPostedDate() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PosFieldIndex.DtmPostedDate), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosEntity.StrGeneralLedgerId field instance</summary>
		Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PosFieldIndex.StrGeneralLedgerId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosEntity.BlnVoid field instance</summary>
		Public Shared ReadOnly Property BlnVoid() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PosFieldIndex.BlnVoid), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosEntity.SintRecVer field instance</summary>
		Public Shared ReadOnly Property SintRecVer() As EntityField
			Get
				' The getter names its PosFieldIndex member directly, so renaming either side
				' without the other stops the class compiling.
				Return CType(EntityFieldFactory.Create(PosFieldIndex.SintRecVer), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosEntity.DtmDateEntered field instance</summary>
		Public Shared ReadOnly Property DtmDateEntered() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PosFieldIndex.DtmDateEntered), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosEntity.StrUserName field instance</summary>
		Public Shared ReadOnly Property StrUserName() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PosFieldIndex.StrUserName), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosEntity.StrTerminalName field instance</summary>
		Public Shared ReadOnly Property StrTerminalName() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PosFieldIndex.StrTerminalName), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PosEntity.StrVer field instance</summary>
		Public Shared ReadOnly Property StrVer() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PosFieldIndex.StrVer), EntityField)
			End Get
		End Property
	End Class
End Namespace
