Imports System.Runtime.Serialization

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'PurchaseOrderDetail'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class PurchaseOrderDetailEntity
		Inherits PurchaseOrderDetailEntityBase
#Region "Class Member Declarations"

#Region "Methods"

    ''' <summary>
    ''' Plain field that starts at 0 until assigned and is read by nothing in this class. Unlike the
    ''' purchase and return detail entities, there is no DecKDCostExRate here.
    ''' </summary>
    Private m_DecExchangeFactor As Double
		Public Property DecExchangeFactor() As Double
			Get
        Return m_DecExchangeFactor
			End Get
	  			Set(ByVal value As Double)
          m_DecExchangeFactor = value
			End Set
		End Property

    ''' <summary>
    ''' Foreign-currency cost times quantity. For example, cost 3 and quantity 5 give 15.
    ''' DecExchangeFactor is not applied.
    ''' </summary>
    Public ReadOnly Property DecLineTotalForeignCurrency() As Double
      Get
        Return Me.DecForeignCurrencyCost * Me.DecQty
      End Get
    End Property

    ''' <summary>
    ''' Uses DecCost alone, so it is not derived from the foreign total and the two can disagree.
    ''' </summary>
    Public ReadOnly Property DecLineTotalLocalCurrency() As Double
      Get
        Return Me.DecCost * Me.DecQty
      End Get
    End Property

    Public ReadOnly Property StrDescriptionEn() As String
      Get
        ' A null or empty English item description becomes "Item NOT Found!".
        Return If(String.IsNullOrEmpty(Me.InventoryItem.StrDescriptionEn), "Item NOT Found!", Me.InventoryItem.StrDescriptionEn)
      End Get
    End Property

    Public ReadOnly Property StrDescriptionAr() As String
      Get
        ' The Arabic check is independent of the English one, so the two can differ for the same
        ' item.
        Return If(String.IsNullOrEmpty(Me.InventoryItem.StrDescriptionAr), "Item NOT Found!", Me.InventoryItem.StrDescriptionAr)
      End Get
    End Property
#End Region
#End Region

		''' <summary>
		''' CTor
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPurchaseOrderId">PK Value for PurchaseOrderDetail which data should be fetched into this PurchaseOrderDetail object</param>
		''' <param name="intLineNo">PK Value for PurchaseOrderDetail which data should be fetched into this PurchaseOrderDetail object</param>
		Public Sub New(ByVal strPurchaseOrderId As System.String, ByVal intLineNo As System.Int32)
			' The key is the order id paired with a line number, so one purchase order can own
			' many detail rows.
			MyBase.New(strPurchaseOrderId, intLineNo)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPurchaseOrderId">PK Value for PurchaseOrderDetail which data should be fetched into this PurchaseOrderDetail object</param>
		''' <param name="intLineNo">PK Value for PurchaseOrderDetail which data should be fetched into this PurchaseOrderDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Sub New(ByVal strPurchaseOrderId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			MyBase.New(strPurchaseOrderId, intLineNo, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPurchaseOrderId">PK Value for PurchaseOrderDetail which data should be fetched into this PurchaseOrderDetail object</param>
		''' <param name="intLineNo">PK Value for PurchaseOrderDetail which data should be fetched into this PurchaseOrderDetail object</param>
		''' <param name="validator">The custom validator object for this PurchaseOrderDetailEntity</param>
		Public Sub New(ByVal strPurchaseOrderId As System.String, ByVal intLineNo As System.Int32, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(strPurchaseOrderId, intLineNo, validator)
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
