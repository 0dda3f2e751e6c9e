Imports System.Runtime.Serialization

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'PurchaseCost'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class PurchaseCostEntity
		Inherits PurchaseCostEntityBase
#Region "Class Member Declarations"
		#End Region

		''' <summary>
		''' Vendor English name, with null or empty mapped to String.Empty. PurchaseEntity's
		''' property of the same name instead returns the vendor value unchanged.
		''' </summary>
		Public ReadOnly Property StrCompanyNameEn() As String
			Get
				If String.IsNullOrEmpty(Me.Vendor.StrCompanyNameEn) Then
					Return String.Empty
				Else
					Return Me.Vendor.StrCompanyNameEn
				End If
			End Get
		End Property

		''' <summary>
		''' Arabic counterpart of StrCompanyNameEn, with the same null-to-empty rule.
		''' </summary>
		Public ReadOnly Property StrCompanyNameAr() As String
			Get
				If String.IsNullOrEmpty(Me.Vendor.StrCompanyNameAr) Then
					Return String.Empty
				Else
					Return Me.Vendor.StrCompanyNameAr
				End If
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
		''' <param name="strPurchaseCostId">PK Value for PurchaseCost which data should be fetched into this PurchaseCost object</param>
		Public Sub New(ByVal strPurchaseCostId As System.String)
			' Loads by the string id. Prefetching Vendor with the other overload saves a fetch for
			' the name properties.
			MyBase.New(strPurchaseCostId)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPurchaseCostId">PK Value for PurchaseCost which data should be fetched into this PurchaseCost object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Sub New(ByVal strPurchaseCostId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			MyBase.New(strPurchaseCostId, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPurchaseCostId">PK Value for PurchaseCost which data should be fetched into this PurchaseCost object</param>
		''' <param name="validator">The custom validator object for this PurchaseCostEntity</param>
		Public Sub New(ByVal strPurchaseCostId As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(strPurchaseCostId, validator)
		End Sub

		''' <summary>
		''' Protected CTor for deserialization
		''' </summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The serialization runtime finds this constructor by its signature, so keep it
			' unchanged.
			MyBase.New(info, context)


		End Sub


	End Class
End Namespace
