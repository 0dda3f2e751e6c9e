Imports LORLETO.MelvoLor.DAL.FactoryClasses
Namespace EntityClasses
    ''' <summary>Entity class which represents the entity 'Withdrawal'.<br/><br/></summary>
    <Serializable()> _
    Public Class WithdrawalEntity
        Inherits WithdrawalEntityBase
#Region "Class Member Declarations"

#End Region

        ''' <summary>CTor</summary>
        Public Sub New()
            ' Each constructor only forwards to the base class. Fetching by primary key,
            ' prefetching and validation all happen there.
            MyBase.New()
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="strWithdrawalId">PK value for Withdrawal which data should be fetched into this Withdrawal object</param>
        Public Sub New(ByVal strWithdrawalId As String)
            MyBase.New(strWithdrawalId)
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="strWithdrawalId">PK value for Withdrawal which data should be fetched into this Withdrawal object</param>
        ''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
        Public Sub New(ByVal strWithdrawalId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            MyBase.New(strWithdrawalId, prefetchPathToUse)
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="strWithdrawalId">PK value for Withdrawal which data should be fetched into this Withdrawal object</param>
        ''' <param name="validator">The custom validator object for this WithdrawalEntity</param>
        Public Sub New(ByVal strWithdrawalId As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New(strWithdrawalId, validator)
        End Sub

        ''' <summary>Protected CTor for deserialization</summary>
        ''' <param name="info"></param>
        ''' <param name="context"></param>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' A type marked Serializable needs this constructor so it can be rebuilt from a
            ' stream. Removing it breaks deserialization.
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' Description of Bank Account in English
        ''' </summary>
        Public ReadOnly Property StrBankAccountDescriptionEn() As String
            Get
                ' Reads through the related BankAccount record without a check for Nothing. The
                ' related record must be present before this is read.
                Return BankAccount.StrDescriptionEn
            End Get
        End Property
        ''' <summary>
        ''' Description of Bank Account in Arabic
        ''' </summary>
        Public ReadOnly Property StrBankAccountDescriptionAr() As String
            Get
                Return BankAccount.StrDescriptionAr
            End Get
        End Property

        ''' <summary>
        ''' Description of Cash Account in English
        ''' </summary>
        Public ReadOnly Property StrCashAccountDescriptionEn() As String
            Get
                ' Reads through the related CashAccount record. As with the bank account text,
                ' that record must be present.
                Return CashAccount.StrDescriptionEn
            End Get
        End Property
        ''' <summary>
        ''' Description of Cash Account in Arabic
        ''' </summary>
        Public ReadOnly Property StrCashAccountDescriptionAr() As String
            Get
                Return CashAccount.StrDescriptionAr
            End Get
        End Property

        ''' <summary>
        ''' Description of Payee En
        ''' </summary>
        Public ReadOnly Property StrPayeeEn() As String
            Get
                ' Reads through the related Payee record. That record must be present before this
                ' is read.
                Return Payee.StrPayeeEn
            End Get
        End Property
        ''' <summary>
        ''' Description of Payee Ar
        ''' </summary>
        Public ReadOnly Property StrPayeeAr() As String
            Get
                Return Payee.StrPayeeAr
            End Get
        End Property

        ''' <summary>
        ''' The text comes from the related PaymentType record, not from a field of the withdrawal.
        ''' The name is kept as it stands.
        ''' </summary>
        Public ReadOnly Property mStrWithdrawalTypeEn() As String
            Get
                Return PaymentType.StrPaymentTypeEn
            End Get
        End Property

        ''' <summary>
        ''' The Arabic counterpart of mStrWithdrawalTypeEn. It also reads the related PaymentType
        ''' record, which must be present.
        ''' </summary>
        Public ReadOnly Property mStrWithdrawalTypeAr() As String
            Get
                Return PaymentType.StrPaymentTypeAr
            End Get
        End Property

#Region "Class Property Declarations"

#End Region

#Region "Custom Properties"

#End Region

#Region "Class Method Declarations"
#End Region

#Region "Custom Methods"

#End Region

#Region "Included code"

#End Region

    End Class
End Namespace
