Option Strict On
Option Explicit On

Imports System
Imports System.Data.SqlTypes
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports SD.LLBLGen.Pro

Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace HelperClasses

	''' <summary>implementation of the InheritanceInfoProviderCore</summary>
	Friend Class InheritanceInfoProviderCore
		Inherits InheritanceInfoProviderBase

		#Region "Class Member Declarations"
		#End Region

		''' <summary>CTor</summary>
		Friend Sub New()
			' Initialization runs inside the constructor, so the instance is complete before the
			' singleton hands it out.
			Init()
		End Sub

		''' <summary>Method where initalization which will be done as the first step in a CTor implementation should be called from.</summary>
		Private Sub Init()
			' The hierarchy store is built once per instance. Because the singleton holds a single
			' instance, it is built once per application domain.
			BuildHierarchyInfoStore()
		End Sub

		''' <summary>Returns an array of IEntityField objects with all fields of the entity with the name specified in entityName.</summary>
		''' <param name="entityName">Name of the entity to get the fields for.</param>
		''' <returns>array with IEntityField objects for the requested entity.</returns>
		Public Overrides Function GetEntityFields(ByVal entityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFieldCore()
			Return LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateFields(entityName)
		End Function

		#Region "Included code"

		#End Region
	End Class
End Namespace
