Imports System.Runtime.Serialization

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'PospaymentDetail'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class PospaymentDetailEntity
		Inherits PospaymentDetailEntityBase
#Region "Class Member Declarations"
		#End Region

    ''' <summary>
    ''' Overloads means this hides any base member with the same name and signature instead of
    ''' overriding it. A null or empty payment type name becomes "Payment Method NOT Found!".
    ''' </summary>
    Public Overloads ReadOnly Property StrPaymentMethodNameEn() As String
      Get
      Return If(String.IsNullOrEmpty(Me.PaymentType.StrPaymentTypeEn), "Payment Method NOT Found!", Me.PaymentType.StrPaymentTypeEn)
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
		''' <param name="strPosid">PK Value for PospaymentDetail which data should be fetched into this PospaymentDetail object</param>
		''' <param name="intPaymentMethodId">PK Value for PospaymentDetail which data should be fetched into this PospaymentDetail object</param>
		Public Sub New(ByVal strPosid As System.String, ByVal intPaymentMethodId As System.Int32)
			' The key is the sale id paired with a payment method id, so a sale holds at most one
			' row per payment method. Split payments of one method must share a row.
			MyBase.New(strPosid, intPaymentMethodId)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPosid">PK Value for PospaymentDetail which data should be fetched into this PospaymentDetail object</param>
		''' <param name="intPaymentMethodId">PK Value for PospaymentDetail which data should be fetched into this PospaymentDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Sub New(ByVal strPosid As System.String, ByVal intPaymentMethodId As System.Int32, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			' Prefetching PaymentType lets StrPaymentMethodNameEn avoid a separate fetch for each
			' row.
			MyBase.New(strPosid, intPaymentMethodId, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPosid">PK Value for PospaymentDetail which data should be fetched into this PospaymentDetail object</param>
		''' <param name="intPaymentMethodId">PK Value for PospaymentDetail which data should be fetched into this PospaymentDetail object</param>
		''' <param name="validator">The custom validator object for this PospaymentDetailEntity</param>
		Public Sub New(ByVal strPosid As System.String, ByVal intPaymentMethodId As System.Int32, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(strPosid, intPaymentMethodId, validator)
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
