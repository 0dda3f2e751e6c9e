Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System
Imports System.Data


Namespace TypedViewClasses
	''' <summary>Reprsents the strong typed datarow of typed view 'BankAccountRegister'</summary>
	Public Class BankAccountRegisterRow
		Inherits System.Data.DataRow
		''' <summary>
		''' Owning table, cast once in the constructor. Every accessor below reads its DataColumn
		''' objects from here, so a row must belong to a BankAccountRegisterTypedView before any
		''' property is used.
		''' </summary>
		Private _parent As BankAccountRegisterTypedView

		#Region "Class Property Declarations"
		''' <summary>Gets or sets the StrEntityType field.</summary>
		''' <remarks>Mapped on  view field: "BankAccountRegister.StrEntityType".<br/>Table field type characteristics (type, precision, scale, length): String.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Property StrEntityType() As System.String
			Get
				' The null check comes first because converting DBNull.Value to String with CType
				' raises InvalidCastException. The getter returns the library's default for the
				' type instead, so a caller that must tell a null cell from that default has to
				' call IsStrEntityTypeNull. Every getter in this class follows the same pattern.
				IF Me.IsStrEntityTypeNull then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					' Cells are indexed by the parent's DataColumn object, so these accessors
					' depend on the parent's column fields being bound to columns of that same
					' table.
					Return CType(Me(Me._parent.StrEntityTypeColumn), System.String)
				End If
			End Get
			Set
				' The setter stores Value unchanged. Type checks and any ReadOnly or AllowDBNull
				' rule come from the column as the owning table defines it, not from this class.
				Me(Me._parent.StrEntityTypeColumn) = Value
			End Set
		End Property

		''' <summary> Sets the field StrEntityType to null. Mainly used in databinding.</summary>
		''' <remarks>Mapped on view field: "BankAccountRegister.StrEntityType".<br/>Table field type characteristics (type, precision, scale, length): String.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Sub SetStrEntityTypeNull()
			' Writing DBNull.Value is how a DataRow marks a cell null. Afterwards
			' IsStrEntityTypeNull returns True and the getter falls back to the type default.
			Me(Me._parent.StrEntityTypeColumn) = System.Convert.DBNull
		End Sub
		''' <summary>Returns true if field StrEntityType is null.</summary>
		''' <remarks>Mapped on view field: "BankAccountRegister.StrEntityType".<br/>Table field type characteristics (type, precision, scale, length): String.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Function IsStrEntityTypeNull() As Boolean
			Return Me.IsNull(Me._parent.StrEntityTypeColumn)
		End Function
		''' <summary>Gets or sets the DtmTrxDate field.</summary>
		''' <remarks>Mapped on  view field: "BankAccountRegister.DtmTrxDate".<br/>Table field type characteristics (type, precision, scale, length): DateTime.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Property DtmTrxDate() As System.DateTime
			Get
				' A null date comes back as the default DateTime rather than as an error. Date
				' comparisons or range checks should therefore test IsDtmTrxDateNull first, or
				' null dates will be mixed in with real ones.
				IF Me.IsDtmTrxDateNull then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), System.DateTime)
				Else
					Return CType(Me(Me._parent.DtmTrxDateColumn), System.DateTime)
				End If
			End Get
			Set
				Me(Me._parent.DtmTrxDateColumn) = Value
			End Set
		End Property

		''' <summary> Sets the field DtmTrxDate to null. Mainly used in databinding.</summary>
		''' <remarks>Mapped on view field: "BankAccountRegister.DtmTrxDate".<br/>Table field type characteristics (type, precision, scale, length): DateTime.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Sub SetDtmTrxDateNull()
			Me(Me._parent.DtmTrxDateColumn) = System.Convert.DBNull
		End Sub
		''' <summary>Returns true if field DtmTrxDate is null.</summary>
		''' <remarks>Mapped on view field: "BankAccountRegister.DtmTrxDate".<br/>Table field type characteristics (type, precision, scale, length): DateTime.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Function IsDtmTrxDateNull() As Boolean
			Return Me.IsNull(Me._parent.DtmTrxDateColumn)
		End Function
		''' <summary>Gets or sets the StrTrxNo field.</summary>
		''' <remarks>Mapped on  view field: "BankAccountRegister.StrTrxNo".<br/>Table field type characteristics (type, precision, scale, length): String.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Property StrTrxNo() As System.String
			Get
				IF Me.IsStrTrxNoNull then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(Me._parent.StrTrxNoColumn), System.String)
				End If
			End Get
			Set
				Me(Me._parent.StrTrxNoColumn) = Value
			End Set
		End Property

		''' <summary> Sets the field StrTrxNo to null. Mainly used in databinding.</summary>
		''' <remarks>Mapped on view field: "BankAccountRegister.StrTrxNo".<br/>Table field type characteristics (type, precision, scale, length): String.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Sub SetStrTrxNoNull()
			Me(Me._parent.StrTrxNoColumn) = System.Convert.DBNull
		End Sub
		''' <summary>Returns true if field StrTrxNo is null.</summary>
		''' <remarks>Mapped on view field: "BankAccountRegister.StrTrxNo".<br/>Table field type characteristics (type, precision, scale, length): String.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Function IsStrTrxNoNull() As Boolean
			Return Me.IsNull(Me._parent.StrTrxNoColumn)
		End Function
		''' <summary>Gets or sets the DecTrxAmount field.</summary>
		''' <remarks>Mapped on  view field: "BankAccountRegister.DecTrxAmount".<br/>Table field type characteristics (type, precision, scale, length): Double.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Property DecTrxAmount() As System.Double
			Get
				' A null amount reads the same as a stored default amount. Totals built from this
				' getter count null rows at that default; to skip them, call IsDecTrxAmountNull
				' first.
				IF Me.IsDecTrxAmountNull then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Double)), System.Double)
				Else
					Return CType(Me(Me._parent.DecTrxAmountColumn), System.Double)
				End If
			End Get
			Set
				Me(Me._parent.DecTrxAmountColumn) = Value
			End Set
		End Property

		''' <summary> Sets the field DecTrxAmount to null. Mainly used in databinding.</summary>
		''' <remarks>Mapped on view field: "BankAccountRegister.DecTrxAmount".<br/>Table field type characteristics (type, precision, scale, length): Double.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Sub SetDecTrxAmountNull()
			Me(Me._parent.DecTrxAmountColumn) = System.Convert.DBNull
		End Sub
		''' <summary>Returns true if field DecTrxAmount is null.</summary>
		''' <remarks>Mapped on view field: "BankAccountRegister.DecTrxAmount".<br/>Table field type characteristics (type, precision, scale, length): Double.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Function IsDecTrxAmountNull() As Boolean
			Return Me.IsNull(Me._parent.DecTrxAmountColumn)
		End Function
		''' <summary>Gets or sets the BlnPosted field.</summary>
		''' <remarks>Mapped, in the view definition or selection clause, to the constant (int): 0.<br/><br/>Mapped on  view field: "BankAccountRegister.BlnPosted".<br/>View field type characteristics (type, precision, scale, length): Integer.<br/>View field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Property BlnPosted() As System.Int32
			Get
				' The value is typed as Int32 here, while the BlnPosted column of
				' BankReconciliationTypedView is Boolean. Code that moves values between the two
				' views has to convert them; the types cannot be assigned across directly.
				IF Me.IsBlnPostedNull then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Int32)), System.Int32)
				Else
					Return CType(Me(Me._parent.BlnPostedColumn), System.Int32)
				End If
			End Get
			Set
				Me(Me._parent.BlnPostedColumn) = Value
			End Set
		End Property

		''' <summary> Sets the field BlnPosted to null. Mainly used in databinding.</summary>
		''' <remarks>Mapped, in the view definition or selection clause, to the constant (int): 0.<br/><br/>Mapped on view field: "BankAccountRegister.BlnPosted".<br/>View field type characteristics (type, precision, scale, length): Integer.<br/>View field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Sub SetBlnPostedNull()
			Me(Me._parent.BlnPostedColumn) = System.Convert.DBNull
		End Sub
		''' <summary>Returns true if field BlnPosted is null.</summary>
		''' <remarks>Mapped, in the view definition or selection clause, to the constant (int): 0.<br/><br/>Mapped on view field: "BankAccountRegister.BlnPosted".<br/>View field type characteristics (type, precision, scale, length): Integer.<br/>View field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Function IsBlnPostedNull() As Boolean
			Return Me.IsNull(Me._parent.BlnPostedColumn)
		End Function
		''' <summary>Gets or sets the BlnVoid field.</summary>
		''' <remarks>Mapped, in the view definition or selection clause, to the constant (int): 0.<br/><br/>Mapped on  view field: "BankAccountRegister.BlnVoid".<br/>View field type characteristics (type, precision, scale, length): Integer.<br/>View field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Property BlnVoid() As System.Int32
			Get
				' BlnVoid is also Int32, unlike the Boolean BlnVoid column of the reconciliation
				' view. The same conversion rule applies.
				IF Me.IsBlnVoidNull then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Int32)), System.Int32)
				Else
					Return CType(Me(Me._parent.BlnVoidColumn), System.Int32)
				End If
			End Get
			Set
				Me(Me._parent.BlnVoidColumn) = Value
			End Set
		End Property

		''' <summary> Sets the field BlnVoid to null. Mainly used in databinding.</summary>
		''' <remarks>Mapped, in the view definition or selection clause, to the constant (int): 0.<br/><br/>Mapped on view field: "BankAccountRegister.BlnVoid".<br/>View field type characteristics (type, precision, scale, length): Integer.<br/>View field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Sub SetBlnVoidNull()
			Me(Me._parent.BlnVoidColumn) = System.Convert.DBNull
		End Sub
		''' <summary>Returns true if field BlnVoid is null.</summary>
		''' <remarks>Mapped, in the view definition or selection clause, to the constant (int): 0.<br/><br/>Mapped on view field: "BankAccountRegister.BlnVoid".<br/>View field type characteristics (type, precision, scale, length): Integer.<br/>View field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Function IsBlnVoidNull() As Boolean
			Return Me.IsNull(Me._parent.BlnVoidColumn)
		End Function
		''' <summary>Gets or sets the StrTrxAllocation field.</summary>
		''' <remarks>Mapped, in the view definition or selection clause, to the constant (string): "Credit".<br/><br/>Mapped on  view field: "BankAccountRegister.StrTrxAllocation".<br/>View field type characteristics (type, precision, scale, length): String.<br/>View field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Property StrTrxAllocation() As System.String
			Get
				IF Me.IsStrTrxAllocationNull then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(Me._parent.StrTrxAllocationColumn), System.String)
				End If
			End Get
			Set
				Me(Me._parent.StrTrxAllocationColumn) = Value
			End Set
		End Property

		''' <summary> Sets the field StrTrxAllocation to null. Mainly used in databinding.</summary>
		''' <remarks>Mapped, in the view definition or selection clause, to the constant (string): "Credit".<br/><br/>Mapped on view field: "BankAccountRegister.StrTrxAllocation".<br/>View field type characteristics (type, precision, scale, length): String.<br/>View field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Sub SetStrTrxAllocationNull()
			Me(Me._parent.StrTrxAllocationColumn) = System.Convert.DBNull
		End Sub
		''' <summary>Returns true if field StrTrxAllocation is null.</summary>
		''' <remarks>Mapped, in the view definition or selection clause, to the constant (string): "Credit".<br/><br/>Mapped on view field: "BankAccountRegister.StrTrxAllocation".<br/>View field type characteristics (type, precision, scale, length): String.<br/>View field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Function IsStrTrxAllocationNull() As Boolean
			Return Me.IsNull(Me._parent.StrTrxAllocationColumn)
		End Function
		''' <summary>Gets or sets the StrBankAccountId field.</summary>
		''' <remarks>Mapped on  view field: "BankAccountRegister.StrBankAccountId".<br/>Table field type characteristics (type, precision, scale, length): String.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Property StrBankAccountId() As System.String
			Get
				' A null account id reads as the default string. When rows are grouped or filtered
				' by account, check IsStrBankAccountIdNull so that null rows are not treated as
				' one more account.
				IF Me.IsStrBankAccountIdNull then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(Me._parent.StrBankAccountIdColumn), System.String)
				End If
			End Get
			Set
				Me(Me._parent.StrBankAccountIdColumn) = Value
			End Set
		End Property

		''' <summary> Sets the field StrBankAccountId to null. Mainly used in databinding.</summary>
		''' <remarks>Mapped on view field: "BankAccountRegister.StrBankAccountId".<br/>Table field type characteristics (type, precision, scale, length): String.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Sub SetStrBankAccountIdNull()
			Me(Me._parent.StrBankAccountIdColumn) = System.Convert.DBNull
		End Sub
		''' <summary>Returns true if field StrBankAccountId is null.</summary>
		''' <remarks>Mapped on view field: "BankAccountRegister.StrBankAccountId".<br/>Table field type characteristics (type, precision, scale, length): String.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Function IsStrBankAccountIdNull() As Boolean
			Return Me.IsNull(Me._parent.StrBankAccountIdColumn)
		End Function
		''' <summary>Gets or sets the StrTransactionTypeEn field.</summary>
		''' <remarks>Mapped on  view field: "BankAccountRegister.StrTransactionTypeEn".<br/>Table field type characteristics (type, precision, scale, length): String.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Property StrTransactionTypeEn() As System.String
			Get
				' The En and Ar transaction type fields are read and nulled independently, so one
				' can be null while the other holds text. Display code that falls back from one to
				' the other has to test each separately.
				IF Me.IsStrTransactionTypeEnNull then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(Me._parent.StrTransactionTypeEnColumn), System.String)
				End If
			End Get
			Set
				Me(Me._parent.StrTransactionTypeEnColumn) = Value
			End Set
		End Property

		''' <summary> Sets the field StrTransactionTypeEn to null. Mainly used in databinding.</summary>
		''' <remarks>Mapped on view field: "BankAccountRegister.StrTransactionTypeEn".<br/>Table field type characteristics (type, precision, scale, length): String.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Sub SetStrTransactionTypeEnNull()
			Me(Me._parent.StrTransactionTypeEnColumn) = System.Convert.DBNull
		End Sub
		''' <summary>Returns true if field StrTransactionTypeEn is null.</summary>
		''' <remarks>Mapped on view field: "BankAccountRegister.StrTransactionTypeEn".<br/>Table field type characteristics (type, precision, scale, length): String.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Function IsStrTransactionTypeEnNull() As Boolean
			Return Me.IsNull(Me._parent.StrTransactionTypeEnColumn)
		End Function
		''' <summary>Gets or sets the StrTransactionTypeAr field.</summary>
		''' <remarks>Mapped on  view field: "BankAccountRegister.StrTransactionTypeAr".<br/>Table field type characteristics (type, precision, scale, length): String.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Property StrTransactionTypeAr() As System.String
			Get
				IF Me.IsStrTransactionTypeArNull then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(Me._parent.StrTransactionTypeArColumn), System.String)
				End If
			End Get
			Set
				Me(Me._parent.StrTransactionTypeArColumn) = Value
			End Set
		End Property

		''' <summary> Sets the field StrTransactionTypeAr to null. Mainly used in databinding.</summary>
		''' <remarks>Mapped on view field: "BankAccountRegister.StrTransactionTypeAr".<br/>Table field type characteristics (type, precision, scale, length): String.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Sub SetStrTransactionTypeArNull()
			Me(Me._parent.StrTransactionTypeArColumn) = System.Convert.DBNull
		End Sub
		''' <summary>Returns true if field StrTransactionTypeAr is null.</summary>
		''' <remarks>Mapped on view field: "BankAccountRegister.StrTransactionTypeAr".<br/>Table field type characteristics (type, precision, scale, length): String.<br/>Table field behavior characteristics (is nullable, is readonly): Not nullable, not readonly.</remarks>
		Public Function IsStrTransactionTypeArNull() As Boolean
			Return Me.IsNull(Me._parent.StrTransactionTypeArColumn)
		End Function


		#End Region
		#Region "Custom Methods and Properties"
		
		#End Region
		#Region "Included Code"

		#End Region



		''' <summary>
		''' Rows are created by the owning table through a DataRowBuilder. The constructor is
		''' Protected Friend so that code outside the assembly cannot build a row with no table
		''' behind it.
		''' </summary>
		Protected Friend Sub New ( rowBuilder As DataRowBuilder )
			MyBase.New(rowBuilder)
			' Me.Table is already set by the base constructor at this point. CType raises
			' InvalidCastException if the builder belongs to any table that is not a
			' BankAccountRegisterTypedView, so such a row never exists half-initialised.
			Me._parent = CType(Me.Table, BankAccountRegisterTypedView)

		End Sub

	End Class
End Namespace
