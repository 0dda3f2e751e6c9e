' Adds read-only display properties to the generated debit memo base entity. Each one reads a
' single English or Arabic field from the related Currency, Customer or DebitMemoPurpose entity at
' the moment it is read. No getter here checks for empty values, so whatever the related field
' holds, including Nothing, is passed straight through. The constructors do no work of their own
' and relay every argument to the base class.
Option Strict On
Option Explicit On
Imports System
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace EntityClasses

	<Serializable()> _
	Public Class CustomerDebitMemoEntity 
		Inherits CustomerDebitMemoEntityBase


#Region "Class Member Declarations"
#End Region

    	''' <summary> CONSTRUCTOR </summary> 
		Public Sub New()
			MyBase.New()	
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerDebitMemoId As String)
			MyBase.New(strCustomerDebitMemoId)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerDebitMemoId As String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New(strCustomerDebitMemoId, prefetchPathToUse)
		End Sub

		''' <summary> CONSTRUCTOR </summary> 
		Public Sub New(ByVal strCustomerDebitMemoId As String, ByVal validator As IValidator)
			MyBase.New(strCustomerDebitMemoId, validator)
		End Sub

		''' <summary>Protected ctor for deserialization.</summary>
		Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "Class Property Declarations"
#End Region

#Region "Custom Property Hooks"
        Public ReadOnly Property StrCurrencyDescriptionEn As String
            Get
                Return Me.Currency.StrDescriptionEn
            End Get
        End Property

        Public ReadOnly Property StrCurrencyDescriptionAr As String
            Get
                Return Me.Currency.StrDescriptionAr
            End Get
        End Property

        Public ReadOnly Property StrCompanyNameEn As String
            Get
                ' The customer field is returned as is. The credit memo counterpart maps a null or
                ' empty name to String.Empty, but this getter does not, so the two can differ for
                ' the same customer.
                Return Me.Customer.StrCompanyNameEn
            End Get
        End Property

        Public ReadOnly Property StrCompanyNameAr As String
            Get
                Return Me.Customer.StrCompanyNameAr
            End Get
        End Property

        Public ReadOnly Property StrPurposeDescriptionEn As String
            Get
                ' Reads through the DebitMemoPurpose relation, so the result always follows
                ' whichever purpose record the memo currently points to.
                Return Me.DebitMemoPurpose.StrDescriptionEn
            End Get
        End Property

        Public ReadOnly Property StrPurposeDescriptionAr As String
            Get
                Return Me.DebitMemoPurpose.StrDescriptionAr
            End Get
        End Property

#End Region


	End Class

End Namespace
