' Extends the generated customer sale header entity with the customer's company name in English
' and Arabic, taken from the related Customer entity when it is read. A null or empty name comes
' back as String.Empty; any other name is returned unchanged. Nothing is stored on the entity. The
' constructors only pass their arguments to the base class.
Option Strict On
Option Explicit On
Imports System
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace EntityClasses

	''' <summary>
	''' Serializable, together with the protected (info, context) constructor used during
	''' deserialization.
	''' </summary>
	<Serializable()> _
	Public Class CustomerSaleEntity 
		Inherits CustomerSaleEntityBase


#Region "Class Member Declarations"
#End Region

    	''' <summary> CONSTRUCTOR </summary> 
		Public Sub New()
			MyBase.New()	
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerSaleId As String)
			MyBase.New(strCustomerSaleId)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerSaleId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strCustomerSaleId, prefetchPathToUse)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerSaleId As String, ByVal validator As IValidator)
			MyBase.New(strCustomerSaleId, validator)
		End Sub

		''' <summary>Protected ctor for deserialization.</summary>
		Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "Class Property Declarations"
#End Region

#Region "Custom Property Hooks"
        Public ReadOnly Property StrCompanyNameEn() As String
            Get
                ' IsNullOrEmpty turns both Nothing and "" into String.Empty, so the getter always
                ' returns a string.
                If String.IsNullOrEmpty(Me.Customer.StrCompanyNameEn) Then Return String.Empty
                Return Me.Customer.StrCompanyNameEn
            End Get
        End Property

        Public ReadOnly Property StrCompanyNameAr() As String
            Get
                If String.IsNullOrEmpty(Me.Customer.StrCompanyNameAr) Then Return String.Empty
                Return Me.Customer.StrCompanyNameAr
            End Get
        End Property

#End Region


	End Class

End Namespace
