' Final account entity keyed by an Int32 id. Its constructors do nothing but forward their
' arguments to FinalAccountEntityBase, which holds all fields and loading behaviour.
Imports System
Imports System.ComponentModel.Design.Serialization
Imports System.Runtime.Serialization
Imports System.CodeDom.Compiler

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace EntityClasses
	<Serializable()> _
	Public Class FinalAccountEntity
		Inherits FinalAccountEntityBase

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal intFinalAccountId As Int32)
			' The key is an Int32 rather than a string, so callers with a textual id must convert
			' it before calling.
			MyBase.New(intFinalAccountId)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal intFinalAccountId As Int32, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(intFinalAccountId, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal intFinalAccountId As Int32, ByVal validator As IValidator)
			MyBase.New(intFinalAccountId, validator)
		End Sub

		''' <summary>Protected constructor, for deserialization.</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "Custom Event Hookups"
#End Region
#Region "Custom Methods"
#End Region

	End Class
End Namespace
