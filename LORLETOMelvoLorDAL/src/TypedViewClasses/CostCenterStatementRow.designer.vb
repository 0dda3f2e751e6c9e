Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports System

Namespace TypedViewClasses
	''' <summary>Represents a strongly typed in-memory cache of data coming from the CostCenterStatement view.</summary>
	Public Class CostCenterStatementRow
		Inherits Global.System.Data.DataRow
		
		Private _parent As CostCenterStatementTypedView
		
		Protected Friend Sub New(ByVal rowBuilder As Global.System.Data.DataRowBuilder)
			MyBase.New(rowBuilder)
            _parent = CType(Me.Table, CostCenterStatementTypedView)
		End Sub
		
		''' <summary>Represents the column StrEntityType in the line item data set.</summary>
        Public Property StrEntityType() As String
            Get
                If Me.IsStrEntityTypeNull Then
                    Return TypeDefaultValue.GetDefaultValue(GetType(System.String))
                Else
                    Return CType(Me(_parent.StrEntityTypeColumn), String)
                End If
            
            End Get
            Set
                Me(_parent.StrEntityTypeColumn) = value
            End Set
        End Property
		
		''' <summary>Returns true if the value inside field StrEntityType is the DBNull value.</summary>
		Public Function IsStrEntityTypeNull() As System.Boolean
			Return Me.IsNull(_parent.StrEntityTypeColumn)
		End Function
		
		''' <summary>Assigns the database NULL value to the field StrEntityType.</summary>
		Public Sub SetStrEntityTypeNull()
			Me(_parent.StrEntityTypeColumn) = Global.System.Convert.DBNull
		End Sub
		
		''' <summary>Represents the column DtmDate in the line item data set.</summary>
		Public Property DtmDate() As System.DateTime
			Get
                If Me.IsDtmDateNull Then
                    Return TypeDefaultValue.GetDefaultValue(GetType(System.DateTime))
                Else
                    Return CType(Me(_parent.DtmDateColumn), System.DateTime)
                End If
			End Get
			Set
				Me(_parent.DtmDateColumn) = value
			End Set
		End Property
		
		''' <summary>Returns true if the value inside field DtmDate is the DBNull value.</summary>
		Public Function IsDtmDateNull() As System.Boolean
			Return Me.IsNull(_parent.DtmDateColumn)
		End Function
		
		''' <summary>Assigns the database NULL value to the field DtmDate.</summary>
		Public Sub SetDtmDateNull()
			Me(_parent.DtmDateColumn) = Global.System.Convert.DBNull
		End Sub
		
		''' <summary>Represents the column StrTransactionId in the line item data set.</summary>
        Public Property StrTransactionId() As String
            Get
                If Me.IsStrTransactionIdNull Then
                    Return TypeDefaultValue.GetDefaultValue(GetType(System.String))
                Else
                    Return CType(Me(_parent.StrTransactionIdColumn), String)
                End If
            
            End Get
            Set
                Me(_parent.StrTransactionIdColumn) = value
            End Set
        End Property
		
		''' <summary>Returns true if the value inside field StrTransactionId is the DBNull value.</summary>
		Public Function IsStrTransactionIdNull() As System.Boolean
			Return Me.IsNull(_parent.StrTransactionIdColumn)
		End Function
		
		''' <summary>Assigns the database NULL value to the field StrTransactionId.</summary>
		Public Sub SetStrTransactionIdNull()
			Me(_parent.StrTransactionIdColumn) = Global.System.Convert.DBNull
		End Sub
		
		''' <summary>Represents the column IntTransactionLineNo in the line item data set.</summary>
		Public Property IntTransactionLineNo() As System.Int32
			Get
                If Me.IsIntTransactionLineNoNull Then
                    Return TypeDefaultValue.GetDefaultValue(GetType(System.Int32))
                Else

                    Return CType(Me(_parent.IntTransactionLineNoColumn), System.Int32)
                End If

			End Get
			Set
				Me(_parent.IntTransactionLineNoColumn) = value
			End Set
		End Property
		
		''' <summary>Returns true if the value inside field IntTransactionLineNo is the DBNull value.</summary>
		Public Function IsIntTransactionLineNoNull() As System.Boolean
			Return Me.IsNull(_parent.IntTransactionLineNoColumn)
		End Function
		
		''' <summary>Assigns the database NULL value to the field IntTransactionLineNo.</summary>
		Public Sub SetIntTransactionLineNoNull()
			Me(_parent.IntTransactionLineNoColumn) = Global.System.Convert.DBNull
		End Sub
		
		''' <summary>Represents the column StrCostCenterId in the line item data set.</summary>
        Public Property StrCostCenterId() As String
            Get
                If Me.IsStrCostCenterIdNull Then
                    Return TypeDefaultValue.GetDefaultValue(GetType(System.String))
                Else
                    Return CType(Me(_parent.StrCostCenterIdColumn), String)
                End If
            
            End Get
            Set
                Me(_parent.StrCostCenterIdColumn) = value
            End Set
        End Property
		
		''' <summary>Returns true if the value inside field StrCostCenterId is the DBNull value.</summary>
		Public Function IsStrCostCenterIdNull() As System.Boolean
			Return Me.IsNull(_parent.StrCostCenterIdColumn)
		End Function
		
		''' <summary>Assigns the database NULL value to the field StrCostCenterId.</summary>
		Public Sub SetStrCostCenterIdNull()
			Me(_parent.StrCostCenterIdColumn) = Global.System.Convert.DBNull
		End Sub
		
		''' <summary>Represents the column StrAccountId in the line item data set.</summary>
        Public Property StrAccountId() As String
            Get
                If Me.IsStrAccountIdNull Then
                    Return TypeDefaultValue.GetDefaultValue(GetType(System.String))
                Else
                    Return CType(Me(_parent.StrAccountIdColumn), String)
                End If
            
            End Get
            Set
                Me(_parent.StrAccountIdColumn) = value
            End Set
        End Property
		
		''' <summary>Returns true if the value inside field StrAccountId is the DBNull value.</summary>
		Public Function IsStrAccountIdNull() As System.Boolean
			Return Me.IsNull(_parent.StrAccountIdColumn)
		End Function
		
		''' <summary>Assigns the database NULL value to the field StrAccountId.</summary>
		Public Sub SetStrAccountIdNull()
			Me(_parent.StrAccountIdColumn) = Global.System.Convert.DBNull
		End Sub
		
		''' <summary>Represents the column StrDescriptionEn in the line item data set.</summary>
        Public Property StrDescriptionEn() As String
            Get
                If Me.IsStrDescriptionEnNull Then
                    Return TypeDefaultValue.GetDefaultValue(GetType(System.String))
                Else
                    Return CType(Me(_parent.StrDescriptionEnColumn), String)
                End If
            
            End Get
            Set
                Me(_parent.StrDescriptionEnColumn) = value
            End Set
        End Property
		
		''' <summary>Returns true if the value inside field StrDescriptionEn is the DBNull value.</summary>
		Public Function IsStrDescriptionEnNull() As System.Boolean
			Return Me.IsNull(_parent.StrDescriptionEnColumn)
		End Function
		
		''' <summary>Assigns the database NULL value to the field StrDescriptionEn.</summary>
		Public Sub SetStrDescriptionEnNull()
			Me(_parent.StrDescriptionEnColumn) = Global.System.Convert.DBNull
		End Sub
		
		''' <summary>Represents the column StrDescriptionAr in the line item data set.</summary>
        Public Property StrDescriptionAr() As String
            Get
                If Me.IsStrDescriptionArNull Then
                    Return TypeDefaultValue.GetDefaultValue(GetType(System.String))
                Else
                    Return CType(Me(_parent.StrDescriptionArColumn), String)
                End If
            
            End Get
            Set
                Me(_parent.StrDescriptionArColumn) = value
            End Set
        End Property
		
		''' <summary>Returns true if the value inside field StrDescriptionAr is the DBNull value.</summary>
		Public Function IsStrDescriptionArNull() As System.Boolean
			Return Me.IsNull(_parent.StrDescriptionArColumn)
		End Function
		
		''' <summary>Assigns the database NULL value to the field StrDescriptionAr.</summary>
		Public Sub SetStrDescriptionArNull()
			Me(_parent.StrDescriptionArColumn) = Global.System.Convert.DBNull
		End Sub
		
		''' <summary>Represents the column DecAmount in the line item data set.</summary>
		Public Property DecAmount() As System.Double
			Get
                If Me.IsDecAmountNull Then
                    Return TypeDefaultValue.GetDefaultValue(GetType(System.Double))
                Else
                    Return CType(Me(_parent.DecAmountColumn), System.Double)
                End If
			End Get
			Set
				Me(_parent.DecAmountColumn) = value
			End Set
		End Property
		
		''' <summary>Returns true if the value inside field DecAmount is the DBNull value.</summary>
		Public Function IsDecAmountNull() As System.Boolean
			Return Me.IsNull(_parent.DecAmountColumn)
		End Function
		
		''' <summary>Assigns the database NULL value to the field DecAmount.</summary>
		Public Sub SetDecAmountNull()
			Me(_parent.DecAmountColumn) = Global.System.Convert.DBNull
		End Sub
		
		''' <summary>Represents the column IntAmountType in the line item data set.</summary>
        Public Property IntAmountType() As System.Byte
            Get
                If Me.IsIntAmountTypeNull Then
                    Return TypeDefaultValue.GetDefaultValue(GetType(System.Byte))
                Else

                    Return CType(Me(_parent.IntAmountTypeColumn), System.Byte)
                End If

            End Get
            Set
                Me(_parent.IntAmountTypeColumn) = value
            End Set
        End Property
		
		''' <summary>Returns true if the value inside field IntAmountType is the DBNull value.</summary>
		Public Function IsIntAmountTypeNull() As System.Boolean
			Return Me.IsNull(_parent.IntAmountTypeColumn)
		End Function
		
		''' <summary>Assigns the database NULL value to the field IntAmountType.</summary>
		Public Sub SetIntAmountTypeNull()
			Me(_parent.IntAmountTypeColumn) = Global.System.Convert.DBNull
		End Sub
		
		''' <summary>Represents the column BlnVoid in the line item data set.</summary>
        Public Property BlnVoid() As System.Boolean
            Get
                If Me.IsBlnVoidNull Then
                    Return TypeDefaultValue.GetDefaultValue(GetType(System.Boolean))
                Else
                    Return CType(Me(_parent.BlnVoidColumn), System.Boolean)
                End If
            End Get
            Set
                Me(_parent.BlnVoidColumn) = value
            End Set
        End Property
		
		''' <summary>Returns true if the value inside field BlnVoid is the DBNull value.</summary>
		Public Function IsBlnVoidNull() As System.Boolean
			Return Me.IsNull(_parent.BlnVoidColumn)
		End Function
		
		''' <summary>Assigns the database NULL value to the field BlnVoid.</summary>
		Public Sub SetBlnVoidNull()
			Me(_parent.BlnVoidColumn) = Global.System.Convert.DBNull
		End Sub
		
		''' <summary>Represents the column BlnPosted in the line item data set.</summary>
        Public Property BlnPosted() As System.Boolean
            Get
                If Me.IsBlnPostedNull Then
                    Return TypeDefaultValue.GetDefaultValue(GetType(System.Boolean))
                Else

                    Return CType(Me(_parent.BlnPostedColumn), System.Boolean)
                End If
            End Get
            Set
                Me(_parent.BlnPostedColumn) = value
            End Set
        End Property
		
		''' <summary>Returns true if the value inside field BlnPosted is the DBNull value.</summary>
		Public Function IsBlnPostedNull() As System.Boolean
			Return Me.IsNull(_parent.BlnPostedColumn)
		End Function
		
		''' <summary>Assigns the database NULL value to the field BlnPosted.</summary>
		Public Sub SetBlnPostedNull()
			Me(_parent.BlnPostedColumn) = Global.System.Convert.DBNull
		End Sub
		
		''' <summary>Represents the column StrTransactionTypeEn in the line item data set.</summary>
		Public Property StrTransactionTypeEn() As String
			Get
                If Me.IsStrTransactionTypeEnNull Then
                    Return TypeDefaultValue.GetDefaultValue(GetType(System.String))
                Else
                    Return CType(Me(_parent.StrTransactionTypeEnColumn), String)
                End If
			End Get
			Set
				Me(_parent.StrTransactionTypeEnColumn) = value
			End Set
		End Property
		
		''' <summary>Returns true if the value inside field StrTransactionTypeEn is the DBNull value.</summary>
		Public Function IsStrTransactionTypeEnNull() As System.Boolean
			Return Me.IsNull(_parent.StrTransactionTypeEnColumn)
		End Function
		
		''' <summary>Assigns the database NULL value to the field StrTransactionTypeEn.</summary>
		Public Sub SetStrTransactionTypeEnNull()
			Me(_parent.StrTransactionTypeEnColumn) = Global.System.Convert.DBNull
		End Sub
		
		''' <summary>Represents the column StrTransactionTypeAr in the line item data set.</summary>
		Public Property StrTransactionTypeAr() As String
			Get
                If Me.IsStrTransactionTypeArNull Then
                    Return TypeDefaultValue.GetDefaultValue(GetType(System.String))
                Else
                    Return CType(Me(_parent.StrTransactionTypeArColumn), String)
                End If
			End Get
			Set
				Me(_parent.StrTransactionTypeArColumn) = value
			End Set
		End Property
		
		''' <summary>Returns true if the value inside field StrTransactionTypeAr is the DBNull value.</summary>
		Public Function IsStrTransactionTypeArNull() As System.Boolean
			Return Me.IsNull(_parent.StrTransactionTypeArColumn)
		End Function
		
		''' <summary>Assigns the database NULL value to the field StrTransactionTypeAr.</summary>
		Public Sub SetStrTransactionTypeArNull()
			Me(_parent.StrTransactionTypeArColumn) = Global.System.Convert.DBNull
		End Sub
		
	End Class
	
End Namespace
