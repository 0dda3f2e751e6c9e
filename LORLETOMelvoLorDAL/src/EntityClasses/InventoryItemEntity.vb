' Inventory item entity keyed by a product id string. The constructors forward their arguments
' unchanged to InventoryItemEntityBase, and nothing else is added.
Imports System
Imports System.ComponentModel.Design.Serialization
Imports System.Runtime.Serialization
Imports System.CodeDom.Compiler

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace EntityClasses
	<Serializable()> _
	Public Class InventoryItemEntity
		Inherits InventoryItemEntityBase

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strProductId As String)
			' The product id goes to the base class as given, with no checking of its value in
			' this class.
			MyBase.New(strProductId)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strProductId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strProductId, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strProductId As String, ByVal validator As IValidator)
			MyBase.New(strProductId, validator)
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
