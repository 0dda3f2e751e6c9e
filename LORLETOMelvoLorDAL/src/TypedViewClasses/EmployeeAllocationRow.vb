' Gives typed, null-aware access to one row of an EmployeeAllocationTypedView table. Each of its
' fifteen columns has three members: a property that reads or writes the cell, an IsXNull check,
' and a SetXNull method that stores DBNull. All of them find their column through the owning
' table, which the constructor captures when the table creates the row. A getter never returns
' DBNull. For a null cell it returns whatever TypeDefaultValue supplies for the property's type.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
#Region "Class EmployeeAllocationRow"
Namespace TypedViewClasses
	''' <summary>
	''' Rows of this class come only from the table through a DataRowBuilder. The constructor is
	''' Protected Friend and needs that builder, so callers get instances from the table rather than
	''' with New.
	''' </summary>
	Public Class EmployeeAllocationRow
		Inherits DataRow
		
		''' <summary>
		''' This is the owning table, cast to its typed class, and every member uses it to look up
		''' its DataColumn. It is set once in the constructor and never reassigned, so all members
		''' depend on that constructor having run.
		''' </summary>
		Private _parent As EmployeeAllocationTypedView

		#Region "Class Property Declarations"
		''' <summary>
		''' Every getter below works the same way. It checks for DBNull first and returns the
		''' TypeDefaultValue default when the cell is null, and only otherwise casts the stored
		''' object.
		''' </summary>
		Public Property StrEntityType() As String
			Get
				' The null check must come before the cast. CType of DBNull.Value to String raises
				' InvalidCastException, so reversing the order would make reading any null cell
				' throw.
				If Me.IsStrEntityTypeNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.StrEntityTypeColumn),String)
				End If
			End Get
			Set
				' Setters write straight into the cell with no null handling of their own. To
				' clear a column, call the matching SetXNull method rather than passing a value
				' here.
				Me(_parent.StrEntityTypeColumn) = value
			End Set
		End Property

		''' <summary>
		''' This is the only way to tell a null cell from one that holds the default value. The
		''' property getter returns the same result in both cases.
		''' </summary>
		Public Function IsStrEntityTypeNull() As Boolean
			Return Me.IsNull(_parent.StrEntityTypeColumn)
		End Function

		''' <summary>
		''' Stores DBNull in the cell so that IsStrEntityTypeNull reports True afterwards. Every
		''' other SetXNull method does the same for its own column.
		''' </summary>
		Public Sub SetStrEntityTypeNull()
			Me(_parent.StrEntityTypeColumn) = System.Convert.DBNull

		End Sub

		''' <summary>
		''' The value is read and written as String despite the name, so any date parsing or
		''' formatting is left to the caller.
		''' </summary>
		Public Property DtmTrxDate() As String
			Get
				If Me.IsDtmTrxDateNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.DtmTrxDateColumn),String)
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
			Me(_parent.DtmTrxDateColumn) = System.Convert.DBNull

		End Sub

		Public Property StrTrxNo() As String
			Get
				If Me.IsStrTrxNoNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.StrTrxNoColumn),String)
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
			Me(_parent.StrTrxNoColumn) = System.Convert.DBNull

		End Sub

		''' <summary>
		''' Suppose the amount cell is null. The getter then returns the Double default from
		''' TypeDefaultValue, and a stored amount equal to that default reads identically. Callers
		''' that sum or compare amounts should test IsDecTrxAmountNull first.
		''' </summary>
		Public Property DecTrxAmount() As Double
			Get
				If Me.IsDecTrxAmountNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Double)), Double)
				Else
					Return CType(Me(_parent.DecTrxAmountColumn),Double)
				End If
			End Get
			Set
				Me(_parent.DecTrxAmountColumn) = value
			End Set
		End Property

		Public Function IsDecTrxAmountNull() As Boolean
			Return Me.IsNull(_parent.DecTrxAmountColumn)
		End Function

		Public Sub SetDecTrxAmountNull()
			Me(_parent.DecTrxAmountColumn) = System.Convert.DBNull

		End Sub

		Public Property StrEmployeeId() As String
			Get
				If Me.IsStrEmployeeIdNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.StrEmployeeIdColumn),String)
				End If
			End Get
			Set
				Me(_parent.StrEmployeeIdColumn) = value
			End Set
		End Property

		Public Function IsStrEmployeeIdNull() As Boolean
			Return Me.IsNull(_parent.StrEmployeeIdColumn)
		End Function

		Public Sub SetStrEmployeeIdNull()
			Me(_parent.StrEmployeeIdColumn) = System.Convert.DBNull

		End Sub

		''' <summary>
		''' This flag is typed Int32, unlike BlnAllocated, which is Boolean. Callers must compare it
		''' as a number, and a null cell reads as the Int32 default.
		''' </summary>
		Public Property BlnPosted() As Int32
			Get
				If Me.IsBlnPostedNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Int32)), Int32)
				Else
					Return CType(Me(_parent.BlnPostedColumn),Int32)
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
			Me(_parent.BlnPostedColumn) = System.Convert.DBNull

		End Sub

		''' <summary>
		''' This flag is also an Int32, with the same null behaviour as BlnPosted: IsBlnVoidNull is
		''' the only way to tell a missing value from the default.
		''' </summary>
		Public Property BlnVoid() As Int32
			Get
				If Me.IsBlnVoidNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Int32)), Int32)
				Else
					Return CType(Me(_parent.BlnVoidColumn),Int32)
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
			Me(_parent.BlnVoidColumn) = System.Convert.DBNull

		End Sub

		Public Property DecAmountAllocated() As Double
			Get
				If Me.IsDecAmountAllocatedNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Double)), Double)
				Else
					Return CType(Me(_parent.DecAmountAllocatedColumn),Double)
				End If
			End Get
			Set
				Me(_parent.DecAmountAllocatedColumn) = value
			End Set
		End Property

		Public Function IsDecAmountAllocatedNull() As Boolean
			Return Me.IsNull(_parent.DecAmountAllocatedColumn)
		End Function

		Public Sub SetDecAmountAllocatedNull()
			Me(_parent.DecAmountAllocatedColumn) = System.Convert.DBNull

		End Sub

		''' <summary>
		''' This flag is a true Boolean. A null cell reads as the Boolean default from
		''' TypeDefaultValue, so only IsBlnAllocatedNull tells whether a value was ever stored.
		''' </summary>
		Public Property BlnAllocated() As Boolean
			Get
				If Me.IsBlnAllocatedNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Boolean)), Boolean)
				Else
					Return CType(Me(_parent.BlnAllocatedColumn),Boolean)
				End If
			End Get
			Set
				Me(_parent.BlnAllocatedColumn) = value
			End Set
		End Property

		Public Function IsBlnAllocatedNull() As Boolean
			Return Me.IsNull(_parent.BlnAllocatedColumn)
		End Function

		Public Sub SetBlnAllocatedNull()
			Me(_parent.BlnAllocatedColumn) = System.Convert.DBNull

		End Sub

		Public Property StrTrxAllocation() As String
			Get
				If Me.IsStrTrxAllocationNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.StrTrxAllocationColumn),String)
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
			Me(_parent.StrTrxAllocationColumn) = System.Convert.DBNull

		End Sub

		''' <summary>
		''' The En and Ar properties map separate columns, one description for each language. Each
		''' column is nullable on its own, so one can hold a value while the other is null.
		''' </summary>
		Public Property StrPurposeDescriptionEn() As String
			Get
				If Me.IsStrPurposeDescriptionEnNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.StrPurposeDescriptionEnColumn),String)
				End If
			End Get
			Set
				Me(_parent.StrPurposeDescriptionEnColumn) = value
			End Set
		End Property

		Public Function IsStrPurposeDescriptionEnNull() As Boolean
			Return Me.IsNull(_parent.StrPurposeDescriptionEnColumn)
		End Function

		Public Sub SetStrPurposeDescriptionEnNull()
			Me(_parent.StrPurposeDescriptionEnColumn) = System.Convert.DBNull

		End Sub

		Public Property StrPurposeDescriptionAr() As String
			Get
				If Me.IsStrPurposeDescriptionArNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.StrPurposeDescriptionArColumn),String)
				End If
			End Get
			Set
				Me(_parent.StrPurposeDescriptionArColumn) = value
			End Set
		End Property

		Public Function IsStrPurposeDescriptionArNull() As Boolean
			Return Me.IsNull(_parent.StrPurposeDescriptionArColumn)
		End Function

		Public Sub SetStrPurposeDescriptionArNull()
			Me(_parent.StrPurposeDescriptionArColumn) = System.Convert.DBNull

		End Sub

		Public Property StrEmployeePurposeId() As String
			Get
				If Me.IsStrEmployeePurposeIdNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.StrEmployeePurposeIdColumn),String)
				End If
			End Get
			Set
				Me(_parent.StrEmployeePurposeIdColumn) = value
			End Set
		End Property

		Public Function IsStrEmployeePurposeIdNull() As Boolean
			Return Me.IsNull(_parent.StrEmployeePurposeIdColumn)
		End Function

		Public Sub SetStrEmployeePurposeIdNull()
			Me(_parent.StrEmployeePurposeIdColumn) = System.Convert.DBNull

		End Sub

		Public Property StrTransactionTypeEn() As String
			Get
				If Me.IsStrTransactionTypeEnNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.StrTransactionTypeEnColumn),String)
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
			Me(_parent.StrTransactionTypeEnColumn) = System.Convert.DBNull

		End Sub

		Public Property StrTransactionTypeAr() As String
			Get
				If Me.IsStrTransactionTypeArNull() Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.StrTransactionTypeArColumn),String)
				End If
			End Get
			Set
				Me(_parent.StrTransactionTypeArColumn) = value
			End Set
		End Property

		Public Function IsStrTransactionTypeArNull() As Boolean
			Return Me.IsNull(_parent.StrTransactionTypeArColumn)
		End Function

		Public Sub SetStrTransactionTypeArNull()
			Me(_parent.StrTransactionTypeArColumn) = System.Convert.DBNull

		End Sub



		#End Region

		#Region "Constructor"
		''' <summary>
		''' The base DataRow constructor attaches the row to its table first. Only after that is
		''' Me.Table available to be cast.
		''' </summary>
		Protected Friend Sub New(ByVal rowBuilder As DataRowBuilder) 
			MyBase.New(rowBuilder)

			' If the row builder belongs to a table that is not an EmployeeAllocationTypedView,
			' this CType raises InvalidCastException and no row is created.
			Me._parent = CType(Me.Table, EmployeeAllocationTypedView)

		End Sub

		#End Region

	End Class

#End Region

End Namespace
