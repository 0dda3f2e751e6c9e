' Wraps one record of the undeposited-payments typed view as a strongly typed DataRow, exposing
' each column as a property that reads and writes through the column objects of the owning
' UndepositedPaymentsTypedView table. Every column follows the same triple: a property whose
' getter substitutes a type default for DBNull, an IsXNull test, and a SetXNull method that stores
' DBNull. The row keeps a typed reference to its owning table, captured once in the constructor,
' and every accessor depends on that reference. Null state is visible only through the IsXNull
' methods, because no getter ever returns DBNull.
Imports System
Imports System.Data
Imports LORLETO.MelvoLor.DAL.HelperClasses
Namespace TypedViewClasses
    ''' <summary>
    ''' The constructor is Protected Friend, so rows can only be built by code in this assembly or
    ''' by derived types, and they need a DataRowBuilder, which the framework supplies when the
    ''' owning table creates a row.
    ''' </summary>
    Public Class UndepositedPaymentsRow
        Inherits DataRow

        ''' <summary>
        ''' Typed reference to the owning table, used to look up the DataColumn for every property;
        ''' each accessor depends on it having been set by the constructor.
        ''' </summary>
        Private _parent As UndepositedPaymentsTypedView

        Protected Friend Sub New(ByVal rowBuilder As DataRowBuilder)
            MyBase.New(rowBuilder)
            ' DirectCast requires Table to be an UndepositedPaymentsTypedView or a subclass of it,
            ' so a row built for any other table fails here with InvalidCastException instead of
            ' failing later inside a property.
            _parent = DirectCast(Table, UndepositedPaymentsTypedView)
        End Sub
        ''' <summary>
        ''' The getter returns the stored string, or the type default from TypeDefaultValue when the
        ''' column holds DBNull; the setter stores the value as given.
        ''' </summary>
        Public Property StrEntityType As String
            Get
                ' The null test must come first, because CType from DBNull to String throws
                ' InvalidCastException; without it, reading any unset column would fail.
                If IsStrEntityTypeNull() Then
                    Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
                Else
                    ' CType performs a runtime VB conversion of the boxed column value, so a value
                    ' of a compatible but different type is converted rather than rejected.
                    Return CType(Me(_parent.StrEntityTypeColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(_parent.StrEntityTypeColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Use this method rather than the property to tell a missing value from one equal to the
        ''' default, since the getter returns the same result for both.
        ''' </summary>
        Public Function IsStrEntityTypeNull() As Boolean
            Return Me.IsNull(_parent.StrEntityTypeColumn)
        End Function
        Public Sub SetStrEntityTypeNull()
            ' Convert.DBNull is DBNull.Value; after this call IsStrEntityTypeNull returns True and
            ' the getter falls back to the default.
            Me(_parent.StrEntityTypeColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' The transaction date uses the same pattern; a DBNull date reads back as whatever
        ''' TypeDefaultValue yields for DateTime, so date filters or comparisons should check
        ''' IsDtmTrxDateNull first.
        ''' </summary>
        Public Property DtmTrxDate As Date
            Get
                If IsDtmTrxDateNull() Then
                    Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.DateTime)), Date)
                Else
                    Return CType(Me(_parent.DtmTrxDateColumn), Date)
                End If
            End Get
            Set(ByVal value As Date)
                ' Date is the VB alias of System.DateTime, which matches the type passed to
                ' TypeDefaultValue in the getter.
                Me(_parent.DtmTrxDateColumn) = value
            End Set
        End Property
        Public Function IsDtmTrxDateNull() As Boolean
            Return Me.IsNull(_parent.DtmTrxDateColumn)
        End Function
        ''' <summary>
        ''' Clearing the date this way is the only way to make IsDtmTrxDateNull return True, because
        ''' assigning through the Date-typed property always stores a real date.
        ''' </summary>
        Public Sub SetDtmTrxDateNull()
            Me(_parent.DtmTrxDateColumn) = System.Convert.DBNull
        End Sub
        Public Property StrTrxNo As String
            Get
                If IsStrTrxNoNull() Then
                    Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
                Else
                    Return CType(Me(_parent.StrTrxNoColumn), String)
                End If
            End Get
            Set(ByVal value As String)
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
        ''' Exposed as Double; reads convert the stored value with CType, so totals computed from
        ''' this property use binary floating-point arithmetic.
        ''' </summary>
        Public Property DecTrxAmount As Double
            Get
                If IsDecTrxAmountNull() Then
                    ' For a DBNull amount the getter yields the Double default from
                    ' TypeDefaultValue, so summing amounts across rows treats every missing amount
                    ' as that default unless IsDecTrxAmountNull is checked.
                    Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Double)), Double)
                Else
                    Return CType(Me(_parent.DecTrxAmountColumn), Double)
                End If
            End Get
            Set(ByVal value As Double)
                Me(_parent.DecTrxAmountColumn) = value
            End Set
        End Property
        Public Function IsDecTrxAmountNull() As Boolean
            Return Me.IsNull(_parent.DecTrxAmountColumn)
        End Function
        Public Sub SetDecTrxAmountNull()
            Me(_parent.DecTrxAmountColumn) = System.Convert.DBNull
        End Sub
        Public Property StrCustomerId As String
            Get
                If IsStrCustomerIdNull() Then
                    Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
                Else
                    Return CType(Me(_parent.StrCustomerIdColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(_parent.StrCustomerIdColumn) = value
            End Set
        End Property
        Public Function IsStrCustomerIdNull() As Boolean
            Return Me.IsNull(_parent.StrCustomerIdColumn)
        End Function
        Public Sub SetStrCustomerIdNull()
            Me(_parent.StrCustomerIdColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Flags follow the same pattern; a DBNull flag reads as the Boolean default, so a filter
        ''' on this property can't separate an unset flag from one explicitly set to the same value.
        ''' </summary>
        Public Property BlnPosted As Boolean
            Get
                If IsBlnPostedNull() Then
                    Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Boolean)), Boolean)
                Else
                    Return CType(Me(_parent.BlnPostedColumn), Boolean)
                End If
            End Get
            Set(ByVal value As Boolean)
                ' A Boolean assignment always stores a real value, so the only way back to the
                ' unset state is SetBlnPostedNull.
                Me(_parent.BlnPostedColumn) = value
            End Set
        End Property
        Public Function IsBlnPostedNull() As Boolean
            Return Me.IsNull(_parent.BlnPostedColumn)
        End Function
        Public Sub SetBlnPostedNull()
            ' After this call the flag reports null through IsBlnPostedNull while the property
            ' still returns a Boolean.
            Me(_parent.BlnPostedColumn) = System.Convert.DBNull
        End Sub
        Public Property BlnVoid As Boolean
            Get
                If IsBlnVoidNull() Then
                    Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Boolean)), Boolean)
                Else
                    Return CType(Me(_parent.BlnVoidColumn), Boolean)
                End If
            End Get
            Set(ByVal value As Boolean)
                Me(_parent.BlnVoidColumn) = value
            End Set
        End Property
        Public Function IsBlnVoidNull() As Boolean
            Return Me.IsNull(_parent.BlnVoidColumn)
        End Function
        Public Sub SetBlnVoidNull()
            Me(_parent.BlnVoidColumn) = System.Convert.DBNull
        End Sub
        Public Property BlnAllocated As Boolean
            Get
                If IsBlnAllocatedNull() Then
                    Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Boolean)), Boolean)
                Else
                    Return CType(Me(_parent.BlnAllocatedColumn), Boolean)
                End If
            End Get
            Set(ByVal value As Boolean)
                Me(_parent.BlnAllocatedColumn) = value
            End Set
        End Property
        Public Function IsBlnAllocatedNull() As Boolean
            Return Me.IsNull(_parent.BlnAllocatedColumn)
        End Function
        Public Sub SetBlnAllocatedNull()
            Me(_parent.BlnAllocatedColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' The deposited flag behaves like the other flags; code that selects rows needing a
        ''' deposit must decide for itself how an unset flag counts, for example by testing
        ''' IsBlnDepositedNull before reading it.
        ''' </summary>
        Public Property BlnDeposited As Boolean
            Get
                If IsBlnDepositedNull() Then
                    Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Boolean)), Boolean)
                Else
                    Return CType(Me(_parent.BlnDepositedColumn), Boolean)
                End If
            End Get
            Set(ByVal value As Boolean)
                Me(_parent.BlnDepositedColumn) = value
            End Set
        End Property
        Public Function IsBlnDepositedNull() As Boolean
            Return Me.IsNull(_parent.BlnDepositedColumn)
        End Function
        Public Sub SetBlnDepositedNull()
            Me(_parent.BlnDepositedColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' A string identifier of a bank deposit; like the other strings, DBNull reads as the
        ''' String default, so test IsStrBankDepositIdNull rather than inspecting the returned
        ''' string.
        ''' </summary>
        Public Property StrBankDepositId As String
            Get
                If IsStrBankDepositIdNull() Then
                    Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
                Else
                    Return CType(Me(_parent.StrBankDepositIdColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(_parent.StrBankDepositIdColumn) = value
            End Set
        End Property
        Public Function IsStrBankDepositIdNull() As Boolean
            Return Me.IsNull(_parent.StrBankDepositIdColumn)
        End Function
        Public Sub SetStrBankDepositIdNull()
            Me(_parent.StrBankDepositIdColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' The En and Ar columns come in pairs (company name, payment type, transaction type); each
        ''' side is stored and null-tracked on its own, so setting or clearing one never affects the
        ''' other.
        ''' </summary>
        Public Property StrCompanyNameEn As String
            Get
                If IsStrCompanyNameEnNull() Then
                    Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
                Else
                    Return CType(Me(_parent.StrCompanyNameEnColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(_parent.StrCompanyNameEnColumn) = value
            End Set
        End Property
        Public Function IsStrCompanyNameEnNull() As Boolean
            Return Me.IsNull(_parent.StrCompanyNameEnColumn)
        End Function
        Public Sub SetStrCompanyNameEnNull()
            Me(_parent.StrCompanyNameEnColumn) = System.Convert.DBNull
        End Sub
        Public Property StrCompanyNameAr As String
            Get
                If IsStrCompanyNameArNull() Then
                    Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
                Else
                    Return CType(Me(_parent.StrCompanyNameArColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(_parent.StrCompanyNameArColumn) = value
            End Set
        End Property
        Public Function IsStrCompanyNameArNull() As Boolean
            Return Me.IsNull(_parent.StrCompanyNameArColumn)
        End Function
        Public Sub SetStrCompanyNameArNull()
            Me(_parent.StrCompanyNameArColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Integer identifier; CType to Integer on read applies VB conversion rules, so a stored
        ''' non-integer numeric value is rounded, with halves going to the even integer, rather than
        ''' truncated, and a value outside the Integer range throws OverflowException.
        ''' </summary>
        Public Property IntPaymentTypeId As Integer
            Get
                If IsIntPaymentTypeIdNull() Then
                    Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.Int32)), Integer)
                Else
                    Return CType(Me(_parent.IntPaymentTypeIdColumn), Integer)
                End If
            End Get
            Set(ByVal value As Integer)
                Me(_parent.IntPaymentTypeIdColumn) = value
            End Set
        End Property
        Public Function IsIntPaymentTypeIdNull() As Boolean
            Return Me.IsNull(_parent.IntPaymentTypeIdColumn)
        End Function
        Public Sub SetIntPaymentTypeIdNull()
            Me(_parent.IntPaymentTypeIdColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' The cheque number is kept as a string; like the other strings, it is returned exactly as
        ''' stored, with no trimming or format check.
        ''' </summary>
        Public Property StrChequeNo As String
            Get
                If IsStrChequeNoNull() Then
                    Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
                Else
                    Return CType(Me(_parent.StrChequeNoColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(_parent.StrChequeNoColumn) = value
            End Set
        End Property
        Public Function IsStrChequeNoNull() As Boolean
            Return Me.IsNull(_parent.StrChequeNoColumn)
        End Function
        Public Sub SetStrChequeNoNull()
            Me(_parent.StrChequeNoColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' The payment type name pair is independent of IntPaymentTypeId inside this row, so
        ''' changing the id through the property does not update either name.
        ''' </summary>
        Public Property StrPaymentTypeEn As String
            Get
                If IsStrPaymentTypeEnNull() Then
                    Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
                Else
                    Return CType(Me(_parent.StrPaymentTypeEnColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(_parent.StrPaymentTypeEnColumn) = value
            End Set
        End Property
        Public Function IsStrPaymentTypeEnNull() As Boolean
            Return Me.IsNull(_parent.StrPaymentTypeEnColumn)
        End Function
        Public Sub SetStrPaymentTypeEnNull()
            Me(_parent.StrPaymentTypeEnColumn) = System.Convert.DBNull
        End Sub
        Public Property StrPaymentTypeAr As String
            Get
                If IsStrPaymentTypeArNull() Then
                    Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
                Else
                    Return CType(Me(_parent.StrPaymentTypeArColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(_parent.StrPaymentTypeArColumn) = value
            End Set
        End Property
        Public Function IsStrPaymentTypeArNull() As Boolean
            Return Me.IsNull(_parent.StrPaymentTypeArColumn)
        End Function
        Public Sub SetStrPaymentTypeArNull()
            Me(_parent.StrPaymentTypeArColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' The transaction type names follow the same En/Ar string pattern and use the same
        ''' DBNull-to-default substitution on read.
        ''' </summary>
        Public Property StrTransactionTypeEn As String
            Get
                If IsStrTransactionTypeEnNull() Then
                    Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
                Else
                    Return CType(Me(_parent.StrTransactionTypeEnColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(_parent.StrTransactionTypeEnColumn) = value
            End Set
        End Property
        Public Function IsStrTransactionTypeEnNull() As Boolean
            Return Me.IsNull(_parent.StrTransactionTypeEnColumn)
        End Function
        Public Sub SetStrTransactionTypeEnNull()
            Me(_parent.StrTransactionTypeEnColumn) = System.Convert.DBNull
        End Sub
        Public Property StrTransactionTypeAr As String
            Get
                If IsStrTransactionTypeArNull() Then
                    Return CType(TypeDefaultValue.GetDefaultValue(GetType(System.String)), String)
                Else
                    Return CType(Me(_parent.StrTransactionTypeArColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(_parent.StrTransactionTypeArColumn) = value
            End Set
        End Property
        Public Function IsStrTransactionTypeArNull() As Boolean
            Return Me.IsNull(_parent.StrTransactionTypeArColumn)
        End Function
        ''' <summary>
        ''' Like every SetXNull here, this writes through the DataRow indexer, so the table's usual
        ''' column-change events and row-state tracking apply, and the row state changes the same
        ''' way a property assignment would change it.
        ''' </summary>
        Public Sub SetStrTransactionTypeArNull()
            Me(_parent.StrTransactionTypeArColumn) = System.Convert.DBNull
        End Sub
    End Class
End Namespace
