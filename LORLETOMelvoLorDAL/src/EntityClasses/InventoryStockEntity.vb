' Inventory stock entity keyed by a warehouse id and a product id. Each constructor forwards both
' key parts, plus any prefetch path or validator, to InventoryStockEntityBase.
Imports System
Imports System.ComponentModel.Design.Serialization
Imports System.Runtime.Serialization
Imports System.CodeDom.Compiler

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access


Namespace EntityClasses
	<Serializable()> _
	Public Class InventoryStockEntity
		Inherits InventoryStockEntityBase

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strWarehouseId As String, ByVal strProductId As String)
			' Warehouse comes first and product second. Together they identify one stock row, so
			' the same product can have one row per warehouse.
			MyBase.New(strWarehouseId, strProductId)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strWarehouseId As String, ByVal strProductId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strWarehouseId, strProductId, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		Public Sub New(ByVal strWarehouseId As String, ByVal strProductId As String, ByVal validator As IValidator)
			MyBase.New(strWarehouseId, strProductId, validator)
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
