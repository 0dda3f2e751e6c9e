' Wraps one row of the customer debt aging typed view table, giving typed, null-aware access to a
' customer id, English and Arabic company names, five aging amount buckets and a total outstanding
' amount. The constructor caches the owning table, and every accessor uses that table's column
' objects to index the underlying DataRow. Each field has three members: a property whose getter
' returns a type default when the cell is DBNull, an IsXNull test, and a SetXNull that stores
' DBNull.
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace TypedViewClasses

	''' <summary>Strongly Typed DataRow for the CustomerDebtAgingTypedView typed view</summary>
	Public Class CustomerDebtAgingRow
		Inherits DataRow
		
		''' <summary>
		''' Owning table, cast once in the constructor so each accessor reaches its column object
		''' without recasting the Table reference.
		''' </summary>
		Private _parent As CustomerDebtAgingTypedView
		
		''' <summary>
		''' DataRowBuilder has no public constructor, so rows of this type come from the table's own
		''' row-creation path, not from callers.
		''' </summary>
		Protected Friend Sub New (ByVal rowBuilder As DataRowBuilder)
			MyBase.New(rowBuilder)
			' CType throws InvalidCastException if the builder belongs to any other table type, so
			' this row class only works inside CustomerDebtAgingTypedView.
			_parent = CType(Me.Table, CustomerDebtAgingTypedView)
		End Sub
		
		Public Property StrCustomerId() As System.String
			Get
				' The null test runs before the cast because converting DBNull to String with
				' CType would throw; a null cell yields whatever TypeDefaultValue supplies for
				' String instead.
				If Me.IsStrCustomerIdNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.StrCustomerIdColumn), System.String)
				End If
			End Get
			Set
				' Writes directly to the cell through the cached column, so the table's column
				' type and constraints decide whether the assignment is accepted.
				Me(_parent.StrCustomerIdColumn) = value
			End Set
		End Property
		
		Public Function IsStrCustomerIdNull() As Boolean
			Return Me.IsNull(_parent.StrCustomerIdColumn)
		End Function
		
		''' <summary>
		''' Stores DBNull rather than the type default, so afterwards IsStrCustomerIdNull returns
		''' True while the getter still hands back the default.
		''' </summary>
		Public Sub SetStrCustomerIdNull()
			Me(_parent.StrCustomerIdColumn) = System.Convert.DBNull
		End Sub
		
		Public Property StrCompanyNameEn() As System.String
			Get
				If Me.IsStrCompanyNameEnNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.StrCompanyNameEnColumn), System.String)
				End If
			End Get
			Set
				Me(_parent.StrCompanyNameEnColumn) = value
			End Set
		End Property
		
		Public Function IsStrCompanyNameEnNull() As Boolean
			Return Me.IsNull(_parent.StrCompanyNameEnColumn)
		End Function
		
		Public Sub SetStrCompanyNameEnNull()
			Me(_parent.StrCompanyNameEnColumn) = System.Convert.DBNull
		End Sub
		
		Public Property StrCompanyNameAr() As System.String
			Get
				If Me.IsStrCompanyNameArNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), System.String)
				Else
					Return CType(Me(_parent.StrCompanyNameArColumn), System.String)
				End If
			End Get
			Set
				Me(_parent.StrCompanyNameArColumn) = value
			End Set
		End Property
		
		Public Function IsStrCompanyNameArNull() As Boolean
			Return Me.IsNull(_parent.StrCompanyNameArColumn)
		End Function
		
		Public Sub SetStrCompanyNameArNull()
			Me(_parent.StrCompanyNameArColumn) = System.Convert.DBNull
		End Sub
		
		Public Property ThirtyOneToSixty() As System.Double
			Get
				' If this cell is DBNull, the getter returns the Double default from
				' TypeDefaultValue, identical to what a stored value equal to that default gives,
				' so only IsThirtyOneToSixtyNull tells a missing amount from a real one.
				If Me.IsThirtyOneToSixtyNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Double)), System.Double)
				Else
					' The cell holds a boxed Double here, so CType just unboxes it; a value of
					' another type would raise InvalidCastException.
					Return CType(Me(_parent.ThirtyOneToSixtyColumn), System.Double)
				End If
			End Get
			Set
				Me(_parent.ThirtyOneToSixtyColumn) = value
			End Set
		End Property
		
		Public Function IsThirtyOneToSixtyNull() As Boolean
			Return Me.IsNull(_parent.ThirtyOneToSixtyColumn)
		End Function
		
		Public Sub SetThirtyOneToSixtyNull()
			Me(_parent.ThirtyOneToSixtyColumn) = System.Convert.DBNull
		End Sub
		
		Public Property ZeroToThirty() As System.Double
			Get
				If Me.IsZeroToThirtyNull Then
					' The same null-to-default rule applies to every aging bucket, so adding
					' bucket getters across rows counts each missing amount as the type default.
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Double)), System.Double)
				Else
					Return CType(Me(_parent.ZeroToThirtyColumn), System.Double)
				End If
			End Get
			Set
				Me(_parent.ZeroToThirtyColumn) = value
			End Set
		End Property
		
		Public Function IsZeroToThirtyNull() As Boolean
			Return Me.IsNull(_parent.ZeroToThirtyColumn)
		End Function
		
		Public Sub SetZeroToThirtyNull()
			Me(_parent.ZeroToThirtyColumn) = System.Convert.DBNull
		End Sub
		
		Public Property SixtyOneToNinety() As System.Double
			Get
				If Me.IsSixtyOneToNinetyNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Double)), System.Double)
				Else
					Return CType(Me(_parent.SixtyOneToNinetyColumn), System.Double)
				End If
			End Get
			Set
				Me(_parent.SixtyOneToNinetyColumn) = value
			End Set
		End Property
		
		Public Function IsSixtyOneToNinetyNull() As Boolean
			Return Me.IsNull(_parent.SixtyOneToNinetyColumn)
		End Function
		
		Public Sub SetSixtyOneToNinetyNull()
			Me(_parent.SixtyOneToNinetyColumn) = System.Convert.DBNull
		End Sub
		
		Public Property NinetyOneToOneTwenty() As System.Double
			Get
				If Me.IsNinetyOneToOneTwentyNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Double)), System.Double)
				Else
					Return CType(Me(_parent.NinetyOneToOneTwentyColumn), System.Double)
				End If
			End Get
			Set
				Me(_parent.NinetyOneToOneTwentyColumn) = value
			End Set
		End Property
		
		Public Function IsNinetyOneToOneTwentyNull() As Boolean
			Return Me.IsNull(_parent.NinetyOneToOneTwentyColumn)
		End Function
		
		Public Sub SetNinetyOneToOneTwentyNull()
			Me(_parent.NinetyOneToOneTwentyColumn) = System.Convert.DBNull
		End Sub
		
		''' <summary>
		''' Holds the last aging bucket; the getter and setter follow the same null-to-default
		''' pattern as the other buckets.
		''' </summary>
		Public Property GreaterThanOneTwenty() As System.Double
			Get
				If Me.IsGreaterThanOneTwentyNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Double)), System.Double)
				Else
					Return CType(Me(_parent.GreaterThanOneTwentyColumn), System.Double)
				End If
			End Get
			Set
				Me(_parent.GreaterThanOneTwentyColumn) = value
			End Set
		End Property
		
		Public Function IsGreaterThanOneTwentyNull() As Boolean
			Return Me.IsNull(_parent.GreaterThanOneTwentyColumn)
		End Function
		
		Public Sub SetGreaterThanOneTwentyNull()
			Me(_parent.GreaterThanOneTwentyColumn) = System.Convert.DBNull
		End Sub
		
		Public Property TotalOutstanding() As System.Double
			Get
				' TotalOutstanding is read from its own column, not computed from the bucket
				' properties, so it can disagree with their sum if the source data does.
				If Me.IsTotalOutstandingNull Then
					Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Double)), System.Double)
				Else
					Return CType(Me(_parent.TotalOutstandingColumn), System.Double)
				End If
			End Get
			Set
				Me(_parent.TotalOutstandingColumn) = value
			End Set
		End Property
		
		Public Function IsTotalOutstandingNull() As Boolean
			Return Me.IsNull(_parent.TotalOutstandingColumn)
		End Function
		
		''' <summary>
		''' Clearing the total leaves the bucket cells unchanged; each one must be cleared through
		''' its own SetXNull.
		''' </summary>
		Public Sub SetTotalOutstandingNull()
			Me(_parent.TotalOutstandingColumn) = System.Convert.DBNull
		End Sub
	End Class
End Namespace
