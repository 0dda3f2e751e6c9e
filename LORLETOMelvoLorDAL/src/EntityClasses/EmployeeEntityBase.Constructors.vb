' Constructors for the employee entity base: each one runs the base constructor and then hands off
' to either InitClassEmpty or InitClassFetch, so every way of creating an instance goes through
' one of these two routines. The shared constructor calls SetupCustomPropertyHashtables once for
' the type, before any instance constructor runs.
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace EntityClasses
	Public MustInherit Partial Class EmployeeEntityBase
		Inherits CommonEntityBase
#Region "Class Member Declarations"
#End Region

#Region "Shared Constructor"
		''' <summary>Static CTor for setting up custom property hashtables.</summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New()
			InitClassEmpty(Nothing)
		End Sub
		
		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal strEmployeeId As System.String)
			MyBase.New()
			' The overload that takes only the id passes Nothing for both the validator and the
			' prefetch path.
			InitClassFetch(strEmployeeId, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal strEmployeeId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New()
			' No validator is supplied with this overload.
			InitClassFetch(strEmployeeId, Nothing, prefetchPathToUse)
		End Sub
		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal strEmployeeId As System.String, ByVal validator As IValidator)
			MyBase.New()
			' No prefetch path is supplied with this overload.
			InitClassFetch(strEmployeeId, validator, Nothing)
		End Sub

	End Class
End Namespace
