' Extends the generated customer sale line entity, keyed by sale id plus line number, with a
' computed line total and with item descriptions from the related InventoryItem. The total is
' calculated from price, discount and quantity every time it is read. The description getters use
' "Item NOT Found!" when the item's field is null or empty.
Option Strict On
Option Explicit On
Imports System
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace EntityClasses

	<Serializable()> _
	Public Class CustomerSaleDetailEntity 
		Inherits CustomerSaleDetailEntityBase


#Region "Class Member Declarations"
#End Region

    	''' <summary> CONSTRUCTOR </summary> 
		Public Sub New()
			MyBase.New()	
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerSaleId As String, ByVal intLineNo As Int32)
			' Composite key: the sale id plus the line number identify one line, and both are
			' forwarded unchanged.
			MyBase.New(strCustomerSaleId, intLineNo)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerSaleId As String, ByVal intLineNo As Int32, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strCustomerSaleId, intLineNo, prefetchPathToUse)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerSaleId As String, ByVal intLineNo As Int32, ByVal validator As IValidator)
			MyBase.New(strCustomerSaleId, intLineNo, validator)
		End Sub

		''' <summary>Protected ctor for deserialization.</summary>
		Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "Class Property Declarations"
#End Region

#Region "Custom Property Hooks"

        Public ReadOnly Property DecLineTotal() As Double
            Get
                ' The discount is removed from each unit before multiplying. For example, price 8,
                ' discount 1 and quantity 5 give 7 * 5 = 35, and a quantity of 0 always gives 0.
                Return (Me.DecSalesPrice - Me.DecDiscount) * Me.DecQty
            End Get
        End Property

        Public ReadOnly Property StrDescriptionEn() As String
            Get
                ' Both Nothing and "" trigger the placeholder text instead of an empty result.
                If String.IsNullOrEmpty(Me.InventoryItem.StrDescriptionEn) Then Return "Item NOT Found!"
                Return Me.InventoryItem.StrDescriptionEn
            End Get
        End Property

        Public ReadOnly Property StrDescriptionAr() As String
            Get
                If String.IsNullOrEmpty(Me.InventoryItem.StrDescriptionAr) Then Return "Item NOT Found!"
                Return Me.InventoryItem.StrDescriptionAr
            End Get
        End Property


#End Region


	End Class

End Namespace
