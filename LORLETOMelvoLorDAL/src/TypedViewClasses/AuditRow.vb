' Wraps one row of an audit typed view so each column can be read and written as a strongly typed
' property. Every column gets the same three members: a property, an IsXNull test and a SetXNull
' method. The constructor stores the owning table as an AuditTypedView, and every accessor then
' reaches its DataColumn through that table's column properties instead of looking the column up
' by name. Getters test for null first and return TypeDefaultValue's result for the declared type,
' so they never return DBNull. Setters and SetXNull write straight into the row's cell, and DBNull
' marks a missing value.
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace TypedViewClasses
	''' <summary>
	''' The constructor is Protected Friend, so code outside the assembly and its subclasses cannot
	''' call New directly; rows come from the owning table's DataRowBuilder machinery. The class
	''' defines no columns of its own and only maps typed properties onto the parent's DataColumn
	''' objects.
	''' </summary>
	Public Class AuditRow
		Inherits DataRow
        
        ''' <summary>
        ''' Assigned once in the constructor and never reassigned, so every Is/Set/property accessor
        ''' below depends on it pointing at the table that owns this row.
        ''' </summary>
        Private _parent as AuditTypedView        
 
		Protected Friend Sub New(ByVal rowBuilder As DataRowBuilder)
			MyBase.New(rowBuilder)
			' Me.Table is declared as DataTable, so this assignment is a narrowing conversion
			' checked at run time. If the owning table is not an AuditTypedView, it throws
			' InvalidCastException and the row is never built.
			_parent = Me.Table
		End Sub
		''' <summary>
		''' This is the pattern every column below repeats. If the AutoId cell holds DBNull, reading
		''' AutoId returns TypeDefaultValue's value for Integer instead of failing on the cast. If
		''' the cell holds 42, it returns 42.
		''' </summary>
		Public Property AutoId As Integer
			Get
				If Me.IsAutoIdNull Then
					' The null test must come before the read in the Else branch, because CType of
					' a DBNull cell to Integer would throw.
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Integer)), Integer)
				Else
					' CType converts the boxed cell value to Integer. A stored value that cannot
					' be converted to Integer raises an exception here rather than returning a
					' default.
					Return CType(Me(_parent.AutoIdColumn), Integer)
				End If
			End Get
			Set
				' Writes go through the DataRow indexer, so the parent column's rules apply, such
				' as its type, constraints and ReadOnly flag. This assignment can therefore throw,
				' and the change is tracked in the row's versions like any DataRow edit.
				Me(_parent.AutoIdColumn) = value
			End Set
		End Property
		''' <summary>
		''' The getter hides nulls behind a default, so this is the only way to tell a stored null
		''' from a stored value that happens to equal that default.
		''' </summary>
		Public Function IsAutoIdNull() As Boolean
			Return Me.IsNull(_parent.AutoIdColumn)
		End Function
		Public Sub SetAutoIdNull()
			' System.Convert.DBNull is the same object as DBNull.Value. After this call,
			' IsAutoIdNull returns True and AutoId reads back the default again.
			Me(_parent.AutoIdColumn) = System.Convert.DBNull
		End Sub
		Public Property TrxNo As Integer
			Get
				If Me.IsTrxNoNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Integer)), Integer)
				Else
					Return CType(Me(_parent.TrxNoColumn), Integer)
				End If
			End Get
			Set
				Me(_parent.TrxNoColumn) = value
			End Set
		End Property
		Public Function IsTrxNoNull() As Boolean
			Return Me.IsNull(_parent.TrxNoColumn)
		End Function
		Public Sub SetTrxNoNull()
			Me(_parent.TrxNoColumn) = System.Convert.DBNull
		End Sub
		Public Property UserId As String
			Get
				If Me.IsUserIdNull Then
					' String columns follow the same rule. Whether a null cell reads back as
					' Nothing or as some other string depends on TypeDefaultValue, so call
					' IsUserIdNull when that difference matters.
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.UserIdColumn), String)
				End If
			End Get
			Set
				Me(_parent.UserIdColumn) = value
			End Set
		End Property
		Public Function IsUserIdNull() As Boolean
			Return Me.IsNull(_parent.UserIdColumn)
		End Function
		Public Sub SetUserIdNull()
			Me(_parent.UserIdColumn) = System.Convert.DBNull
		End Sub
		Public Property UserName As String
			Get
				If Me.IsUserNameNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.UserNameColumn), String)
				End If
			End Get
			Set
				Me(_parent.UserNameColumn) = value
			End Set
		End Property
		Public Function IsUserNameNull() As Boolean
			Return Me.IsNull(_parent.UserNameColumn)
		End Function
		Public Sub SetUserNameNull()
			Me(_parent.UserNameColumn) = System.Convert.DBNull
		End Sub
		Public Property SourceTrxId As String
			Get
				If Me.IsSourceTrxIdNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.SourceTrxIdColumn), String)
				End If
			End Get
			Set
				Me(_parent.SourceTrxIdColumn) = value
			End Set
		End Property
		Public Function IsSourceTrxIdNull() As Boolean
			Return Me.IsNull(_parent.SourceTrxIdColumn)
		End Function
		Public Sub SetSourceTrxIdNull()
			Me(_parent.SourceTrxIdColumn) = System.Convert.DBNull
		End Sub
		Public Property TrxDate As DateTime
			Get
				If Me.IsTrxDateNull Then
					' A null TrxDate reads back as an ordinary DateTime value, so sorting or
					' comparing dates across rows should check IsTrxDateNull first. Otherwise null
					' dates mix in with real ones.
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(DateTime)), DateTime)
				Else
					Return CType(Me(_parent.TrxDateColumn), DateTime)
				End If
			End Get
			Set
				Me(_parent.TrxDateColumn) = value
			End Set
		End Property
		Public Function IsTrxDateNull() As Boolean
			Return Me.IsNull(_parent.TrxDateColumn)
		End Function
		Public Sub SetTrxDateNull()
			Me(_parent.TrxDateColumn) = System.Convert.DBNull
		End Sub
		Public Property ComputerName As String
			Get
				If Me.IsComputerNameNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.ComputerNameColumn), String)
				End If
			End Get
			Set
				Me(_parent.ComputerNameColumn) = value
			End Set
		End Property
		Public Function IsComputerNameNull() As Boolean
			Return Me.IsNull(_parent.ComputerNameColumn)
		End Function
		Public Sub SetComputerNameNull()
			Me(_parent.ComputerNameColumn) = System.Convert.DBNull
		End Sub
		Public Property ScreenId As String
			Get
				If Me.IsScreenIdNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.ScreenIdColumn), String)
				End If
			End Get
			Set
				Me(_parent.ScreenIdColumn) = value
			End Set
		End Property
		Public Function IsScreenIdNull() As Boolean
			Return Me.IsNull(_parent.ScreenIdColumn)
		End Function
		Public Sub SetScreenIdNull()
			Me(_parent.ScreenIdColumn) = System.Convert.DBNull
		End Sub
		Public Property ScreenNameA As String
			Get
				If Me.IsScreenNameANull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.ScreenNameAColumn), String)
				End If
			End Get
			Set
				Me(_parent.ScreenNameAColumn) = value
			End Set
		End Property
		Public Function IsScreenNameANull() As Boolean
			Return Me.IsNull(_parent.ScreenNameAColumn)
		End Function
		Public Sub SetScreenNameANull()
			Me(_parent.ScreenNameAColumn) = System.Convert.DBNull
		End Sub
		Public Property ScreenNameE As String
			Get
				If Me.IsScreenNameENull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.ScreenNameEColumn), String)
				End If
			End Get
			Set
				Me(_parent.ScreenNameEColumn) = value
			End Set
		End Property
		Public Function IsScreenNameENull() As Boolean
			Return Me.IsNull(_parent.ScreenNameEColumn)
		End Function
		Public Sub SetScreenNameENull()
			Me(_parent.ScreenNameEColumn) = System.Convert.DBNull
		End Sub
		Public Property SerialNo As String
			Get
				If Me.IsSerialNoNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.SerialNoColumn), String)
				End If
			End Get
			Set
				Me(_parent.SerialNoColumn) = value
			End Set
		End Property
		Public Function IsSerialNoNull() As Boolean
			Return Me.IsNull(_parent.SerialNoColumn)
		End Function
		Public Sub SetSerialNoNull()
			Me(_parent.SerialNoColumn) = System.Convert.DBNull
		End Sub
		Public Property FieldName As String
			Get
				If Me.IsFieldNameNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.FieldNameColumn), String)
				End If
			End Get
			Set
				Me(_parent.FieldNameColumn) = value
			End Set
		End Property
		Public Function IsFieldNameNull() As Boolean
			Return Me.IsNull(_parent.FieldNameColumn)
		End Function
		Public Sub SetFieldNameNull()
			Me(_parent.FieldNameColumn) = System.Convert.DBNull
		End Sub
		''' <summary>
		''' TrxType is an Integer cell stored next to the TrxTypeE and TrxTypeA text cells. Each is
		''' read and written independently, and nothing in this row keeps the three consistent with
		''' each other.
		''' </summary>
		Public Property TrxType As Integer
			Get
				If Me.IsTrxTypeNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(Integer)), Integer)
				Else
					Return CType(Me(_parent.TrxTypeColumn), Integer)
				End If
			End Get
			Set
				Me(_parent.TrxTypeColumn) = value
			End Set
		End Property
		Public Function IsTrxTypeNull() As Boolean
			Return Me.IsNull(_parent.TrxTypeColumn)
		End Function
		Public Sub SetTrxTypeNull()
			Me(_parent.TrxTypeColumn) = System.Convert.DBNull
		End Sub
		Public Property TrxTypeE As String
			Get
				If Me.IsTrxTypeENull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.TrxTypeEColumn), String)
				End If
			End Get
			Set
				Me(_parent.TrxTypeEColumn) = value
			End Set
		End Property
		Public Function IsTrxTypeENull() As Boolean
			Return Me.IsNull(_parent.TrxTypeEColumn)
		End Function
		Public Sub SetTrxTypeENull()
			Me(_parent.TrxTypeEColumn) = System.Convert.DBNull
		End Sub
		Public Property TrxTypeA As String
			Get
				If Me.IsTrxTypeANull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.TrxTypeAColumn), String)
				End If
			End Get
			Set
				Me(_parent.TrxTypeAColumn) = value
			End Set
		End Property
		Public Function IsTrxTypeANull() As Boolean
			Return Me.IsNull(_parent.TrxTypeAColumn)
		End Function
		Public Sub SetTrxTypeANull()
			Me(_parent.TrxTypeAColumn) = System.Convert.DBNull
		End Sub
		Public Property OldValueE As String
			Get
				' OldValueE, OldValueA, NewValueE and NewValueA are four separate cells. The row
				' never compares or copies between them, so writing a NewValue leaves the matching
				' OldValue unchanged.
				If Me.IsOldValueENull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.OldValueEColumn), String)
				End If
			End Get
			Set
				Me(_parent.OldValueEColumn) = value
			End Set
		End Property
		Public Function IsOldValueENull() As Boolean
			Return Me.IsNull(_parent.OldValueEColumn)
		End Function
		Public Sub SetOldValueENull()
			Me(_parent.OldValueEColumn) = System.Convert.DBNull
		End Sub
		Public Property OldValueA As String
			Get
				If Me.IsOldValueANull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.OldValueAColumn), String)
				End If
			End Get
			Set
				Me(_parent.OldValueAColumn) = value
			End Set
		End Property
		Public Function IsOldValueANull() As Boolean
			Return Me.IsNull(_parent.OldValueAColumn)
		End Function
		Public Sub SetOldValueANull()
			Me(_parent.OldValueAColumn) = System.Convert.DBNull
		End Sub
		Public Property NewValueE As String
			Get
				If Me.IsNewValueENull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.NewValueEColumn), String)
				End If
			End Get
			Set
				Me(_parent.NewValueEColumn) = value
			End Set
		End Property
		Public Function IsNewValueENull() As Boolean
			Return Me.IsNull(_parent.NewValueEColumn)
		End Function
		Public Sub SetNewValueENull()
			Me(_parent.NewValueEColumn) = System.Convert.DBNull
		End Sub
		Public Property NewValueA As String
			Get
				If Me.IsNewValueANull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(String)), String)
				Else
					Return CType(Me(_parent.NewValueAColumn), String)
				End If
			End Get
			Set
				Me(_parent.NewValueAColumn) = value
			End Set
		End Property
		Public Function IsNewValueANull() As Boolean
			Return Me.IsNull(_parent.NewValueAColumn)
		End Function
		Public Sub SetNewValueANull()
			' Like every SetXNull here, this changes only one cell of this row in memory. Under
			' standard DataRow rules, a row that was Unchanged becomes Modified.
			Me(_parent.NewValueAColumn) = System.Convert.DBNull
		End Sub
	End Class
End Namespace
