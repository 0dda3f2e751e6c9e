Imports System.Runtime.Serialization

Namespace EntityClasses
  ''' <summary>
  ''' Entity class which represents the entity 'ReceiptVoucher'.<br/><br/>
  ''' </summary>
  <Serializable()> _
  Public Class ReceiptVoucherEntity
    Inherits ReceiptVoucherEntityBase
#Region "Class Member Declarations"
#End Region

    ''' <summary>
    ''' Uses only the English description. A missing description, a main account or an inactive
    ''' account all give "Account NOT Found!".
    ''' </summary>
    Public ReadOnly Property StrAccountDescription() As String
      Get
        If String.IsNullOrEmpty(Me.Account.StrDescriptionEn) Then
          Return "Account NOT Found!"
        Else
          If Me.Account.BlnMain = True OrElse Me.Account.BlnActive = False Then
            Return "Account NOT Found!"
          End If

          Return Me.Account.StrDescriptionEn
        End If
      End Get
    End Property

    ''' <summary>
    ''' Returns 0 in the same three cases in which StrAccountDescription reports the account
    ''' missing. Zero therefore does not tell a hidden account from a settled one.
    ''' </summary>
    Public ReadOnly Property DecAccountBalance() As Double
      Get
        If String.IsNullOrEmpty(Me.Account.StrDescriptionEn) Then
          Return 0
        Else
          If Me.Account.BlnMain = True OrElse Me.Account.BlnActive = False Then
            Return 0
          End If

          ' Type 1 gives debit minus credit, and any other type gives credit minus debit. For
          ' example, debit 200 and credit 500 give -300 for type 1 and 300 otherwise.
          If Me.Account.IntAccountType = 1 Then
            Return Me.Account.DecTotalDebit - Me.Account.DecTotalCredit
          Else
            Return Me.Account.DecTotalCredit - Me.Account.DecTotalDebit
          End If
        End If
      End Get
    End Property

    ''' <summary>
    ''' CTor
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' CTor
    ''' </summary>
    ''' <param name="strReceiptVoucherId">PK Value for ReceiptVoucher which data should be fetched into this ReceiptVoucher object</param>
    Public Sub New(ByVal strReceiptVoucherId As System.String)
      ' The detail entity's key pairs an id of this same name with a line number.
      MyBase.New(strReceiptVoucherId)
    End Sub

    ''' <summary>
    ''' CTor
    ''' </summary>
    ''' <param name="strReceiptVoucherId">PK Value for ReceiptVoucher which data should be fetched into this ReceiptVoucher object</param>
    ''' <param name="prefetchPathToUse">Prefetch path to use</param>
    Public Sub New(ByVal strReceiptVoucherId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
      MyBase.New(strReceiptVoucherId, prefetchPathToUse)
    End Sub

    ''' <summary>
    ''' CTor
    ''' </summary>
    ''' <param name="strReceiptVoucherId">PK Value for ReceiptVoucher which data should be fetched into this ReceiptVoucher object</param>
    ''' <param name="validator">The custom validator object for this ReceiptVoucherEntity</param>
    Public Sub New(ByVal strReceiptVoucherId As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
      MyBase.New(strReceiptVoucherId, validator)
    End Sub

    ''' <summary>
    ''' Protected CTor for deserialization
    ''' </summary>
    ''' <param name="info"></param>
    ''' <param name="context"></param>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      ' Deserialization constructor, found by its signature. Keep the signature as is.
      MyBase.New(info, context)


    End Sub


  End Class
End Namespace
