Imports System.Runtime.Serialization

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'MiscellaneousRevenue'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class MiscellaneousRevenueEntity
		Inherits MiscellaneousRevenueEntityBase
#Region "Class Member Declarations"
		#End Region


		''' <summary>
		''' Pass-throughs with no null handling: the related entity's value is returned exactly as
		''' stored.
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
		''' The m prefix is part of the public name and matches MiscellaneousPaymentEntity, so
		''' rename both or neither.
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

		''' <summary>
		''' Among these entities, only the revenue side exposes a Bank relation.
		''' MiscellaneousPaymentEntity has no bank-name properties.
		''' </summary>
		Public ReadOnly Property StrBankNameEn() As String
			Get
				Return Me.Bank.StrBankNameEn
			End Get
		End Property

		Public ReadOnly Property StrBankNameAr() As String
			Get
				Return Me.Bank.StrBankNameAr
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
		''' <param name="strMiscellaneousRevenueId">PK Value for MiscellaneousRevenue which data should be fetched into this MiscellaneousRevenue object</param>
		Public Sub New(ByVal strMiscellaneousRevenueId As System.String)
			' The detail entity's key pairs an id of this same name with a line number.
			MyBase.New(strMiscellaneousRevenueId)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strMiscellaneousRevenueId">PK Value for MiscellaneousRevenue which data should be fetched into this MiscellaneousRevenue object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Sub New(ByVal strMiscellaneousRevenueId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			' Prefetching the related Currency, PaymentType, accounts and Bank saves a fetch for
			' each pass-through property above.
			MyBase.New(strMiscellaneousRevenueId, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strMiscellaneousRevenueId">PK Value for MiscellaneousRevenue which data should be fetched into this MiscellaneousRevenue object</param>
		''' <param name="validator">The custom validator object for this MiscellaneousRevenueEntity</param>
		Public Sub New(ByVal strMiscellaneousRevenueId As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(strMiscellaneousRevenueId, validator)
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
