' Location entity keyed by a location id string. Its constructors only forward their arguments to
' LocationEntityBase, and all fields and behaviour come from there.
Imports System
Imports System.ComponentModel.Design.Serialization
Imports System.Runtime.Serialization
Imports System.CodeDom.Compiler

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace EntityClasses
	<Serializable()> _
	Public Class LocationEntity
		Inherits LocationEntityBase

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strLocationId As String)
			' The location id is forwarded unchanged, and no checking of it happens in this class.
			MyBase.New(strLocationId)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strLocationId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strLocationId, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strLocationId As String, ByVal validator As IValidator)
			MyBase.New(strLocationId, validator)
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
