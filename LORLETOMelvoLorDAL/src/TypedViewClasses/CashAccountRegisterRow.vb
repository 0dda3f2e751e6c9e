' Wraps one row of the CashAccountRegister typed view table and exposes each of its columns as a
' typed property. Every column has three members that work together: a property that reads or
' writes the cell, an IsXNull check, and a SetXNull method that stores DBNull. Each getter calls
' its null check first, so a DBNull cell returns the default that TypeDefaultValue gives for the
' column's type instead of a failed cast. The columns are reached through the parent table
' captured when the row is built.
Imports System
Imports System.Data
Imports System.Data.SqlTypes

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.TypedViewClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.ElementCreatorClasses


Namespace TypedViewClasses
	''' <summary>Typed datarow for the typed view 'CashAccountRegister'<br/><br/></summary>
	Public  Class CashAccountRegisterRow
		Inherits DataRow
		''' <summary>
		''' Owning table, cached once so every accessor can reach its DataColumn objects without
		''' re-casting Me.Table; every member below depends on it being set.
		''' </summary>
		Private _parent As CashAccountRegisterTypedView
	
		''' <summary>
		''' Runs when the table builds a row through its DataRowBuilder, not through a public
		''' constructor.
		''' </summary>
		Protected Friend Sub New(ByVal rowBuilder As DataRowBuilder)
			MyBase.New(rowBuilder)
			' If the owning table is not a CashAccountRegisterTypedView, this cast throws
			' InvalidCastException and the row is never usable.
			_parent = CType(Me.Table, CashAccountRegisterTypedView)
		End Sub
		Public Property StrEntityType As String
			Get
				' A DBNull cell returns the type default rather than failing, so a caller cannot
				' tell a stored default from a missing value without calling IsStrEntityTypeNull.
				If Me.IsStrEntityTypeNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.StrEntityTypeColumn), String)
				End If
			End Get
			Set
				' The value is written straight into the cell with no check of its own; the
				' DataRow and its column apply whatever rules they have.
				Me(_parent.StrEntityTypeColumn) = value
			End Set
		End Property
		Public Function IsStrEntityTypeNull() As Boolean
			Return Me.IsNull(_parent.StrEntityTypeColumn)
		End Function
		''' <summary>
		''' The only route through this row's own members that marks the cell as DBNull; later reads
		''' then take the default branch of the getter.
		''' </summary>
		Public Sub SetStrEntityTypeNull()
			Me(_parent.StrEntityTypeColumn) = DBNull.Value
		End Sub
		Public Property DtmTrxDate As DateTime
			Get
				If Me.IsDtmTrxDateNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(DateTime)), DateTime)
				Else
					Return CType(Me(_parent.DtmTrxDateColumn), DateTime)
				End If
			End Get
			Set
				Me(_parent.DtmTrxDateColumn) = value
			End Set
		End Property
		Public Function IsDtmTrxDateNull() As Boolean
			Return Me.IsNull(_parent.DtmTrxDateColumn)
		End Function
		Public Sub SetDtmTrxDateNull()
			Me(_parent.DtmTrxDateColumn) = DBNull.Value
		End Sub
		Public Property StrTrxNo As String
			Get
				If Me.IsStrTrxNoNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.StrTrxNoColumn), String)
				End If
			End Get
			Set
				Me(_parent.StrTrxNoColumn) = value
			End Set
		End Property
		Public Function IsStrTrxNoNull() As Boolean
			Return Me.IsNull(_parent.StrTrxNoColumn)
		End Function
		Public Sub SetStrTrxNoNull()
			Me(_parent.StrTrxNoColumn) = DBNull.Value
		End Sub
		''' <summary>
		''' A Double cannot hold null, so a null amount reads as the Double default; use
		''' IsDecTrxAmountNull to tell it apart from a real amount.
		''' </summary>
		Public Property DecTrxAmount As Double
			Get
				If Me.IsDecTrxAmountNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Double)), Double)
				Else
					Return CType(Me(_parent.DecTrxAmountColumn), Double)
				End If
			End Get
			Set
				Me(_parent.DecTrxAmountColumn) = value
			End Set
		End Property
		Public Function IsDecTrxAmountNull() As Boolean
			Return Me.IsNull(_parent.DecTrxAmountColumn)
		End Function
		''' <summary>
		''' Needed because assigning to DecTrxAmount always stores a Double and cannot express a
		''' missing amount.
		''' </summary>
		Public Sub SetDecTrxAmountNull()
			Me(_parent.DecTrxAmountColumn) = DBNull.Value
		End Sub
		''' <summary>
		''' Exposed as Integer, not Boolean, so callers compare the number; a null cell reads as the
		''' Integer default, the same as a stored value equal to that default.
		''' </summary>
		Public Property BlnPosted As Integer
			Get
				If Me.IsBlnPostedNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Integer)), Integer)
				Else
					Return CType(Me(_parent.BlnPostedColumn), Integer)
				End If
			End Get
			Set
				Me(_parent.BlnPostedColumn) = value
			End Set
		End Property
		Public Function IsBlnPostedNull() As Boolean
			Return Me.IsNull(_parent.BlnPostedColumn)
		End Function
		Public Sub SetBlnPostedNull()
			Me(_parent.BlnPostedColumn) = DBNull.Value
		End Sub
		''' <summary>
		''' Follows the same Integer pattern as BlnPosted, so the same caution applies: check
		''' IsBlnVoidNull before treating the default as a stored value.
		''' </summary>
		Public Property BlnVoid As Integer
			Get
				If Me.IsBlnVoidNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Integer)), Integer)
				Else
					Return CType(Me(_parent.BlnVoidColumn), Integer)
				End If
			End Get
			Set
				Me(_parent.BlnVoidColumn) = value
			End Set
		End Property
		Public Function IsBlnVoidNull() As Boolean
			Return Me.IsNull(_parent.BlnVoidColumn)
		End Function
		Public Sub SetBlnVoidNull()
			Me(_parent.BlnVoidColumn) = DBNull.Value
		End Sub
		Public Property StrTrxAllocation As String
			Get
				If Me.IsStrTrxAllocationNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.StrTrxAllocationColumn), String)
				End If
			End Get
			Set
				Me(_parent.StrTrxAllocationColumn) = value
			End Set
		End Property
		Public Function IsStrTrxAllocationNull() As Boolean
			Return Me.IsNull(_parent.StrTrxAllocationColumn)
		End Function
		Public Sub SetStrTrxAllocationNull()
			Me(_parent.StrTrxAllocationColumn) = DBNull.Value
		End Sub
		''' <summary>
		''' A null id reads as the String default from TypeDefaultValue, so check
		''' IsStrCashAccountIdNull before using the value as a key.
		''' </summary>
		Public Property StrCashAccountId As String
			Get
				If Me.IsStrCashAccountIdNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.StrCashAccountIdColumn), String)
				End If
			End Get
			Set
				Me(_parent.StrCashAccountIdColumn) = value
			End Set
		End Property
		Public Function IsStrCashAccountIdNull() As Boolean
			Return Me.IsNull(_parent.StrCashAccountIdColumn)
		End Function
		Public Sub SetStrCashAccountIdNull()
			Me(_parent.StrCashAccountIdColumn) = DBNull.Value
		End Sub
		''' <summary>
		''' This property and StrTransactionTypeAr read separate columns; writing one never changes
		''' the other.
		''' </summary>
		Public Property StrTransactionTypeEn As String
			Get
				If Me.IsStrTransactionTypeEnNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.StrTransactionTypeEnColumn), String)
				End If
			End Get
			Set
				Me(_parent.StrTransactionTypeEnColumn) = value
			End Set
		End Property
		Public Function IsStrTransactionTypeEnNull() As Boolean
			Return Me.IsNull(_parent.StrTransactionTypeEnColumn)
		End Function
		Public Sub SetStrTransactionTypeEnNull()
			Me(_parent.StrTransactionTypeEnColumn) = DBNull.Value
		End Sub
		Public Property StrTransactionTypeAr As String
			Get
				If Me.IsStrTransactionTypeArNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.StrTransactionTypeArColumn), String)
				End If
			End Get
			Set
				Me(_parent.StrTransactionTypeArColumn) = value
			End Set
		End Property
		Public Function IsStrTransactionTypeArNull() As Boolean
			Return Me.IsNull(_parent.StrTransactionTypeArColumn)
		End Function
		''' <summary>
		''' After this call, IsStrTransactionTypeArNull returns True and the getter skips the cast,
		''' returning the default instead.
		''' </summary>
		Public Sub SetStrTransactionTypeArNull()
			Me(_parent.StrTransactionTypeArColumn) = DBNull.Value
		End Sub
	End Class
End Namespace
