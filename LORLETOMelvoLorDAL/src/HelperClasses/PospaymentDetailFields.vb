Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary> 
	''' Field Creation Class for entity PospaymentDetailEntity
	''' </summary>
	Public Class PospaymentDetailFields
		''' <summary>Creates a new PospaymentDetailEntity.CntId field instance</summary>
		Public Shared ReadOnly Property CntId() As EntityField
			Get
				' Each read makes its own factory call with a PospaymentDetailFieldIndex member
				' and stores nothing, so settings applied to a returned field are not carried over
				' to the next read.
				Return CType(EntityFieldFactory.Create(PospaymentDetailFieldIndex.CntId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PospaymentDetailEntity.StrPosid field instance</summary>
		Public Shared ReadOnly Property StrPosid() As EntityField
			Get
				' This has the same name as PosFields.StrPosid, but its index argument binds it to
				' the payment detail entity.
				Return CType(EntityFieldFactory.Create(PospaymentDetailFieldIndex.StrPosid), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PospaymentDetailEntity.IntPaymentMethodId field instance</summary>
		Public Shared ReadOnly Property IntPaymentMethodId() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PospaymentDetailFieldIndex.IntPaymentMethodId), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PospaymentDetailEntity.IntSort field instance</summary>
		Public Shared ReadOnly Property IntSort() As EntityField
			Get
				' This is a different field from PosdetailFields.IntSort despite the shared name,
				' because it is built from a different index enum.
				Return CType(EntityFieldFactory.Create(PospaymentDetailFieldIndex.IntSort), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PospaymentDetailEntity.DecAmount field instance</summary>
		Public Shared ReadOnly Property DecAmount() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PospaymentDetailFieldIndex.DecAmount), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PospaymentDetailEntity.StrCardNumber field instance</summary>
		Public Shared ReadOnly Property StrCardNumber() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PospaymentDetailFieldIndex.StrCardNumber), EntityField)
			End Get
		End Property

		''' <summary>Creates a new PospaymentDetailEntity.StrAuthorizationCode field instance</summary>
		Public Shared ReadOnly Property StrAuthorizationCode() As EntityField
			Get
				Return CType(EntityFieldFactory.Create(PospaymentDetailFieldIndex.StrAuthorizationCode), EntityField)
			End Get
		End Property
	End Class
End Namespace
