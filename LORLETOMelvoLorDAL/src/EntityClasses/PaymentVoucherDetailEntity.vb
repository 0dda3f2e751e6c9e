Imports System.Runtime.Serialization

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'PaymentVoucherDetail'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class PaymentVoucherDetailEntity
		Inherits PaymentVoucherDetailEntityBase
#Region "Class Member Declarations"
		#End Region


		''' <summary>
		''' CTor
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPaymentVoucherId">PK Value for PaymentVoucherDetail which data should be fetched into this PaymentVoucherDetail object</param>
		''' <param name="intLineNo">PK Value for PaymentVoucherDetail which data should be fetched into this PaymentVoucherDetail object</param>
		Public Sub New(ByVal strPaymentVoucherId As System.String, ByVal intLineNo As System.Int32)
			' The key is the voucher id paired with a line number, so one voucher can own many
			' detail rows.
			MyBase.New(strPaymentVoucherId, intLineNo)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPaymentVoucherId">PK Value for PaymentVoucherDetail which data should be fetched into this PaymentVoucherDetail object</param>
		''' <param name="intLineNo">PK Value for PaymentVoucherDetail which data should be fetched into this PaymentVoucherDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Sub New(ByVal strPaymentVoucherId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			MyBase.New(strPaymentVoucherId, intLineNo, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPaymentVoucherId">PK Value for PaymentVoucherDetail which data should be fetched into this PaymentVoucherDetail object</param>
		''' <param name="intLineNo">PK Value for PaymentVoucherDetail which data should be fetched into this PaymentVoucherDetail object</param>
		''' <param name="validator">The custom validator object for this PaymentVoucherDetailEntity</param>
		Public Sub New(ByVal strPaymentVoucherId As System.String, ByVal intLineNo As System.Int32, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(strPaymentVoucherId, intLineNo, validator)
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

		''' <summary>
		''' Returns the fixed text "Account NOT Found!" in three cases: the English description is
		''' null or empty, the account is flagged main, or it is inactive. A real main or inactive
		''' account therefore displays as missing.
		''' </summary>
		Public ReadOnly Property StrDescriptionEn() As String
			Get
				If String.IsNullOrEmpty(Me.Account.StrDescriptionEn) Then
					Return "Account NOT Found!"
				Else
					' OrElse short-circuits, so BlnActive is read only when BlnMain is not True.
					If Me.Account.BlnMain = True OrElse Me.Account.BlnActive = False Then
						Return "Account NOT Found!"
					End If

					Return Me.Account.StrDescriptionEn
				End If
			End Get
		End Property

	End Class
End Namespace
