Imports System.Runtime.Serialization

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Register'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class RegisterEntity
		Inherits RegisterEntityBase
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
		''' <param name="name">PK Value for Register which data should be fetched into this Register object</param>
		Public Sub New(ByVal name As System.String)
			' The key here is a string called name rather than an id, and it is passed to the base
			' unchanged.
			MyBase.New(name)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="name">PK Value for Register which data should be fetched into this Register object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Sub New(ByVal name As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			' The prefetch path loads related entities in the same fetch as this register.
			MyBase.New(name, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="name">PK Value for Register which data should be fetched into this Register object</param>
		''' <param name="validator">The custom validator object for this RegisterEntity</param>
		Public Sub New(ByVal name As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(name, validator)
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
