' Declares the abstract base for an inventory item entity on the LLBLGen Pro runtime, holding
' typed related collections and three single related entities, each with a pair of Boolean flags.
' The shared constructor runs first and fills the type-wide custom property dictionaries once.
' Then one of the instance constructors runs: each calls the base constructor before handing off
' to an initialisation routine. The empty constructor calls InitClassEmpty. The keyed overloads
' call InitClassFetch with the product key and whichever of validator or prefetch path was
' supplied, passing Nothing for the other. Because the class is MustInherit, only derived classes
' are instantiated.
Imports System.Resources
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace EntityClasses

    ''' <summary>
    ''' Entity base class which represents the base class for the entity 'InventoryItem'.<br/><br/>
    '''</summary>
    <Serializable()> _
    Partial Public MustInherit Class InventoryItemEntityBase
        Inherits CommonEntityBase

#Region "Class Member Declarations"
        ''' <summary>
        ''' Each related set is declared WithEvents, so handler methods in this partial class can
        ''' subscribe to the collection's events with Handles clauses. The field has no initializer
        ''' here, so it is Nothing until something assigns it.
        ''' </summary>
        Private WithEvents _customerDeliveryNoteDetail As CustomerDeliveryNoteDetailCollection
        ''' <summary>
        ''' The two flags declared with each related member form a pair kept beside that member.
        ''' Every related collection and entity below follows the same pattern of one member plus
        ''' one such pair.
        ''' </summary>
        Private _alwaysFetchCustomerDeliveryNoteDetail, _alreadyFetchedCustomerDeliveryNoteDetail As Boolean
        Private WithEvents _customerQuotationDetail As CustomerQuotationDetailCollection
        Private _alwaysFetchCustomerQuotationDetail, _alreadyFetchedCustomerQuotationDetail As Boolean
        Private WithEvents _customerReturnDetail As CustomerReturnDetailCollection
        Private _alwaysFetchCustomerReturnDetail, _alreadyFetchedCustomerReturnDetail As Boolean
        Private WithEvents _customerSaleDetail As CustomerSaleDetailCollection
        Private _alwaysFetchCustomerSaleDetail, _alreadyFetchedCustomerSaleDetail As Boolean
        Private WithEvents _inventoryStock As InventoryStockCollection
        Private _alwaysFetchInventoryStock, _alreadyFetchedInventoryStock As Boolean
        Private WithEvents _posdetail As PosdetailCollection
        Private _alwaysFetchPosdetail, _alreadyFetchedPosdetail As Boolean
        Private WithEvents _purchaseDetail As PurchaseDetailCollection
        Private _alwaysFetchPurchaseDetail, _alreadyFetchedPurchaseDetail As Boolean
        Private WithEvents _purchaseOrderDetail As PurchaseOrderDetailCollection
        Private _alwaysFetchPurchaseOrderDetail, _alreadyFetchedPurchaseOrderDetail As Boolean
        Private WithEvents _purchaseReturnDetail As PurchaseReturnDetailCollection
        Private _alwaysFetchPurchaseReturnDetail, _alreadyFetchedPurchaseReturnDetail As Boolean
        Private WithEvents _requestForProposalDetail As RequestForProposalDetailCollection
        Private _alwaysFetchRequestForProposalDetail, _alreadyFetchedRequestForProposalDetail As Boolean
        Private WithEvents _stockAdjustmentDetail As StockAdjustmentDetailCollection
        Private _alwaysFetchStockAdjustmentDetail, _alreadyFetchedStockAdjustmentDetail As Boolean
        Private WithEvents _stockTransferDetail As StockTransferDetailCollection
        Private _alwaysFetchStockTransferDetail, _alreadyFetchedStockTransferDetail As Boolean
        Private WithEvents _stockWasteDetail As StockWasteDetailCollection
        Private _alwaysFetchStockWasteDetail, _alreadyFetchedStockWasteDetail As Boolean
        ''' <summary>
        ''' From here the collections are typed by the header or location entity rather than the
        ''' detail line, and each name states the set it is reached through. Warehouse is the one
        ''' reached through InventoryStock rather than through a detail collection.
        ''' </summary>
        Private WithEvents _customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail As CustomerDeliveryNoteCollection
        Private _alwaysFetchCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail, _alreadyFetchedCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail As Boolean
        Private WithEvents _customerQuotationCollectionViaCustomerQuotationDetail As CustomerQuotationCollection
        Private _alwaysFetchCustomerQuotationCollectionViaCustomerQuotationDetail, _alreadyFetchedCustomerQuotationCollectionViaCustomerQuotationDetail As Boolean
        Private WithEvents _customerReturnCollectionViaCustomerReturnDetail As CustomerReturnCollection
        Private _alwaysFetchCustomerReturnCollectionViaCustomerReturnDetail, _alreadyFetchedCustomerReturnCollectionViaCustomerReturnDetail As Boolean
        Private WithEvents _customerSaleCollectionViaCustomerSaleDetail As CustomerSaleCollection
        Private _alwaysFetchCustomerSaleCollectionViaCustomerSaleDetail, _alreadyFetchedCustomerSaleCollectionViaCustomerSaleDetail As Boolean
        Private WithEvents _posCollectionViaPosdetail As PosCollection
        Private _alwaysFetchPosCollectionViaPosdetail, _alreadyFetchedPosCollectionViaPosdetail As Boolean
        Private WithEvents _purchaseCollectionViaPurchaseDetail As PurchaseCollection
        Private _alwaysFetchPurchaseCollectionViaPurchaseDetail, _alreadyFetchedPurchaseCollectionViaPurchaseDetail As Boolean
        Private WithEvents _purchaseOrderCollectionViaPurchaseOrderDetail As PurchaseOrderCollection
        Private _alwaysFetchPurchaseOrderCollectionViaPurchaseOrderDetail, _alreadyFetchedPurchaseOrderCollectionViaPurchaseOrderDetail As Boolean
        Private WithEvents _purchaseReturnCollectionViaPurchaseReturnDetail As PurchaseReturnCollection
        Private _alwaysFetchPurchaseReturnCollectionViaPurchaseReturnDetail, _alreadyFetchedPurchaseReturnCollectionViaPurchaseReturnDetail As Boolean
        Private WithEvents _requestForProposalCollectionViaRequestForProposalDetail As RequestForProposalCollection
        Private _alwaysFetchRequestForProposalCollectionViaRequestForProposalDetail, _alreadyFetchedRequestForProposalCollectionViaRequestForProposalDetail As Boolean
        Private WithEvents _stockAdjustmentCollectionViaStockAdjustmentDetail As StockAdjustmentCollection
        Private _alwaysFetchStockAdjustmentCollectionViaStockAdjustmentDetail, _alreadyFetchedStockAdjustmentCollectionViaStockAdjustmentDetail As Boolean
        Private WithEvents _stockTransferCollectionViaStockTransferDetail As StockTransferCollection
        Private _alwaysFetchStockTransferCollectionViaStockTransferDetail, _alreadyFetchedStockTransferCollectionViaStockTransferDetail As Boolean
        Private WithEvents _stockWasteCollectionViaStockWasteDetail As StockWasteCollection
        Private _alwaysFetchStockWasteCollectionViaStockWasteDetail, _alreadyFetchedStockWasteCollectionViaStockWasteDetail As Boolean
        Private WithEvents _warehouseCollectionViaInventoryStock As WarehouseCollection
        Private _alwaysFetchWarehouseCollectionViaInventoryStock, _alreadyFetchedWarehouseCollectionViaInventoryStock As Boolean
        ''' <summary>
        ''' Single related entities differ from the collections by carrying a third flag,
        ''' ReturnsNewIfNotFound, which only the Category, Manufacturer and UnitOfMeasurement
        ''' members have.
        ''' </summary>
        Private WithEvents _category As CategoryEntity
        Private _alwaysFetchCategory, _alreadyFetchedCategory As Boolean
        Private _categoryReturnsNewIfNotFound As Boolean
        Private WithEvents _manufacturer As ManufacturerEntity
        Private _alwaysFetchManufacturer, _alreadyFetchedManufacturer As Boolean
        Private _manufacturerReturnsNewIfNotFound As Boolean
        Private WithEvents _unitOfMeasurement As UnitOfMeasurementEntity
        Private _alwaysFetchUnitOfMeasurement, _alreadyFetchedUnitOfMeasurement As Boolean
        Private _unitOfMeasurementReturnsNewIfNotFound As Boolean
        ''' <summary>
        ''' Shared, so one dictionary serves the whole entity type rather than each instance. It is
        ''' filled by the shared constructor before any instance exists.
        ''' </summary>
        Private Shared _customProperties As Dictionary(Of String, String)
        ''' <summary>
        ''' A two-level map: the outer string key selects an inner string-to-string dictionary. Like
        ''' the one above, it is shared type-wide.
        ''' </summary>
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region


        ''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. </summary>
        Shared Sub New()
            ' The runtime runs this once, before the first instance of this or any derived class
            ' is built. Instance code can therefore rely on both shared dictionaries having been
            ' set up.
            SetupCustomPropertyHashtables()
        End Sub

        ''' <summary> CTor</summary>
        Public Sub New()
            ' MyBase.New has to be the first statement, so the inherited base state is in place
            ' before the init routine runs.
            MyBase.New()
            ' Nothing is passed for the validator, so no custom validator is supplied at
            ' construction.
            Me.InitClassEmpty(Nothing)
        End Sub

        ''' <summary> CTor</summary>
        ''' <param name="strProductId">PK value for InventoryItem which data should be fetched into this InventoryItem object</param>
        Public Sub New(ByVal strProductId As String)
            MyBase.New()
            ' Both the validator and the prefetch path are passed as Nothing, so only the key
            ' drives the fetch. For example, New("P-100") hands "P-100" plus two Nothing values to
            ' InitClassFetch.
            Me.InitClassFetch(strProductId, Nothing, Nothing)
        End Sub

        ''' <summary> CTor</summary>
        ''' <param name="strProductId">PK value for InventoryItem which data should be fetched into this InventoryItem object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <remarks>ONLY Use prefetchPaths you've created yourself! Don't use static SD.LLBLGen.Pro.ORMSupportClasses.PrefetchPath elements of Prefetch Path Factories!</remarks>
        Public Sub New(ByVal strProductId As String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
            ' Calling this overload or the validator overload with a literal Nothing as the second
            ' argument is ambiguous in VB, since Nothing converts to either interface type.
            ' Callers must cast it or use the one-argument constructor instead.
            MyBase.New()
            ' The prefetch path goes in the third slot and the validator slot stays Nothing. The
            ' argument order of InitClassFetch is key, validator, prefetch path.
            Me.InitClassFetch(strProductId, Nothing, prefetchPathToUse)
        End Sub

        ''' <summary> CTor</summary>
        ''' <param name="strProductId">PK value for InventoryItem which data should be fetched into this InventoryItem object</param>
        ''' <param name="validator">The custom validator object for this InventoryItemEntity</param>
        Public Sub New(ByVal strProductId As String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
            MyBase.New()
            ' Mirror of the prefetch overload: the validator fills the second slot and the
            ' prefetch slot is Nothing, so no prefetch path is supplied in this call.
            Me.InitClassFetch(strProductId, validator, Nothing)
        End Sub


    End Class
End Namespace
