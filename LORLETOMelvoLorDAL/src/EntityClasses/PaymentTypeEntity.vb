Imports System.Runtime.Serialization

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'PaymentType'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class PaymentTypeEntity
		Inherits PaymentTypeEntityBase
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
		''' <param name="intPaymentTypeId">PK Value for PaymentType which data should be fetched into this PaymentType object</param>
		Public Sub New(ByVal intPaymentTypeId As System.Int32)
			' Unlike most entities here, the key is an Int32 rather than a string id.
			MyBase.New(intPaymentTypeId)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="intPaymentTypeId">PK Value for PaymentType which data should be fetched into this PaymentType object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Sub New(ByVal intPaymentTypeId As System.Int32, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			' The prefetch path loads related entities in the same fetch as this payment type.
			MyBase.New(intPaymentTypeId, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="intPaymentTypeId">PK Value for PaymentType which data should be fetched into this PaymentType object</param>
		''' <param name="validator">The custom validator object for this PaymentTypeEntity</param>
		Public Sub New(ByVal intPaymentTypeId As System.Int32, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(intPaymentTypeId, validator)
		End Sub

		''' <summary>
		''' Protected CTor for deserialization
		''' </summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The serialization runtime finds this constructor by its signature, so keep the
			' signature unchanged.
			MyBase.New(info, context)


		End Sub


	End Class
End Namespace
