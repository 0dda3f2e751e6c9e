Imports System.Runtime.Serialization

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'PurchaseDetail'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class PurchaseDetailEntity
		Inherits PurchaseDetailEntityBase
#Region "Class Member Declarations"
    ''' <summary>
    ''' Plain class fields, separate from the entity's own fields. Both start at 0 until a caller
    ''' assigns them, and no property in this class reads them.
    ''' </summary>
    Private m_DecExchangeFactor As Double
    Private m_DecKDCostExRate As Double

    Public Property DecExchangeFactor() As Double
      Get
        Return m_DecExchangeFactor
      End Get
	  			Set(ByVal value As Double)
        m_DecExchangeFactor = value
			  End Set
    End Property

    Public Property DecKDCostExRate() As Double
      Get
        Return m_DecKDCostExRate
      End Get
	  			Set(ByVal value As Double)
        m_DecKDCostExRate = value
			  End Set
    End Property


    ''' <summary>
    ''' Foreign-currency cost times quantity. For example, cost 2.5 and quantity 4 give 10.
    ''' DecExchangeFactor and DecKDCostExRate are not applied.
    ''' </summary>
    Public ReadOnly Property DecLineTotalForeignCurrency() As Double
      Get
        Return Me.DecForeignCurrencyCost * Me.DecQty
      End Get
    End Property

    ''' <summary>
    ''' Uses DecCost, independent of DecForeignCurrencyCost. The two totals are only consistent if
    ''' both costs were set consistently elsewhere.
    ''' </summary>
    Public ReadOnly Property DecLineTotalLocalCurrency() As Double
      Get
        Return Me.DecCost * Me.DecQty
      End Get
    End Property

    ''' <summary>
    ''' A null or empty English item description becomes "Item NOT Found!".
    ''' </summary>
    Public ReadOnly Property StrDescriptionEn() As String
      Get
        Return If(String.IsNullOrEmpty(Me.InventoryItem.StrDescriptionEn), "Item NOT Found!", Me.InventoryItem.StrDescriptionEn)
      End Get
    End Property

    ''' <summary>
    ''' Arabic counterpart. It checks the Arabic text only, so one language can show the item while
    ''' the other reports it missing.
    ''' </summary>
    Public ReadOnly Property StrDescriptionAr() As String
      Get
        Return If(String.IsNullOrEmpty(Me.InventoryItem.StrDescriptionAr), "Item NOT Found!", Me.InventoryItem.StrDescriptionAr)
      End Get
    End Property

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
		''' <param name="strPurchaseId">PK Value for PurchaseDetail which data should be fetched into this PurchaseDetail object</param>
		''' <param name="intLineNo">PK Value for PurchaseDetail which data should be fetched into this PurchaseDetail object</param>
		Public Sub New(ByVal strPurchaseId As System.String, ByVal intLineNo As System.Int32)
			' The key is the purchase id paired with a line number, so one purchase can own many
			' detail rows.
			MyBase.New(strPurchaseId, intLineNo)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPurchaseId">PK Value for PurchaseDetail which data should be fetched into this PurchaseDetail object</param>
		''' <param name="intLineNo">PK Value for PurchaseDetail which data should be fetched into this PurchaseDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		Public Sub New(ByVal strPurchaseId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			MyBase.New(strPurchaseId, intLineNo, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strPurchaseId">PK Value for PurchaseDetail which data should be fetched into this PurchaseDetail object</param>
		''' <param name="intLineNo">PK Value for PurchaseDetail which data should be fetched into this PurchaseDetail object</param>
		''' <param name="validator">The custom validator object for this PurchaseDetailEntity</param>
		Public Sub New(ByVal strPurchaseId As System.String, ByVal intLineNo As System.Int32, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			MyBase.New(strPurchaseId, intLineNo, validator)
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
