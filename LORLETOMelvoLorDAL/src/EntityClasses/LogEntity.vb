' Log entity keyed by an Int32 counter id. Every constructor passes its arguments unchanged to
' LogEntityBase, and no members of its own are added.
Imports System
Imports System.ComponentModel.Design.Serialization
Imports System.Runtime.Serialization
Imports System.CodeDom.Compiler

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace EntityClasses
	<Serializable()> _
	Public Class LogEntity
		Inherits LogEntityBase

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal cntId As Int32)
			' The key is an Int32 counter, the same key type as GeneralLedgerEntity.
			MyBase.New(cntId)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal cntId As Int32, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(cntId, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal cntId As Int32, ByVal validator As IValidator)
			MyBase.New(cntId, validator)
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
