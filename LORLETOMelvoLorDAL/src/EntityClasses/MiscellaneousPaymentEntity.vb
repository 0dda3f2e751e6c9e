Imports System.Runtime.Serialization

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'MiscellaneousPayment'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class MiscellaneousPaymentEntity
		Inherits MiscellaneousPaymentEntityBase
#Region "Class Member Declarations"
		#End Region


		''' <summary>
		''' Pass-throughs to related entities. Unlike the detail entities, nothing is substituted
		''' here: whatever the related entity holds, Nothing included, is returned as is.
		''' </summary>
		Public ReadOnly Property StrCurrencyDescriptionEn() As String
			Get
				Return Me.Currency.StrDescriptionEn
			End Get
		End Property

		Public ReadOnly Property StrCurrencyDescriptionAr() As String
			Get
				Return Me.Currency.StrDescriptionAr
			End Get
		End Property

		''' <summary>
		''' The m prefix is part of the public property name, and MiscellaneousRevenueEntity uses
		''' the same name, so renaming one leaves the two out of step.
		''' </summary>
		Public ReadOnly Property mStrPaymentTypeEn() As String
			Get
				Return Me.PaymentType.StrPaymentTypeEn
			End Get
		End Property

		Public ReadOnly Property mStrPaymentTypeAr() As String
			Get
				Return Me.PaymentType.StrPaymentTypeAr
			End Get
		End Property

		''' <summary>
		''' Bank and cash accounts are separate relations, and each property reads only its own.
		''' </summary>
		Public ReadOnly Property StrBankAccountDescriptionEn() As String
			Get
				Return Me.BankAccount.StrDescriptionEn
			End Get
		End Property

		Public ReadOnly Property StrBankAccountDescriptionAr() As String
			Get
				Return Me.BankAccount.StrDescriptionAr
			End Get
		End Property

		Public ReadOnly Property StrCashAccountDescriptionEn() As String
			Get
				Return Me.CashAccount.StrDescriptionEn
			End Get
		End Property

		Public ReadOnly Property StrCashAccountDescriptionAr() As String
			Get
				Return Me.CashAccount.StrDescriptionAr
			End Get
		End Property

		Public ReadOnly Property StrPayeeEn() As String
			Get
				Return Me.Payee.StrPayeeEn
			End Get
		End Property

		Public ReadOnly Property StrPayeeAr() As String
			Get
				Return Me.Payee.StrPayeeAr
			End Get
		End Property


		''' <summary>
		''' CTor
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strMiscellaneousPaymentId">PK Value for MiscellaneousPayment which data should be fetched into this MiscellaneousPayment object</param>
		Public Sub New(ByVal strMiscellaneousPaymentId As System.String)
			' The detail entity's key pairs an id of this same name with a line number.
			MyBase.New(strMiscellaneousPaymentId)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strMiscellaneousPaymentId">PK Value for MiscellaneousPayment which data should be fetched into this MiscellaneousPayment object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Sub New(ByVal strMiscellaneousPaymentId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			' Prefetching Currency, PaymentType, BankAccount, CashAccount and Payee lets the
			' pass-through properties above avoid a separate fetch for each relation.
			MyBase.New(strMiscellaneousPaymentId, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strMiscellaneousPaymentId">PK Value for MiscellaneousPayment which data should be fetched into this MiscellaneousPayment object</param>
		''' <param name="validator">The custom validator object for this MiscellaneousPaymentEntity</param>
		Public Sub New(ByVal strMiscellaneousPaymentId As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(strMiscellaneousPaymentId, validator)
		End Sub

		''' <summary>
		''' Protected CTor for deserialization
		''' </summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Deserialization constructor, found by its signature. Keep the signature as is.
			MyBase.New(info, context)


		End Sub


	End Class
End Namespace
