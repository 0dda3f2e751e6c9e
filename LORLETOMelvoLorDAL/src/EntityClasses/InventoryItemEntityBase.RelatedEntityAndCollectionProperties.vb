Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses


Namespace EntityClasses
	Partial Public MustInherit Class InventoryItemEntityBase
		Inherits CommonEntityBase

#Region "Collections made available by entity "

#Region "CustomerQuotationDetail (1:n)"

		''' <summary>Used for Load operations only: Indicates whether the collection property "CustomerQuotationDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerQuotationDetail() As Boolean
			Get
				Return _alreadyFetchedCustomerQuotationDetail
			End Get
			Set(ByVal value As Boolean)
				' The old flag has to be read before the assignment below, or the test could never
				' be true. Only a change from True to False empties the collection, so the next
				' read can load it again. Setting True, or False while already False, keeps the
				' contents. The Nothing check covers a collection that was never created.
				If _alreadyFetchedCustomerQuotationDetail AndAlso value = False AndAlso Not _customerQuotationDetail Is Nothing Then
					' Clear empties the existing instance instead of replacing it, so a caller
					' still holding this collection from an earlier read sees it empty too.
					_customerQuotationDetail.Clear()
				End If
				_alreadyFetchedCustomerQuotationDetail = value
			End Set
		End Property

#End Region

#Region "CustomerReturnDetail (1:n)"

		''' <summary>
		''' Reads always pass False to GetMultiCustomerReturnDetail. Code that needs a different
		''' argument has to call that method itself, because this property cannot pass one.
		''' </summary>
		Public Overridable ReadOnly Property CustomerReturnDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReturnDetailCollection
			Get
				Return GetMultiCustomerReturnDetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "CustomerReturnDetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerReturnDetail() As Boolean
			Get
				Return _alwaysFetchCustomerReturnDetail
			End Get
			Set(ByVal value As Boolean)
				' Only the flag is stored. Nothing is fetched or cleared here, so the new setting
				' first matters when the collection is next read.
				_alwaysFetchCustomerReturnDetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "CustomerReturnDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerReturnDetail() As Boolean
			Get
				Return _alreadyFetchedCustomerReturnDetail
			End Get
			Set(ByVal value As Boolean)
				' Resetting this flag empties only the detail collection.
				' CustomerReturnCollectionViaCustomerReturnDetail has its own field and flag and
				' keeps its contents.
				If _alreadyFetchedCustomerReturnDetail AndAlso value = False AndAlso Not _customerReturnDetail Is Nothing Then
					_customerReturnDetail.Clear()
				End If
				_alreadyFetchedCustomerReturnDetail = value
			End Set
		End Property

#End Region

#Region "CustomerSaleDetail (1:n)"

		''' <summary>
		''' Every read passes a fixed False. Any other argument needs a direct
		''' GetMultiCustomerSaleDetail call.
		''' </summary>
		Public Overridable ReadOnly Property CustomerSaleDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleDetailCollection
			Get
				Return GetMultiCustomerSaleDetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "CustomerSaleDetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerSaleDetail() As Boolean
			Get
				Return _alwaysFetchCustomerSaleDetail
			End Get
			Set(ByVal value As Boolean)
				' Stores the flag only. The current sale detail contents stay until a later read
				' or reset.
				_alwaysFetchCustomerSaleDetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "CustomerSaleDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerSaleDetail() As Boolean
			Get
				Return _alreadyFetchedCustomerSaleDetail
			End Get
			Set(ByVal value As Boolean)
				' Same True-to-False rule. Only the sale detail list is emptied in place;
				' CustomerSaleCollectionViaCustomerSaleDetail is untouched.
				If _alreadyFetchedCustomerSaleDetail AndAlso value = False AndAlso Not _customerSaleDetail Is Nothing Then
					_customerSaleDetail.Clear()
				End If
				_alreadyFetchedCustomerSaleDetail = value
			End Set
		End Property

#End Region

#Region "InventoryStock (1:n)"

		''' <summary>
		''' Always called with False. Callers cannot change the argument through this property.
		''' </summary>
		Public Overridable ReadOnly Property InventoryStock() As LORLETO.MelvoLor.DAL.CollectionClasses.InventoryStockCollection
			Get
				Return GetMultiInventoryStock(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "InventoryStock" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchInventoryStock() As Boolean
			Get
				Return _alwaysFetchInventoryStock
			End Get
			Set(ByVal value As Boolean)
				' Setting this neither loads nor clears the stock rows.
				_alwaysFetchInventoryStock = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "InventoryStock" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedInventoryStock() As Boolean
			Get
				Return _alreadyFetchedInventoryStock
			End Get
			Set(ByVal value As Boolean)
				' Stock rows are cleared in place only on a True-to-False change.
				' WarehouseCollectionViaInventoryStock keeps its own contents.
				If _alreadyFetchedInventoryStock AndAlso value = False AndAlso Not _inventoryStock Is Nothing Then
					_inventoryStock.Clear()
				End If
				_alreadyFetchedInventoryStock = value
			End Set
		End Property

#End Region

#Region "Posdetail (1:n)"

		''' <summary>
		''' Reads pass a constant False to GetMultiPosdetail.
		''' </summary>
		Public Overridable ReadOnly Property Posdetail() As LORLETO.MelvoLor.DAL.CollectionClasses.PosdetailCollection
			Get
				Return GetMultiPosdetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "Posdetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPosdetail() As Boolean
			Get
				Return _alwaysFetchPosdetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPosdetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "Posdetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPosdetail() As Boolean
			Get
				Return _alreadyFetchedPosdetail
			End Get
			Set(ByVal value As Boolean)
				' Only a True-to-False change clears the point-of-sale detail list, in place.
				' PosCollectionViaPosdetail is separate.
				If _alreadyFetchedPosdetail AndAlso value = False AndAlso Not _posdetail Is Nothing Then
					_posdetail.Clear()
				End If
				_alreadyFetchedPosdetail = value
			End Set
		End Property

#End Region

#Region "PurchaseDetail (1:n)"

		''' <summary>
		''' The argument is fixed at False for every read of this property.
		''' </summary>
		Public Overridable ReadOnly Property PurchaseDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseDetailCollection
			Get
				Return GetMultiPurchaseDetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "PurchaseDetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseDetail() As Boolean
			Get
				Return _alwaysFetchPurchaseDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPurchaseDetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "PurchaseDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseDetail() As Boolean
			Get
				Return _alreadyFetchedPurchaseDetail
			End Get
			Set(ByVal value As Boolean)
				' The purchase detail list is emptied in place only when the flag goes from True
				' to False. PurchaseCollectionViaPurchaseDetail is not affected.
				If _alreadyFetchedPurchaseDetail AndAlso value = False AndAlso Not _purchaseDetail Is Nothing Then
					_purchaseDetail.Clear()
				End If
				_alreadyFetchedPurchaseDetail = value
			End Set
		End Property

#End Region

#Region "PurchaseOrderDetail (1:n)"

		''' <summary>
		''' Always False. Call GetMultiPurchaseOrderDetail directly for anything else.
		''' </summary>
		Public Overridable ReadOnly Property PurchaseOrderDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderDetailCollection
			Get
				Return GetMultiPurchaseOrderDetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "PurchaseOrderDetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseOrderDetail() As Boolean
			Get
				Return _alwaysFetchPurchaseOrderDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPurchaseOrderDetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "PurchaseOrderDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseOrderDetail() As Boolean
			Get
				Return _alreadyFetchedPurchaseOrderDetail
			End Get
			Set(ByVal value As Boolean)
				' Only a True-to-False change empties the order detail list.
				' PurchaseOrderCollectionViaPurchaseOrderDetail keeps its contents.
				If _alreadyFetchedPurchaseOrderDetail AndAlso value = False AndAlso Not _purchaseOrderDetail Is Nothing Then
					_purchaseOrderDetail.Clear()
				End If
				_alreadyFetchedPurchaseOrderDetail = value
			End Set
		End Property

#End Region

#Region "PurchaseReturnDetail (1:n)"

		''' <summary>
		''' Reads pass a constant False.
		''' </summary>
		Public Overridable ReadOnly Property PurchaseReturnDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnDetailCollection
			Get
				Return GetMultiPurchaseReturnDetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "PurchaseReturnDetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseReturnDetail() As Boolean
			Get
				Return _alwaysFetchPurchaseReturnDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPurchaseReturnDetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "PurchaseReturnDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseReturnDetail() As Boolean
			Get
				Return _alreadyFetchedPurchaseReturnDetail
			End Get
			Set(ByVal value As Boolean)
				' Clears the purchase return detail list in place, only on a True-to-False change.
				' The via-collection is separate.
				If _alreadyFetchedPurchaseReturnDetail AndAlso value = False AndAlso Not _purchaseReturnDetail Is Nothing Then
					_purchaseReturnDetail.Clear()
				End If
				_alreadyFetchedPurchaseReturnDetail = value
			End Set
		End Property

#End Region

#Region "RequestForProposalDetail (1:n)"

		''' <summary>
		''' Every read uses False as the argument.
		''' </summary>
		Public Overridable ReadOnly Property RequestForProposalDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalDetailCollection
			Get
				Return GetMultiRequestForProposalDetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "RequestForProposalDetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchRequestForProposalDetail() As Boolean
			Get
				Return _alwaysFetchRequestForProposalDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchRequestForProposalDetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "RequestForProposalDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedRequestForProposalDetail() As Boolean
			Get
				Return _alreadyFetchedRequestForProposalDetail
			End Get
			Set(ByVal value As Boolean)
				' The proposal detail list is cleared only when the flag drops from True to False.
				' RequestForProposalCollectionViaRequestForProposalDetail is untouched.
				If _alreadyFetchedRequestForProposalDetail AndAlso value = False AndAlso Not _requestForProposalDetail Is Nothing Then
					_requestForProposalDetail.Clear()
				End If
				_alreadyFetchedRequestForProposalDetail = value
			End Set
		End Property

#End Region

#Region "StockAdjustmentDetail (1:n)"

		''' <summary>
		''' Fixed False argument on each read.
		''' </summary>
		Public Overridable ReadOnly Property StockAdjustmentDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.StockAdjustmentDetailCollection
			Get
				Return GetMultiStockAdjustmentDetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "StockAdjustmentDetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchStockAdjustmentDetail() As Boolean
			Get
				Return _alwaysFetchStockAdjustmentDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchStockAdjustmentDetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "StockAdjustmentDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedStockAdjustmentDetail() As Boolean
			Get
				Return _alreadyFetchedStockAdjustmentDetail
			End Get
			Set(ByVal value As Boolean)
				' Only a True-to-False change empties the adjustment detail list.
				' StockAdjustmentCollectionViaStockAdjustmentDetail stays as it is.
				If _alreadyFetchedStockAdjustmentDetail AndAlso value = False AndAlso Not _stockAdjustmentDetail Is Nothing Then
					_stockAdjustmentDetail.Clear()
				End If
				_alreadyFetchedStockAdjustmentDetail = value
			End Set
		End Property

#End Region

#Region "StockTransferDetail (1:n)"

		''' <summary>
		''' Reads always pass False.
		''' </summary>
		Public Overridable ReadOnly Property StockTransferDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.StockTransferDetailCollection
			Get
				Return GetMultiStockTransferDetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "StockTransferDetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchStockTransferDetail() As Boolean
			Get
				Return _alwaysFetchStockTransferDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchStockTransferDetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "StockTransferDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedStockTransferDetail() As Boolean
			Get
				Return _alreadyFetchedStockTransferDetail
			End Get
			Set(ByVal value As Boolean)
				' The transfer detail list is cleared in place only on a True-to-False change.
				' StockTransferCollectionViaStockTransferDetail is separate.
				If _alreadyFetchedStockTransferDetail AndAlso value = False AndAlso Not _stockTransferDetail Is Nothing Then
					_stockTransferDetail.Clear()
				End If
				_alreadyFetchedStockTransferDetail = value
			End Set
		End Property

#End Region

#Region "StockWasteDetail (1:n)"

		''' <summary>
		''' Each read passes False to GetMultiStockWasteDetail.
		''' </summary>
		Public Overridable ReadOnly Property StockWasteDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteDetailCollection
			Get
				Return GetMultiStockWasteDetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "StockWasteDetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchStockWasteDetail() As Boolean
			Get
				Return _alwaysFetchStockWasteDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchStockWasteDetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "StockWasteDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedStockWasteDetail() As Boolean
			Get
				Return _alreadyFetchedStockWasteDetail
			End Get
			Set(ByVal value As Boolean)
				' Only a True-to-False change empties the waste detail list.
				' StockWasteCollectionViaStockWasteDetail keeps its contents.
				If _alreadyFetchedStockWasteDetail AndAlso value = False AndAlso Not _stockWasteDetail Is Nothing Then
					_stockWasteDetail.Clear()
				End If
				_alreadyFetchedStockWasteDetail = value
			End Set
		End Property

#End Region

#End Region

#Region "Member related-entity classes "

#Region "CustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail (m:n)"

		''' <summary>Returns the bunch of related entities, query specified by the relation guide.</summary>
		Public Overridable ReadOnly Property CustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerDeliveryNoteCollection
			Get
				' The many-to-many getters also pass a fixed False. Their contents are tracked by
				' their own flags, apart from the detail lists.
				Return GetMultiCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "CustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail() As Boolean
			Get
				Return _alwaysFetchCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail
			End Get
			Set(ByVal value As Boolean)
				' Only stores the flag. The via-collection is neither loaded nor emptied here.
				_alwaysFetchCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "CustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail() As Boolean
			Get
				Return _alreadyFetchedCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail
			End Get
			Set(ByVal value As Boolean)
				' Resetting this many-to-many flag clears only this collection, in place, and only
				' after a True-to-False change.
				If _alreadyFetchedCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail AndAlso value = False AndAlso Not _customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail Is Nothing Then
					_customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail.Clear()
				End If
				_alreadyFetchedCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail = value
			End Set
		End Property

#End Region

#Region "CustomerQuotationCollectionViaCustomerQuotationDetail (m:n)"

		''' <summary>Returns the bunch of related entities, query specified by the relation guide.</summary>
		Public Overridable ReadOnly Property CustomerQuotationCollectionViaCustomerQuotationDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerQuotationCollection
			Get
				Return GetMultiCustomerQuotationCollectionViaCustomerQuotationDetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "CustomerQuotationCollectionViaCustomerQuotationDetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerQuotationCollectionViaCustomerQuotationDetail() As Boolean
			Get
				Return _alwaysFetchCustomerQuotationCollectionViaCustomerQuotationDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerQuotationCollectionViaCustomerQuotationDetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "CustomerQuotationCollectionViaCustomerQuotationDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerQuotationCollectionViaCustomerQuotationDetail() As Boolean
			Get
				Return _alreadyFetchedCustomerQuotationCollectionViaCustomerQuotationDetail
			End Get
			Set(ByVal value As Boolean)
				' Clears only the quotation via-collection. The CustomerQuotationDetail list has
				' its own flag and is not emptied here.
				If _alreadyFetchedCustomerQuotationCollectionViaCustomerQuotationDetail AndAlso value = False AndAlso Not _customerQuotationCollectionViaCustomerQuotationDetail Is Nothing Then
					_customerQuotationCollectionViaCustomerQuotationDetail.Clear()
				End If
				_alreadyFetchedCustomerQuotationCollectionViaCustomerQuotationDetail = value
			End Set
		End Property

#End Region

#Region "CustomerReturnCollectionViaCustomerReturnDetail (m:n)"

		''' <summary>Returns the bunch of related entities, query specified by the relation guide.</summary>
		Public Overridable ReadOnly Property CustomerReturnCollectionViaCustomerReturnDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReturnCollection
			Get
				Return GetMultiCustomerReturnCollectionViaCustomerReturnDetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "CustomerReturnCollectionViaCustomerReturnDetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerReturnCollectionViaCustomerReturnDetail() As Boolean
			Get
				Return _alwaysFetchCustomerReturnCollectionViaCustomerReturnDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerReturnCollectionViaCustomerReturnDetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "CustomerReturnCollectionViaCustomerReturnDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerReturnCollectionViaCustomerReturnDetail() As Boolean
			Get
				Return _alreadyFetchedCustomerReturnCollectionViaCustomerReturnDetail
			End Get
			Set(ByVal value As Boolean)
				' Only the return via-collection is emptied. The CustomerReturnDetail list is left
				' as it is.
				If _alreadyFetchedCustomerReturnCollectionViaCustomerReturnDetail AndAlso value = False AndAlso Not _customerReturnCollectionViaCustomerReturnDetail Is Nothing Then
					_customerReturnCollectionViaCustomerReturnDetail.Clear()
				End If
				_alreadyFetchedCustomerReturnCollectionViaCustomerReturnDetail = value
			End Set
		End Property

#End Region

#Region "CustomerSaleCollectionViaCustomerSaleDetail (m:n)"

		''' <summary>Returns the bunch of related entities, query specified by the relation guide.</summary>
		Public Overridable ReadOnly Property CustomerSaleCollectionViaCustomerSaleDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerSaleCollection
			Get
				Return GetMultiCustomerSaleCollectionViaCustomerSaleDetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "CustomerSaleCollectionViaCustomerSaleDetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerSaleCollectionViaCustomerSaleDetail() As Boolean
			Get
				Return _alwaysFetchCustomerSaleCollectionViaCustomerSaleDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerSaleCollectionViaCustomerSaleDetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "CustomerSaleCollectionViaCustomerSaleDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerSaleCollectionViaCustomerSaleDetail() As Boolean
			Get
				Return _alreadyFetchedCustomerSaleCollectionViaCustomerSaleDetail
			End Get
			Set(ByVal value As Boolean)
				' Empties the sale via-collection only. Resetting it does not touch
				' CustomerSaleDetail.
				If _alreadyFetchedCustomerSaleCollectionViaCustomerSaleDetail AndAlso value = False AndAlso Not _customerSaleCollectionViaCustomerSaleDetail Is Nothing Then
					_customerSaleCollectionViaCustomerSaleDetail.Clear()
				End If
				_alreadyFetchedCustomerSaleCollectionViaCustomerSaleDetail = value
			End Set
		End Property

#End Region

#Region "PosCollectionViaPosdetail (m:n)"

		''' <summary>Returns the bunch of related entities, query specified by the relation guide.</summary>
		Public Overridable ReadOnly Property PosCollectionViaPosdetail() As LORLETO.MelvoLor.DAL.CollectionClasses.PosCollection
			Get
				Return GetMultiPosCollectionViaPosdetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "PosCollectionViaPosdetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPosCollectionViaPosdetail() As Boolean
			Get
				Return _alwaysFetchPosCollectionViaPosdetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPosCollectionViaPosdetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "PosCollectionViaPosdetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPosCollectionViaPosdetail() As Boolean
			Get
				Return _alreadyFetchedPosCollectionViaPosdetail
			End Get
			Set(ByVal value As Boolean)
				' Only PosCollectionViaPosdetail is cleared. The Posdetail list keeps its rows.
				If _alreadyFetchedPosCollectionViaPosdetail AndAlso value = False AndAlso Not _posCollectionViaPosdetail Is Nothing Then
					_posCollectionViaPosdetail.Clear()
				End If
				_alreadyFetchedPosCollectionViaPosdetail = value
			End Set
		End Property

#End Region

#Region "PurchaseCollectionViaPurchaseDetail (m:n)"

		''' <summary>Returns the bunch of related entities, query specified by the relation guide.</summary>
		Public Overridable ReadOnly Property PurchaseCollectionViaPurchaseDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
			Get
				Return GetMultiPurchaseCollectionViaPurchaseDetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "PurchaseCollectionViaPurchaseDetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseCollectionViaPurchaseDetail() As Boolean
			Get
				Return _alwaysFetchPurchaseCollectionViaPurchaseDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPurchaseCollectionViaPurchaseDetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "PurchaseCollectionViaPurchaseDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseCollectionViaPurchaseDetail() As Boolean
			Get
				Return _alreadyFetchedPurchaseCollectionViaPurchaseDetail
			End Get
			Set(ByVal value As Boolean)
				' Clears only the purchase via-collection, on a True-to-False change.
				' PurchaseDetail is separate.
				If _alreadyFetchedPurchaseCollectionViaPurchaseDetail AndAlso value = False AndAlso Not _purchaseCollectionViaPurchaseDetail Is Nothing Then
					_purchaseCollectionViaPurchaseDetail.Clear()
				End If
				_alreadyFetchedPurchaseCollectionViaPurchaseDetail = value
			End Set
		End Property

#End Region

#Region "PurchaseOrderCollectionViaPurchaseOrderDetail (m:n)"

		''' <summary>Returns the bunch of related entities, query specified by the relation guide.</summary>
		Public Overridable ReadOnly Property PurchaseOrderCollectionViaPurchaseOrderDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseOrderCollection
			Get
				Return GetMultiPurchaseOrderCollectionViaPurchaseOrderDetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "PurchaseOrderCollectionViaPurchaseOrderDetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseOrderCollectionViaPurchaseOrderDetail() As Boolean
			Get
				Return _alwaysFetchPurchaseOrderCollectionViaPurchaseOrderDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPurchaseOrderCollectionViaPurchaseOrderDetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "PurchaseOrderCollectionViaPurchaseOrderDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseOrderCollectionViaPurchaseOrderDetail() As Boolean
			Get
				Return _alreadyFetchedPurchaseOrderCollectionViaPurchaseOrderDetail
			End Get
			Set(ByVal value As Boolean)
				' Only the order via-collection is emptied. PurchaseOrderDetail keeps its rows.
				If _alreadyFetchedPurchaseOrderCollectionViaPurchaseOrderDetail AndAlso value = False AndAlso Not _purchaseOrderCollectionViaPurchaseOrderDetail Is Nothing Then
					_purchaseOrderCollectionViaPurchaseOrderDetail.Clear()
				End If
				_alreadyFetchedPurchaseOrderCollectionViaPurchaseOrderDetail = value
			End Set
		End Property

#End Region

#Region "PurchaseReturnCollectionViaPurchaseReturnDetail (m:n)"

		''' <summary>Returns the bunch of related entities, query specified by the relation guide.</summary>
		Public Overridable ReadOnly Property PurchaseReturnCollectionViaPurchaseReturnDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseReturnCollection
			Get
				Return GetMultiPurchaseReturnCollectionViaPurchaseReturnDetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "PurchaseReturnCollectionViaPurchaseReturnDetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseReturnCollectionViaPurchaseReturnDetail() As Boolean
			Get
				Return _alwaysFetchPurchaseReturnCollectionViaPurchaseReturnDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPurchaseReturnCollectionViaPurchaseReturnDetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "PurchaseReturnCollectionViaPurchaseReturnDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseReturnCollectionViaPurchaseReturnDetail() As Boolean
			Get
				Return _alreadyFetchedPurchaseReturnCollectionViaPurchaseReturnDetail
			End Get
			Set(ByVal value As Boolean)
				' Clears the purchase return via-collection only. PurchaseReturnDetail is
				' unaffected.
				If _alreadyFetchedPurchaseReturnCollectionViaPurchaseReturnDetail AndAlso value = False AndAlso Not _purchaseReturnCollectionViaPurchaseReturnDetail Is Nothing Then
					_purchaseReturnCollectionViaPurchaseReturnDetail.Clear()
				End If
				_alreadyFetchedPurchaseReturnCollectionViaPurchaseReturnDetail = value
			End Set
		End Property

#End Region

#Region "RequestForProposalCollectionViaRequestForProposalDetail (m:n)"

		''' <summary>Returns the bunch of related entities, query specified by the relation guide.</summary>
		Public Overridable ReadOnly Property RequestForProposalCollectionViaRequestForProposalDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalCollection
			Get
				Return GetMultiRequestForProposalCollectionViaRequestForProposalDetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "RequestForProposalCollectionViaRequestForProposalDetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchRequestForProposalCollectionViaRequestForProposalDetail() As Boolean
			Get
				Return _alwaysFetchRequestForProposalCollectionViaRequestForProposalDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchRequestForProposalCollectionViaRequestForProposalDetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "RequestForProposalCollectionViaRequestForProposalDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedRequestForProposalCollectionViaRequestForProposalDetail() As Boolean
			Get
				Return _alreadyFetchedRequestForProposalCollectionViaRequestForProposalDetail
			End Get
			Set(ByVal value As Boolean)
				' Only the proposal via-collection is cleared. RequestForProposalDetail has its
				' own flag.
				If _alreadyFetchedRequestForProposalCollectionViaRequestForProposalDetail AndAlso value = False AndAlso Not _requestForProposalCollectionViaRequestForProposalDetail Is Nothing Then
					_requestForProposalCollectionViaRequestForProposalDetail.Clear()
				End If
				_alreadyFetchedRequestForProposalCollectionViaRequestForProposalDetail = value
			End Set
		End Property

#End Region

#Region "StockAdjustmentCollectionViaStockAdjustmentDetail (m:n)"

		''' <summary>Returns the bunch of related entities, query specified by the relation guide.</summary>
		Public Overridable ReadOnly Property StockAdjustmentCollectionViaStockAdjustmentDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.StockAdjustmentCollection
			Get
				Return GetMultiStockAdjustmentCollectionViaStockAdjustmentDetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "StockAdjustmentCollectionViaStockAdjustmentDetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchStockAdjustmentCollectionViaStockAdjustmentDetail() As Boolean
			Get
				Return _alwaysFetchStockAdjustmentCollectionViaStockAdjustmentDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchStockAdjustmentCollectionViaStockAdjustmentDetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "StockAdjustmentCollectionViaStockAdjustmentDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedStockAdjustmentCollectionViaStockAdjustmentDetail() As Boolean
			Get
				Return _alreadyFetchedStockAdjustmentCollectionViaStockAdjustmentDetail
			End Get
			Set(ByVal value As Boolean)
				' Empties only the adjustment via-collection. StockAdjustmentDetail is left alone.
				If _alreadyFetchedStockAdjustmentCollectionViaStockAdjustmentDetail AndAlso value = False AndAlso Not _stockAdjustmentCollectionViaStockAdjustmentDetail Is Nothing Then
					_stockAdjustmentCollectionViaStockAdjustmentDetail.Clear()
				End If
				_alreadyFetchedStockAdjustmentCollectionViaStockAdjustmentDetail = value
			End Set
		End Property

#End Region

#Region "StockTransferCollectionViaStockTransferDetail (m:n)"

		''' <summary>Returns the bunch of related entities, query specified by the relation guide.</summary>
		Public Overridable ReadOnly Property StockTransferCollectionViaStockTransferDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.StockTransferCollection
			Get
				Return GetMultiStockTransferCollectionViaStockTransferDetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "StockTransferCollectionViaStockTransferDetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchStockTransferCollectionViaStockTransferDetail() As Boolean
			Get
				Return _alwaysFetchStockTransferCollectionViaStockTransferDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchStockTransferCollectionViaStockTransferDetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "StockTransferCollectionViaStockTransferDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedStockTransferCollectionViaStockTransferDetail() As Boolean
			Get
				Return _alreadyFetchedStockTransferCollectionViaStockTransferDetail
			End Get
			Set(ByVal value As Boolean)
				' Only the transfer via-collection is cleared. StockTransferDetail keeps its rows.
				If _alreadyFetchedStockTransferCollectionViaStockTransferDetail AndAlso value = False AndAlso Not _stockTransferCollectionViaStockTransferDetail Is Nothing Then
					_stockTransferCollectionViaStockTransferDetail.Clear()
				End If
				_alreadyFetchedStockTransferCollectionViaStockTransferDetail = value
			End Set
		End Property

#End Region

#Region "StockWasteCollectionViaStockWasteDetail (m:n)"

		''' <summary>Returns the bunch of related entities, query specified by the relation guide.</summary>
		Public Overridable ReadOnly Property StockWasteCollectionViaStockWasteDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteCollection
			Get
				Return GetMultiStockWasteCollectionViaStockWasteDetail(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "StockWasteCollectionViaStockWasteDetail" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchStockWasteCollectionViaStockWasteDetail() As Boolean
			Get
				Return _alwaysFetchStockWasteCollectionViaStockWasteDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchStockWasteCollectionViaStockWasteDetail = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "StockWasteCollectionViaStockWasteDetail" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedStockWasteCollectionViaStockWasteDetail() As Boolean
			Get
				Return _alreadyFetchedStockWasteCollectionViaStockWasteDetail
			End Get
			Set(ByVal value As Boolean)
				' Clears the waste via-collection only. StockWasteDetail is separate.
				If _alreadyFetchedStockWasteCollectionViaStockWasteDetail AndAlso value = False AndAlso Not _stockWasteCollectionViaStockWasteDetail Is Nothing Then
					_stockWasteCollectionViaStockWasteDetail.Clear()
				End If
				_alreadyFetchedStockWasteCollectionViaStockWasteDetail = value
			End Set
		End Property

#End Region

#Region "WarehouseCollectionViaInventoryStock (m:n)"

		''' <summary>Returns the bunch of related entities, query specified by the relation guide.</summary>
		Public Overridable ReadOnly Property WarehouseCollectionViaInventoryStock() As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			Get
				Return GetMultiWarehouseCollectionViaInventoryStock(False)
			End Get
		End Property

		''' <summary>Used for Load operations only: Indicates if the collection property "WarehouseCollectionViaInventoryStock" should always be fetched from the database in a Load() an not only the first time.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchWarehouseCollectionViaInventoryStock() As Boolean
			Get
				Return _alwaysFetchWarehouseCollectionViaInventoryStock
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchWarehouseCollectionViaInventoryStock = value
			End Set
		End Property

		''' <summary>Used for Load operations only: Indicates whether the collection property "WarehouseCollectionViaInventoryStock" was fetched once before with a Load(). Mainly used as a marker by LLBLGen Pro designer generated code for prefetch paths and subsequent re-fetches..</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedWarehouseCollectionViaInventoryStock() As Boolean
			Get
				Return _alreadyFetchedWarehouseCollectionViaInventoryStock
			End Get
			Set(ByVal value As Boolean)
				' Only the warehouse via-collection is emptied. The InventoryStock rows it is
				' reached through are kept.
				If _alreadyFetchedWarehouseCollectionViaInventoryStock AndAlso value = False AndAlso Not _warehouseCollectionViaInventoryStock Is Nothing Then
					_warehouseCollectionViaInventoryStock.Clear()
				End If
				_alreadyFetchedWarehouseCollectionViaInventoryStock = value
			End Set
		End Property

#End Region

#End Region
		
		
		''' <summary>
		''' Browsable(False) keeps this property out of designer property grids. The fetch flags
		''' nearby carry the same attribute.
		''' </summary>
		<Browsable(False)> _
		Public Overridable Property Category() As CategoryEntity
			Get
				Return GetSingleCategory(False)
			End Get
			Set(ByVal value As CategoryEntity)
				' While the object is being deserialized, the category is attached through
				' SetupSyncCategory alone. Neither SetRelatedEntity nor UnsetRelatedEntity is
				' called then; the relation-syncing branch below runs only for ordinary
				' assignments.
				If Me.IsDeserializing Then
					SetupSyncCategory(value)
				Else
					If value Is Nothing Then
						' Assigning Nothing when no category is held is a no-op. Otherwise the old
						' category, not the incoming value, is asked to drop this item.
						If Not _category Is Nothing Then
							_category.UnsetRelatedEntity(Me, "InventoryItem")
						End If
					Else
						' Is compares references, so assigning the very instance already held does
						' nothing. A different instance standing for the same category still goes
						' through SetRelatedEntity.
						If Not _category Is value Then
							' The link is made by asking the new category to set this item as its
							' related entity under the name "InventoryItem"; _category is not
							' written here. That string must match the relation name the category
							' side expects.
							CType(value, IEntity).SetRelatedEntity(Me, "InventoryItem")
						End If
					End If
				End If
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCategory() As Boolean
			Get
				Return _alwaysFetchCategory
			End Get
			Set(ByVal value As Boolean)
				' Stores the flag only. The category already held is not dropped or reloaded by
				' changing it.
				_alwaysFetchCategory = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedCategory() As Boolean
			Get
				Return _alreadyFetchedCategory
			End Get
			Set(ByVal value As Boolean)
				' Unlike the collection flags, a reset here drops the cached reference instead of
				' emptying an object. A caller still holding the old category keeps it, but this
				' entity no longer does. Only a True-to-False change does this.
				If _alreadyFetchedCategory AndAlso Not value Then
					Me._category = Nothing
				End If
				_alreadyFetchedCategory = value
			End Set
		End Property

		''' <summary>
		''' The setter only records the flag and leaves _category as it is. Changing it does not
		''' replace or drop a category already held.
		''' </summary>
		<Browsable(False)> _
		Public Property CategoryReturnsNewIfNotFound() As Boolean
			Get
				Return _categoryReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_categoryReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>
		''' Hidden from property grids like Category. Reads go through GetSingleManufacturer with a
		''' fixed False.
		''' </summary>
		<Browsable(False)> _
		Public Overridable Property Manufacturer() As ManufacturerEntity
			Get
				Return GetSingleManufacturer(False)
			End Get
			Set(ByVal value As ManufacturerEntity)
				' During deserialization the manufacturer is attached only through
				' SetupSyncManufacturer, without the Set/UnsetRelatedEntity calls below.
				If Me.IsDeserializing Then
					SetupSyncManufacturer(value)
				Else
					If value Is Nothing Then
						' Nothing with no manufacturer held is a no-op. Otherwise the old
						' manufacturer is told to drop this item.
						If Not _manufacturer Is Nothing Then
							_manufacturer.UnsetRelatedEntity(Me, "InventoryItem")
						End If
					Else
						If Not _manufacturer Is value Then
							' Linking is delegated to the new manufacturer under the relation name
							' "InventoryItem". The Is test above skips this only for the same
							' instance, not for an equal one.
							CType(value, IEntity).SetRelatedEntity(Me, "InventoryItem")
						End If
					End If
				End If
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchManufacturer() As Boolean
			Get
				Return _alwaysFetchManufacturer
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchManufacturer = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedManufacturer() As Boolean
			Get
				Return _alreadyFetchedManufacturer
			End Get
			Set(ByVal value As Boolean)
				' A reset drops the cached manufacturer reference, and only on a True-to-False
				' change. Callers holding the old manufacturer keep their copy.
				If _alreadyFetchedManufacturer AndAlso Not value Then
					Me._manufacturer = Nothing
				End If
				_alreadyFetchedManufacturer = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property ManufacturerReturnsNewIfNotFound() As Boolean
			Get
				Return _manufacturerReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				' Only the flag is stored. _manufacturer is not touched when it changes.
				_manufacturerReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>
		''' Hidden from property grids. Reads always pass False to GetSingleUnitOfMeasurement.
		''' </summary>
		<Browsable(False)> _
		Public Overridable Property UnitOfMeasurement() As UnitOfMeasurementEntity
			Get
				Return GetSingleUnitOfMeasurement(False)
			End Get
			Set(ByVal value As UnitOfMeasurementEntity)
				' While deserializing, SetupSyncUnitOfMeasurement attaches the value, and the
				' relation calls below are skipped.
				If Me.IsDeserializing Then
					SetupSyncUnitOfMeasurement(value)
				Else
					If value Is Nothing Then
						' Assigning Nothing does something only when a unit is held. The old unit,
						' not the value, drops this item.
						If Not _unitOfMeasurement Is Nothing Then
							_unitOfMeasurement.UnsetRelatedEntity(Me, "InventoryItem")
						End If
					Else
						If Not _unitOfMeasurement Is value Then
							' The new unit links this item under "InventoryItem".
							' _unitOfMeasurement is not assigned in this setter.
							CType(value, IEntity).SetRelatedEntity(Me, "InventoryItem")
						End If
					End If
				End If
			End Set
		End Property

	End Class
End Namespace
