Imports System.Runtime.Serialization

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'PurchaseOrder'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class PurchaseOrderEntity
		Inherits PurchaseOrderEntityBase
#Region "Class Member Declarations"
		#End Region


    ''' <summary>
    ''' Pass-throughs with no null or empty handling: vendor and warehouse values reach callers
    ''' exactly as stored.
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
    ''' Warehouse description, returned unchanged like the vendor names above.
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
		''' <param name="strPurchaseOrderId">PK Value for PurchaseOrder which data should be fetched into this PurchaseOrder object</param>
		Public Sub New(ByVal strPurchaseOrderId As System.String)
			' The detail entity's key pairs an id of this same name with a line number.
			MyBase.New(strPurchaseOrderId)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPurchaseOrderId">PK Value for PurchaseOrder which data should be fetched into this PurchaseOrder object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Sub New(ByVal strPurchaseOrderId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			' Prefetching Vendor and Warehouse saves a separate fetch for each pass-through
			' property.
			MyBase.New(strPurchaseOrderId, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPurchaseOrderId">PK Value for PurchaseOrder which data should be fetched into this PurchaseOrder object</param>
		''' <param name="validator">The custom validator object for this PurchaseOrderEntity</param>
		Public Sub New(ByVal strPurchaseOrderId As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(strPurchaseOrderId, validator)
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
