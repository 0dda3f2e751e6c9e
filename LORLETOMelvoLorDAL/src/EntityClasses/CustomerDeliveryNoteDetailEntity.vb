' Extends the generated delivery note line entity, keyed by note id plus line number, with a
' computed line total and with item descriptions taken from the related InventoryItem. The total
' is recomputed from price, discount and quantity on every read and is never stored. The
' description getters substitute the fixed text "Item NOT Found!" when the item's field is null or
' empty.
Option Strict On
Option Explicit On
Imports System
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace EntityClasses

	<Serializable()> _
	Public Class CustomerDeliveryNoteDetailEntity 
		Inherits CustomerDeliveryNoteDetailEntityBase


#Region "Class Member Declarations"
#End Region

    	''' <summary> CONSTRUCTOR </summary> 
		Public Sub New()
			MyBase.New()	
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerDeliveryNoteId As String, ByVal intLineNo As Int32)
			' The key is composite: the note id and the line number together identify one line,
			' and the same pair is passed to the base unchanged.
			MyBase.New(strCustomerDeliveryNoteId, intLineNo)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerDeliveryNoteId As String, ByVal intLineNo As Int32, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strCustomerDeliveryNoteId, intLineNo, prefetchPathToUse)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerDeliveryNoteId As String, ByVal intLineNo As Int32, ByVal validator As IValidator)
			MyBase.New(strCustomerDeliveryNoteId, intLineNo, validator)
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
                ' The discount is subtracted from the unit price before multiplying, so it counts
                ' once per unit. For example, price 10, discount 2 and quantity 3 give (10 - 2) *
                ' 3 = 24.
                Return (Me.DecSalesPrice - Me.DecDiscount) * Me.DecQty
            End Get
        End Property

        Public ReadOnly Property StrDescriptionEn() As String
            Get
                ' An empty or Nothing description yields the placeholder text, never an empty
                ' string.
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
