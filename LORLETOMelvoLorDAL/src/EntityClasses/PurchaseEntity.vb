Imports System.Runtime.Serialization

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'Purchase'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class PurchaseEntity
		Inherits PurchaseEntityBase
#Region "Class Member Declarations"
		#End Region


    ''' <summary>
    ''' Vendor and warehouse values are returned unchanged, with no substitution. Nothing or empty
    ''' passes straight to the caller, unlike PurchaseCostEntity's name properties.
    ''' </summary>
    Public ReadOnly Property StrCompanyNameEn() As String
      Get
        Return Me.Vendor.StrCompanyNameEn
      End Get
    End Property

    Public ReadOnly Property StrCompanyNameAr() As String
      Get
        Return Me.Vendor.StrCompanyNameAr
      End Get
    End Property

    ''' <summary>
    ''' Warehouse description pass-through, with the same no-substitution rule as the vendor names.
    ''' </summary>
    Public ReadOnly Property StrWarehouseDescriptionEn() As String
      Get
        Return Me.Warehouse.StrDescriptionEn
      End Get
    End Property

    Public ReadOnly Property StrWarehouseDescriptionAr() As String
      Get
        Return Me.Warehouse.StrDescriptionAr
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
		''' <param name="strPurchaseId">PK Value for Purchase which data should be fetched into this Purchase object</param>
		Public Sub New(ByVal strPurchaseId As System.String)
			' The detail entity's key pairs an id of this same name with a line number.
			MyBase.New(strPurchaseId)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPurchaseId">PK Value for Purchase which data should be fetched into this Purchase object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Sub New(ByVal strPurchaseId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			' Prefetching Vendor and Warehouse lets the four pass-through properties avoid a fetch
			' each.
			MyBase.New(strPurchaseId, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPurchaseId">PK Value for Purchase which data should be fetched into this Purchase object</param>
		''' <param name="validator">The custom validator object for this PurchaseEntity</param>
		Public Sub New(ByVal strPurchaseId As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(strPurchaseId, validator)
		End Sub

		''' <summary>
		''' Protected CTor for deserialization
		''' </summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Deserialization constructor, found by its signature. Keep it unchanged.
			MyBase.New(info, context)


		End Sub


	End Class
End Namespace
