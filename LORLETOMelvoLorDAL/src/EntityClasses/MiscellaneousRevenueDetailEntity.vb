Imports System.Runtime.Serialization

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'MiscellaneousRevenueDetail'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class MiscellaneousRevenueDetailEntity
		Inherits MiscellaneousRevenueDetailEntityBase
#Region "Class Member Declarations"
		#End Region


		''' <summary>
		''' English income description. Null and empty both come back as String.Empty, so callers
		''' never receive Nothing from this property.
		''' </summary>
		Public ReadOnly Property StrIncomeDescriptionEn() As String
			Get
				If String.IsNullOrEmpty(Me.MiscellaneousIncome.StrDescriptionEn) Then
					Return String.Empty
				End If

				Return Me.MiscellaneousIncome.StrDescriptionEn
			End Get
		End Property

		''' <summary>
		''' Arabic counterpart of StrIncomeDescriptionEn, with the same null-to-empty rule.
		''' </summary>
		Public ReadOnly Property StrIncomeDescriptionAr() As String
			Get
				If String.IsNullOrEmpty(Me.MiscellaneousIncome.StrDescriptionAr) Then
					Return String.Empty
				End If

				Return Me.MiscellaneousIncome.StrDescriptionAr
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
		''' <param name="strMiscellaneousRevenueId">PK Value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="intLineNo">PK Value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		Public Sub New(ByVal strMiscellaneousRevenueId As System.String, ByVal intLineNo As System.Int32)
			' The key is the revenue id paired with a line number, so one revenue id can own many
			' detail rows, and both values are needed to fetch one.
			MyBase.New(strMiscellaneousRevenueId, intLineNo)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strMiscellaneousRevenueId">PK Value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="intLineNo">PK Value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Sub New(ByVal strMiscellaneousRevenueId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			' Prefetching MiscellaneousIncome lets the description properties read it without a
			' separate fetch for each row.
			MyBase.New(strMiscellaneousRevenueId, intLineNo, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strMiscellaneousRevenueId">PK Value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="intLineNo">PK Value for MiscellaneousRevenueDetail which data should be fetched into this MiscellaneousRevenueDetail object</param>
		''' <param name="validator">The custom validator object for this MiscellaneousRevenueDetailEntity</param>
		Public Sub New(ByVal strMiscellaneousRevenueId As System.String, ByVal intLineNo As System.Int32, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(strMiscellaneousRevenueId, intLineNo, validator)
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
