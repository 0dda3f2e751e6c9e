' Adds payment type names and a transaction type description to a bank deposit line. The
' description is found by turning the line's StrEntityType into a TransactionTypeEntity key.
' Constructors take a string guid as the key and pass through to the base entity.
Imports System.Runtime.Serialization

Namespace EntityClasses
    <Serializable()>
    Public Class BankDepositDetailEntity
        Inherits BankDepositDetailEntityBase
#Region "Class Member Declarations"

#End Region

#Region "Class Property Declarations"

        ''' <summary>
        ''' Taken as stored from the related PaymentType; the Ar variant below reads the Arabic
        ''' name.
        ''' </summary>
        Public ReadOnly Property mStrPaymentTypeEn() As String
            Get
                Return Me.PaymentType.StrPaymentTypeEn
            End Get
        End Property

        Public ReadOnly Property mStrPaymentTypeAr() As String
            Get
                Return Me.PaymentType.StrPaymentTypeAr
            End Get
        End Property

        Public ReadOnly Property StrTrxTypeDescriptionAr() As String
            Get
                Dim objTransactionType As TransactionTypeEntity
                Dim tmpStrEntityType As String
                ' Removes every occurrence of "Entity", matched case-sensitively, from the stored
                ' type name. For example, "BankDepositEntity" becomes "BankDeposit", which is then
                ' used as the transaction type key. A name without "Entity" is used unchanged.
                If (Me.StrEntityType.Contains("Entity")) Then
                    tmpStrEntityType = Me.StrEntityType.Replace("Entity", "")
                Else
                    tmpStrEntityType = Me.StrEntityType
                End If
                ' A key that matches no row leaves the entity IsNew, which is reported as "Type
                ' NOT Found!".
                objTransactionType = New TransactionTypeEntity(tmpStrEntityType)
                If objTransactionType.IsNew Then
                    Return "Type NOT Found!"
                End If
                Return objTransactionType.StrDescriptionAr
            End Get
        End Property

        Public ReadOnly Property StrTrxTypeDescriptionEn() As String
            Get
                Dim objTransactionType As TransactionTypeEntity
                Dim tmpStrEntityType As String
                ' Derives the key the same way as the Arabic version. The two must stay in step so
                ' both languages resolve the same transaction type.
                If (Me.StrEntityType.Contains("Entity")) Then
                    tmpStrEntityType = Me.StrEntityType.Replace("Entity", "")
                Else
                    tmpStrEntityType = Me.StrEntityType
                End If
                objTransactionType = New TransactionTypeEntity(tmpStrEntityType)
                If objTransactionType.IsNew Then
                    Return "Type NOT Found!"
                End If
                Return objTransactionType.StrDescriptionEn
            End Get
        End Property

#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal guid As String)
            MyBase.New(guid)
        End Sub

        Public Sub New(ByVal guid As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(guid, prefetchPathToUse)
        End Sub

        Public Sub New(ByVal guid As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(guid, validator)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
