' Typed DataRow for the CustomerAllocation typed view, giving each column a strongly typed
' property, an IsXNull test and a SetXNull writer. Each accessor reaches its cell through a
' DataColumn object exposed by the owning CustomerAllocationTypedView, cached when the row is
' built. Rows come from the DataTable machinery through a DataRowBuilder, so the owning table must
' already have created its columns before any accessor runs. Reads hand back a type default in
' place of a database null instead of failing, while writes go straight into the row.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports LORLETO.MelvoLor.DAL.HelperClasses
 

Namespace TypedViewClasses

	''' <summary>
	''' Holds no cell data itself; every value lives in the DataRow storage of the owning table and
	''' is addressed by that table's column objects.
	''' </summary>
	Public Class CustomerAllocationRow
		Inherits DataRow

		''' <summary>
		''' Cached owning table, used by every accessor to fetch the DataColumn for its field;
		''' indexing by column object skips a lookup by name.
		''' </summary>
		Private _parent As CustomerAllocationTypedView

		''' <summary>
		''' Protected Friend because rows are meant to come from the owning table's row factory,
		''' which supplies the builder, not from callers with New.
		''' </summary>
		Protected Friend Sub New(ByVal rowBuilder As DataRowBuilder)
			MyBase.New(rowBuilder)
			' CType throws InvalidCastException if the row is built for any table other than
			' CustomerAllocationTypedView, so this type can only live in that table.
			_parent = CType(Me.Table, CustomerAllocationTypedView)
		End Sub

		#Region "Class Property Declarations"
		Public Property StrEntityType() As String
			Get
				' The null test must come first: casting a DBNull cell with CType raises
				' InvalidCastException, so without it reading any empty cell would throw.
				If Me.IsStrEntityTypeNull Then
					' A null cell reads back as the helper's default for String, so a caller
					' cannot tell a stored null from that default without calling
					' IsStrEntityTypeNull.
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(Me._parent.StrEntityTypeColumn), String)
				End If
			End Get
			Set
				' Goes through the DataRow indexer, so the parent column's type and constraints
				' decide whether the value is accepted or converted, and change events fire as for
				' any DataRow write.
				Me(Me._parent.StrEntityTypeColumn) = value
			End Set
		End Property

		''' <summary>
		''' Every property getter calls its IsXNull twin first, so these tests decide whether a read
		''' returns stored data or the type default.
		''' </summary>
		Public Function IsStrEntityTypeNull() As Boolean
			Return Me.IsNull(Me._parent.StrEntityTypeColumn)
		End Function

		Public Sub SetStrEntityTypeNull()
			' A property setter has no way to store a database null for value-typed columns, so
			' this writes DBNull directly; afterwards the getter returns the default and
			' IsStrEntityTypeNull is True.
			Me(Me._parent.StrEntityTypeColumn) = System.Convert.DBNull
		End Sub

		Public Property DtmTrxDate() As DateTime
			Get
				If Me.IsDtmTrxDateNull Then
					' A null transaction date reads as the helper's DateTime default, not as an
					' error, so date checks should use IsDtmTrxDateNull first.
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), DateTime)
				Else
					Return CType(Me(Me._parent.DtmTrxDateColumn), DateTime)
				End If
			End Get
			Set
				Me(Me._parent.DtmTrxDateColumn) = value
			End Set
		End Property

		Public Function IsDtmTrxDateNull() As Boolean
			Return Me.IsNull(Me._parent.DtmTrxDateColumn)
		End Function

		Public Sub SetDtmTrxDateNull()
			Me(Me._parent.DtmTrxDateColumn) = System.Convert.DBNull
		End Sub

		Public Property StrTrxNo() As String
			Get
				If Me.IsStrTrxNoNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(Me._parent.StrTrxNoColumn), String)
				End If
			End Get
			Set
				Me(Me._parent.StrTrxNoColumn) = value
			End Set
		End Property

		Public Function IsStrTrxNoNull() As Boolean
			Return Me.IsNull(Me._parent.StrTrxNoColumn)
		End Function

		Public Sub SetStrTrxNoNull()
			Me(Me._parent.StrTrxNoColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Typed as Double, unlike AmountDue and AmountPaid further down, which are Decimal; mixing
		''' them in arithmetic needs an explicit conversion.
		''' </summary>
		Public Property DecTrxAmount() As Double
			Get
				If Me.IsDecTrxAmountNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Double)), Double)
				Else
					Return CType(Me(Me._parent.DecTrxAmountColumn), Double)
				End If
			End Get
			Set
				Me(Me._parent.DecTrxAmountColumn) = value
			End Set
		End Property

		Public Function IsDecTrxAmountNull() As Boolean
			Return Me.IsNull(Me._parent.DecTrxAmountColumn)
		End Function

		Public Sub SetDecTrxAmountNull()
			Me(Me._parent.DecTrxAmountColumn) = System.Convert.DBNull
		End Sub

		Public Property StrCustomerId() As String
			Get
				If Me.IsStrCustomerIdNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(Me._parent.StrCustomerIdColumn), String)
				End If
			End Get
			Set
				Me(Me._parent.StrCustomerIdColumn) = value
			End Set
		End Property

		Public Function IsStrCustomerIdNull() As Boolean
			Return Me.IsNull(Me._parent.StrCustomerIdColumn)
		End Function

		Public Sub SetStrCustomerIdNull()
			Me(Me._parent.StrCustomerIdColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Exposed as Integer, not Boolean, while BlnAllocated is Boolean; with Option Strict Off
		''' the CType goes through VB conversion, so a boxed Boolean True cell would read as -1 and
		''' False as 0.
		''' </summary>
		Public Property BlnPosted() As Integer
			Get
				If Me.IsBlnPostedNull Then
					' A null posted flag reads as the Int32 default from the helper, so null and
					' that default look the same unless IsBlnPostedNull is checked.
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Int32)), Integer)
				Else
					Return CType(Me(Me._parent.BlnPostedColumn), Integer)
				End If
			End Get
			Set
				Me(Me._parent.BlnPostedColumn) = value
			End Set
		End Property

		Public Function IsBlnPostedNull() As Boolean
			Return Me.IsNull(Me._parent.BlnPostedColumn)
		End Function

		Public Sub SetBlnPostedNull()
			Me(Me._parent.BlnPostedColumn) = System.Convert.DBNull
		End Sub

		Public Property BlnVoid() As Integer
			Get
				If Me.IsBlnVoidNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Int32)), Integer)
				Else
					Return CType(Me(Me._parent.BlnVoidColumn), Integer)
				End If
			End Get
			Set
				Me(Me._parent.BlnVoidColumn) = value
			End Set
		End Property

		Public Function IsBlnVoidNull() As Boolean
			Return Me.IsNull(Me._parent.BlnVoidColumn)
		End Function

		Public Sub SetBlnVoidNull()
			Me(Me._parent.BlnVoidColumn) = System.Convert.DBNull
		End Sub

		Public Property DecAmountAllocated() As Double
			Get
				If Me.IsDecAmountAllocatedNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Double)), Double)
				Else
					Return CType(Me(Me._parent.DecAmountAllocatedColumn), Double)
				End If
			End Get
			Set
				Me(Me._parent.DecAmountAllocatedColumn) = value
			End Set
		End Property

		Public Function IsDecAmountAllocatedNull() As Boolean
			Return Me.IsNull(Me._parent.DecAmountAllocatedColumn)
		End Function

		Public Sub SetDecAmountAllocatedNull()
			Me(Me._parent.DecAmountAllocatedColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' The only flag here typed as Boolean; the cast to Boolean follows VB conversion rules for
		''' whatever the cell holds, for example a nonzero number reads as True.
		''' </summary>
		Public Property BlnAllocated() As Boolean
			Get
				If Me.IsBlnAllocatedNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Boolean)), Boolean)
				Else
					Return CType(Me(Me._parent.BlnAllocatedColumn), Boolean)
				End If
			End Get
			Set
				Me(Me._parent.BlnAllocatedColumn) = value
			End Set
		End Property

		Public Function IsBlnAllocatedNull() As Boolean
			Return Me.IsNull(Me._parent.BlnAllocatedColumn)
		End Function

		Public Sub SetBlnAllocatedNull()
			Me(Me._parent.BlnAllocatedColumn) = System.Convert.DBNull
		End Sub

		Public Property StrTrxAllocation() As String
			Get
				If Me.IsStrTrxAllocationNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(Me._parent.StrTrxAllocationColumn), String)
				End If
			End Get
			Set
				Me(Me._parent.StrTrxAllocationColumn) = value
			End Set
		End Property

		Public Function IsStrTrxAllocationNull() As Boolean
			Return Me.IsNull(Me._parent.StrTrxAllocationColumn)
		End Function

		Public Sub SetStrTrxAllocationNull()
			Me(Me._parent.StrTrxAllocationColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Integer like BlnPosted and BlnVoid, so callers compare it with numbers rather than True
		''' or False.
		''' </summary>
		Public Property BlnPaidFullInCash() As Integer
			Get
				If Me.IsBlnPaidFullInCashNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Int32)), Integer)
				Else
					Return CType(Me(Me._parent.BlnPaidFullInCashColumn), Integer)
				End If
			End Get
			Set
				Me(Me._parent.BlnPaidFullInCashColumn) = value
			End Set
		End Property

		Public Function IsBlnPaidFullInCashNull() As Boolean
			Return Me.IsNull(Me._parent.BlnPaidFullInCashColumn)
		End Function

		Public Sub SetBlnPaidFullInCashNull()
			Me(Me._parent.BlnPaidFullInCashColumn) = System.Convert.DBNull
		End Sub

		Public Property StrTransactionTypeEn() As String
			Get
				If Me.IsStrTransactionTypeEnNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(Me._parent.StrTransactionTypeEnColumn), String)
				End If
			End Get
			Set
				Me(Me._parent.StrTransactionTypeEnColumn) = value
			End Set
		End Property

		Public Function IsStrTransactionTypeEnNull() As Boolean
			Return Me.IsNull(Me._parent.StrTransactionTypeEnColumn)
		End Function

		Public Sub SetStrTransactionTypeEnNull()
			Me(Me._parent.StrTransactionTypeEnColumn) = System.Convert.DBNull
		End Sub

		Public Property StrTransactionTypeAr() As String
			Get
				If Me.IsStrTransactionTypeArNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(Me._parent.StrTransactionTypeArColumn), String)
				End If
			End Get
			Set
				Me(Me._parent.StrTransactionTypeArColumn) = value
			End Set
		End Property

		Public Function IsStrTransactionTypeArNull() As Boolean
			Return Me.IsNull(Me._parent.StrTransactionTypeArColumn)
		End Function

		Public Sub SetStrTransactionTypeArNull()
			Me(Me._parent.StrTransactionTypeArColumn) = System.Convert.DBNull
		End Sub

		Public Property StrCompanyNameEn() As String
			Get
				If Me.IsStrCompanyNameEnNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(Me._parent.StrCompanyNameEnColumn), String)
				End If
			End Get
			Set
				Me(Me._parent.StrCompanyNameEnColumn) = value
			End Set
		End Property

		Public Function IsStrCompanyNameEnNull() As Boolean
			Return Me.IsNull(Me._parent.StrCompanyNameEnColumn)
		End Function

		Public Sub SetStrCompanyNameEnNull()
			Me(Me._parent.StrCompanyNameEnColumn) = System.Convert.DBNull
		End Sub

		Public Property StrCompanyNameAr() As String
			Get
				If Me.IsStrCompanyNameArNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
				Else
					Return CType(Me(Me._parent.StrCompanyNameArColumn), String)
				End If
			End Get
			Set
				Me(Me._parent.StrCompanyNameArColumn) = value
			End Set
		End Property

		Public Function IsStrCompanyNameArNull() As Boolean
			Return Me.IsNull(Me._parent.StrCompanyNameArColumn)
		End Function

		Public Sub SetStrCompanyNameArNull()
			Me(Me._parent.StrCompanyNameArColumn) = System.Convert.DBNull
		End Sub

		''' <summary>
		''' Decimal-typed, so values keep exact decimal digits once read, unlike the Double amounts
		''' above.
		''' </summary>
		Public Property AmountDue() As Decimal
			Get
				If Me.IsAmountDueNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), Decimal)
				Else
					' CType to Decimal converts whatever the cell holds; a Double cell such as
					' 12.5 reads as 12.5D, while a value outside Decimal range throws
					' OverflowException.
					Return CType(Me(Me._parent.AmountDueColumn), Decimal)
				End If
			End Get
			Set
				Me(Me._parent.AmountDueColumn) = value
			End Set
		End Property

		Public Function IsAmountDueNull() As Boolean
			Return Me.IsNull(Me._parent.AmountDueColumn)
		End Function

		Public Sub SetAmountDueNull()
			Me(Me._parent.AmountDueColumn) = System.Convert.DBNull
		End Sub

		Public Property AmountPaid() As Decimal
			Get
				' As with AmountDue, null reads yield the Decimal default, so subtracting
				' AmountPaid from AmountDue gives a number even when one side is null; check
				' IsAmountPaidNull and IsAmountDueNull when that matters.
				If Me.IsAmountPaidNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Decimal)), Decimal)
				Else
					Return CType(Me(Me._parent.AmountPaidColumn), Decimal)
				End If
			End Get
			Set
				Me(Me._parent.AmountPaidColumn) = value
			End Set
		End Property

		Public Function IsAmountPaidNull() As Boolean
			Return Me.IsNull(Me._parent.AmountPaidColumn)
		End Function

		Public Sub SetAmountPaidNull()
			' Clears the paid amount to DBNull rather than zero, so IsAmountPaidNull turns True
			' while the getter still returns the default.
			Me(Me._parent.AmountPaidColumn) = System.Convert.DBNull
		End Sub
		#End Region

	End Class

End Namespace
