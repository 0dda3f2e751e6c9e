' Extends the generated quotation line entity, keyed by quotation id plus line number, with a
' computed line total and with item descriptions from the related InventoryItem. The total is
' recalculated from price, discount and quantity each time it is read. The description getters
' return "Item NOT Found!" in place of a null or empty item description.
Option Strict On
Option Explicit On
Imports System
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace EntityClasses

	<Serializable()> _
	Public Class CustomerQuotationDetailEntity 
		Inherits CustomerQuotationDetailEntityBase


#Region "Class Member Declarations"
#End Region

    	''' <summary> CONSTRUCTOR </summary> 
		Public Sub New()
			MyBase.New()	
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerQuotationId As String, ByVal intLineNo As Int32)
			' Composite key: the quotation id and the line number together pick out one line, and
			' both are forwarded to the base unchanged.
			MyBase.New(strCustomerQuotationId, intLineNo)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerQuotationId As String, ByVal intLineNo As Int32, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strCustomerQuotationId, intLineNo, prefetchPathToUse)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerQuotationId As String, ByVal intLineNo As Int32, ByVal validator As IValidator)
			MyBase.New(strCustomerQuotationId, intLineNo, validator)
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
                ' The per-unit discount comes off the price first and the result is then scaled by
                ' quantity. For example, price 25, discount 5 and quantity 4 give (25 - 5) * 4 =
                ' 80.
                Return (Me.DecSalesPrice - Me.DecDiscount) * Me.DecQty
            End Get
        End Property

        Public ReadOnly Property StrDescriptionEn() As String
            Get
                ' Both Nothing and "" produce the placeholder, so this getter never returns an
                ' empty string.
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
