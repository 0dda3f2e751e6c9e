Imports System
Imports System.Runtime.Serialization
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>Entity class which represents the entity 'EmployeeJobTitle'.</summary>
	<Serializable()> _
	Public Partial Class EmployeeJobTitleEntity
		Inherits EmployeeJobTitleEntityBase

#Region "Class Member Declarations"

#End Region

		''' <summary>Initializes a new instance of the <see cref="EmployeeJobTitleEntity"/> class.</summary>
		Public Sub New()
			Me.New(Nothing)
		End Sub

		''' <summary>Initializes a new instance of the <see cref="EmployeeJobTitleEntity"/> class.</summary>
		''' <param name="strEmployeeJobTitleId">PK value for EmployeeJobTitle which data should be fetched into this EmployeeJobTitle object</param>
		''' <remarks>The current EntityFactory will be used for determining the runtime type of the new entity when loading the actual data into the entity instance.</remarks>
		Public Sub New(ByVal strEmployeeJobTitleId As System.String)
			' Fetches the row with this key. When none matches, the entity stays new with IsNew
			' True.
			MyBase.New(strEmployeeJobTitleId)
		End Sub

		''' <summary>Initializes a new instance of the <see cref="EmployeeJobTitleEntity"/> class.</summary>
		''' <param name="strEmployeeJobTitleId">PK value for EmployeeJobTitle which data should be fetched into this EmployeeJobTitle object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <remarks>The current EntityFactory will be used for determining the runtime type of the new entity when loading the actual data into the entity instance.</remarks>
		Public Sub New(ByVal strEmployeeJobTitleId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			' Same fetch, also filling the related collections named in the prefetch path.
			MyBase.New(strEmployeeJobTitleId, prefetchPathToUse)
		End Sub

		''' <summary>Initializes a new instance of the <see cref="EmployeeJobTitleEntity"/> class.</summary>
		''' <param name="strEmployeeJobTitleId">PK value for EmployeeJobTitle which data should be fetched into this EmployeeJobTitle object</param>
		''' <param name="validator">The custom validator object for this EmployeeJobTitleEntity</param>
		Public Sub New(ByVal strEmployeeJobTitleId As System.String, ByVal validator As IValidator)
			' The validator is assigned before the fetch runs.
			MyBase.New(strEmployeeJobTitleId, validator)
		End Sub

		''' <summary>Initializes a new instance of the <see cref="EmployeeJobTitleEntity"/> class</summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The context.</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Required for ISerializable. The base restores all fields, flags and related
			' collections.
			MyBase.New(info, context)
		End Sub

#Region "Custom Entity Methods"

#End Region

	End Class
End Namespace
