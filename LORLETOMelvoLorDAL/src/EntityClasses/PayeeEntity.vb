Imports System.Runtime.Serialization

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Payee'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class PayeeEntity
		Inherits PayeeEntityBase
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
		''' <param name="strPayeeId">PK Value for Payee which data should be fetched into this Payee object</param>
		Public Sub New(ByVal strPayeeId As System.String)
			' The key is a string and is passed through unchanged, with no trimming or case
			' folding in this class.
			MyBase.New(strPayeeId)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPayeeId">PK Value for Payee which data should be fetched into this Payee object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Sub New(ByVal strPayeeId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			' The prefetch path loads related entities together with this payee.
			MyBase.New(strPayeeId, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPayeeId">PK Value for Payee which data should be fetched into this Payee object</param>
		''' <param name="validator">The custom validator object for this PayeeEntity</param>
		Public Sub New(ByVal strPayeeId As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(strPayeeId, validator)
		End Sub

		''' <summary>
		''' Protected CTor for deserialization
		''' </summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The serialization runtime finds this constructor by its signature, so keep it
			' unchanged.
			MyBase.New(info, context)


		End Sub


	End Class
End Namespace
