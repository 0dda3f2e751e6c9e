Imports System.Runtime.Serialization

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'MiscellaneousPaymentDetail'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class MiscellaneousPaymentDetailEntity
		Inherits MiscellaneousPaymentDetailEntityBase
#Region "Class Member Declarations"
		#End Region


		''' <summary>
		''' English expense description for display. Null and empty both come back as String.Empty,
		''' so callers never receive Nothing from this property.
		''' </summary>
		Public ReadOnly Property StrExpenseDescriptionEn() As String
			Get
				If String.IsNullOrEmpty(Me.MiscellaneousExpense.StrDescriptionEn) Then
					Return String.Empty
				End If

				Return Me.MiscellaneousExpense.StrDescriptionEn
			End Get
		End Property

		''' <summary>
		''' Arabic counterpart of StrExpenseDescriptionEn, with the same rule: null or empty becomes
		''' String.Empty.
		''' </summary>
		Public ReadOnly Property StrExpenseDescriptionAr() As String
			Get
				If String.IsNullOrEmpty(Me.MiscellaneousExpense.StrDescriptionAr) Then
					Return String.Empty
				End If

				Return Me.MiscellaneousExpense.StrDescriptionAr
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
		''' <param name="strMiscellaneousPaymentId">PK Value for MiscellaneousPaymentDetail which data should be fetched into this MiscellaneousPaymentDetail object</param>
		''' <param name="intLineNo">PK Value for MiscellaneousPaymentDetail which data should be fetched into this MiscellaneousPaymentDetail object</param>
		Public Sub New(ByVal strMiscellaneousPaymentId As System.String, ByVal intLineNo As System.Int32)
			' The key is the payment id paired with a line number, so one payment id can own many
			' detail rows, and both values are needed to fetch one.
			MyBase.New(strMiscellaneousPaymentId, intLineNo)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strMiscellaneousPaymentId">PK Value for MiscellaneousPaymentDetail which data should be fetched into this MiscellaneousPaymentDetail object</param>
		''' <param name="intLineNo">PK Value for MiscellaneousPaymentDetail which data should be fetched into this MiscellaneousPaymentDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Sub New(ByVal strMiscellaneousPaymentId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			' Prefetching MiscellaneousExpense lets the description properties read it without a
			' separate fetch for each row.
			MyBase.New(strMiscellaneousPaymentId, intLineNo, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strMiscellaneousPaymentId">PK Value for MiscellaneousPaymentDetail which data should be fetched into this MiscellaneousPaymentDetail object</param>
		''' <param name="intLineNo">PK Value for MiscellaneousPaymentDetail which data should be fetched into this MiscellaneousPaymentDetail object</param>
		''' <param name="validator">The custom validator object for this MiscellaneousPaymentDetailEntity</param>
		Public Sub New(ByVal strMiscellaneousPaymentId As System.String, ByVal intLineNo As System.Int32, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(strMiscellaneousPaymentId, intLineNo, validator)
		End Sub

		''' <summary>
		''' Protected CTor for deserialization
		''' </summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The serialization runtime finds this constructor by its signature, so keep the
			' signature unchanged.
			MyBase.New(info, context)


		End Sub


	End Class
End Namespace
