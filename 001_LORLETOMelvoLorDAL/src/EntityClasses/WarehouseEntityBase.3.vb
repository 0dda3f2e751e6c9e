Option Strict Off
Option Explicit On

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace EntityClasses
Partial Public MustInherit Class WarehouseEntityBase
    Inherits CommonEntityBase
    

#Region "Class Property Declarations"

    ''' <summary>
    ''' Being Shared, this is reachable as WarehouseEntity.Relations without an entity instance,
    ''' which is how GetRelationsForField uses it. XmlIgnore keeps it out of XmlSerializer output.
    ''' </summary>
    <Browsable(false),XmlIgnore()>
    Public Shared ReadOnly Property Relations() As WarehouseRelations
        get
            ' A new WarehouseRelations is created on every read, so no instance is shared between
            ' callers.
            return New WarehouseRelations()
        End get
    End Property

    ''' <summary>
    ''' Browsable(False) hides these related collections from designers and property grids. Unlike
    ''' the account references below, they carry no XmlIgnore, so XmlSerializer does not skip them.
    ''' </summary>
    <Browsable(false)> _
    Public Overridable ReadOnly Property AssetPurchase() As AssetPurchaseCollection
        Get
            ' Every collection getter passes False to its GetMulti method. Code that needs the
            ' other argument must call the GetMulti method directly.
            Return GetMultiAssetPurchase(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property AssetWaste() As AssetWasteCollection
        Get
            Return GetMultiAssetWaste(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property CustomerAssetSale() As CustomerAssetSaleCollection
        Get
            Return GetMultiCustomerAssetSale(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property CustomerDeliveryNote() As CustomerDeliveryNoteCollection
        Get
            Return GetMultiCustomerDeliveryNote(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property CustomerQuotation() As CustomerQuotationCollection
        Get
            Return GetMultiCustomerQuotation(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property CustomerReturn() As CustomerReturnCollection
        Get
            Return GetMultiCustomerReturn(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property CustomerSale() As CustomerSaleCollection
        Get
            Return GetMultiCustomerSale(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property InventoryStock() As InventoryStockCollection
        Get
            Return GetMultiInventoryStock(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property Pos() As PosCollection
        Get
            Return GetMultiPos(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property Purchase() As PurchaseCollection
        Get
            Return GetMultiPurchase(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property PurchaseOrder() As PurchaseOrderCollection
        Get
            Return GetMultiPurchaseOrder(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property PurchaseReturn() As PurchaseReturnCollection
        Get
            Return GetMultiPurchaseReturn(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property StockAdjustment() As StockAdjustmentCollection
        Get
            Return GetMultiStockAdjustment(False)
        End Get
    End Property

    ''' <summary>
    ''' Two properties return StockTransferCollection. This one follows the destination warehouse id
    ''' and the next one the source id, matching the StockTransferWarehouseTo and
    ''' StockTransferWarehouseFrom cases in GetRelationsForField.
    ''' </summary>
    <Browsable(false)> _
    Public Overridable ReadOnly Property StockTransferWarehouseTo() As StockTransferCollection
        Get
            Return GetMultiStockTransferWarehouseTo(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property StockTransferWarehouseFrom() As StockTransferCollection
        Get
            Return GetMultiStockTransferWarehouseFrom(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property StockWaste() As StockWasteCollection
        Get
            Return GetMultiStockWaste(False)
        End Get
    End Property

    ''' <summary>
    ''' Properties ending in "Via" reach entities two links away through an intermediate record such
    ''' as a customer sale. Their join paths are the two-relation cases in GetRelationsForField. The
    ''' same customer, vendor or currency may be reachable through several of these properties.
    ''' </summary>
    <Browsable(false)> _
    Public Overridable ReadOnly Property CashAccountCollectionViaCustomerAssetSale() As CashAccountCollection
        Get
            Return GetMultiCashAccountCollectionViaCustomerAssetSale(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property CashAccountCollectionViaCustomerSale() As CashAccountCollection
        Get
            Return GetMultiCashAccountCollectionViaCustomerSale(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property CurrencyCollectionViaPurchase() As CurrencyCollection
        Get
            Return GetMultiCurrencyCollectionViaPurchase(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property CurrencyCollectionViaAssetPurchase() As CurrencyCollection
        Get
            Return GetMultiCurrencyCollectionViaAssetPurchase(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property CurrencyCollectionViaPurchaseReturn() As CurrencyCollection
        Get
            Return GetMultiCurrencyCollectionViaPurchaseReturn(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property CurrencyCollectionViaPurchaseOrder() As CurrencyCollection
        Get
            Return GetMultiCurrencyCollectionViaPurchaseOrder(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property CustomerCollectionViaCustomerSale() As CustomerCollection
        Get
            Return GetMultiCustomerCollectionViaCustomerSale(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property CustomerCollectionViaCustomerAssetSale() As CustomerCollection
        Get
            Return GetMultiCustomerCollectionViaCustomerAssetSale(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property CustomerCollectionViaPos() As CustomerCollection
        Get
            Return GetMultiCustomerCollectionViaPos(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property CustomerCollectionViaCustomerDeliveryNote() As CustomerCollection
        Get
            Return GetMultiCustomerCollectionViaCustomerDeliveryNote(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property CustomerCollectionViaCustomerQuotation() As CustomerCollection
        Get
            Return GetMultiCustomerCollectionViaCustomerQuotation(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property CustomerCollectionViaCustomerReturn() As CustomerCollection
        Get
            Return GetMultiCustomerCollectionViaCustomerReturn(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property EmployeeCollectionViaCustomerAssetSale() As EmployeeCollection
        Get
            Return GetMultiEmployeeCollectionViaCustomerAssetSale(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property EmployeeCollectionViaCustomerSale() As EmployeeCollection
        Get
            Return GetMultiEmployeeCollectionViaCustomerSale(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property EmployeeCollectionViaCustomerQuotation() As EmployeeCollection
        Get
            Return GetMultiEmployeeCollectionViaCustomerQuotation(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property InventoryItemCollectionViaInventoryStock() As InventoryItemCollection
        Get
            Return GetMultiInventoryItemCollectionViaInventoryStock(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property VendorCollectionViaAssetPurchase() As VendorCollection
        Get
            Return GetMultiVendorCollectionViaAssetPurchase(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property VendorCollectionViaPurchaseReturn() As VendorCollection
        Get
            Return GetMultiVendorCollectionViaPurchaseReturn(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property VendorCollectionViaPurchase() As VendorCollection
        Get
            Return GetMultiVendorCollectionViaPurchase(False)
        End Get
    End Property

    <Browsable(false)> _
    Public Overridable ReadOnly Property VendorCollectionViaPurchaseOrder() As VendorCollection
        Get
            Return GetMultiVendorCollectionViaPurchaseOrder(False)
        End Get
    End Property


    ''' <summary>
    ''' The four account references read and write through their GetSingle and SetSingle methods.
    ''' Each maps to a different account id column on the warehouse, as listed in
    ''' GetRelationsForField.
    ''' </summary>
    <Browsable(false),XmlIgnore()>
    Public Overridable Property AccountSalesIncome() As AccountEntity
        Get
            Return GetSingleAccountSalesIncome()
        End Get
        Set(ByVal value As AccountEntity)
            SetSingleAccountSalesIncome(value)
        End Set
    End Property

    ''' <summary>
    ''' Despite its general name, this reference matches the StrSalesReturnAccountId relation in
    ''' GetRelationsForField.
    ''' </summary>
    <Browsable(false),XmlIgnore()>
    Public Overridable Property Account() As AccountEntity
        Get
            Return GetSingleAccount()
        End Get
        Set(ByVal value As AccountEntity)
            SetSingleAccount(value)
        End Set
    End Property

    <Browsable(false),XmlIgnore()>
    Public Overridable Property AccountCostOfSales() As AccountEntity
        Get
            Return GetSingleAccountCostOfSales()
        End Get
        Set(ByVal value As AccountEntity)
            SetSingleAccountCostOfSales(value)
        End Set
    End Property

    <Browsable(false),XmlIgnore()>
    Public Overridable Property AccountInventoryAssets() As AccountEntity
        Get
            Return GetSingleAccountInventoryAssets()
        End Get
        Set(ByVal value As AccountEntity)
            SetSingleAccountInventoryAssets(value)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Returns the joins needed to reach the related field named fieldName from a warehouse, so a
    ''' filter or fetch can span that link. The accepted names are the property names of this class.
    ''' A name with no case, including Nothing or an empty string, falls through the Select and
    ''' returns an empty collection rather than raising an error. For example, "Purchase" yields one
    ''' relation, "VendorCollectionViaPurchase" yields two, and "Foo" yields none.
    ''' </summary>
    Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
        ' A new collection is built on every call, so a caller may add more relations to the
        ' result without affecting other callers.
        Dim toReturn As New RelationCollection()
        Select Case fieldName
            Case "AccountSalesIncome"
                toReturn.Add(WarehouseEntity.Relations.AccountEntityUsingStrSalesIncomeAccountId)
            ' The field is named Account, but it joins on the sales return account id rather than
            ' a general account id. Keep this pairing in step with the Account property.
            Case "Account"
                toReturn.Add(WarehouseEntity.Relations.AccountEntityUsingStrSalesReturnAccountId)
            Case "AccountCostOfSales"
                toReturn.Add(WarehouseEntity.Relations.AccountEntityUsingStrCostOfSalesAccountId)
            Case "AccountInventoryAssets"
                toReturn.Add(WarehouseEntity.Relations.AccountEntityUsingStrInventoryAssetsAccountId)
            Case "AssetPurchase"
                toReturn.Add(WarehouseEntity.Relations.AssetPurchaseEntityUsingStrWarehouseId)
            ' Waste records link through their source warehouse id, StrWarehouseFromId, not
            ' StrWarehouseId. This join therefore reaches only waste whose from-warehouse is this
            ' one. StockWaste below works the same way.
            Case "AssetWaste"
                toReturn.Add(WarehouseEntity.Relations.AssetWasteEntityUsingStrWarehouseFromId)
            Case "CustomerAssetSale"
                toReturn.Add(WarehouseEntity.Relations.CustomerAssetSaleEntityUsingStrWarehouseId)
            Case "CustomerDeliveryNote"
                toReturn.Add(WarehouseEntity.Relations.CustomerDeliveryNoteEntityUsingStrWarehouseId)
            Case "CustomerQuotation"
                toReturn.Add(WarehouseEntity.Relations.CustomerQuotationEntityUsingStrWarehouseId)
            Case "CustomerReturn"
                toReturn.Add(WarehouseEntity.Relations.CustomerReturnEntityUsingStrWarehouseId)
            Case "CustomerSale"
                toReturn.Add(WarehouseEntity.Relations.CustomerSaleEntityUsingStrWarehouseId)
            Case "InventoryStock"
                toReturn.Add(WarehouseEntity.Relations.InventoryStockEntityUsingStrWarehouseId)
            Case "Pos"
                toReturn.Add(WarehouseEntity.Relations.PosEntityUsingStrWarehouseId)
            Case "Purchase"
                toReturn.Add(WarehouseEntity.Relations.PurchaseEntityUsingStrWarehouseId)
            Case "PurchaseOrder"
                toReturn.Add(WarehouseEntity.Relations.PurchaseOrderEntityUsingStrWarehouseId)
            Case "PurchaseReturn"
                toReturn.Add(WarehouseEntity.Relations.PurchaseReturnEntityUsingStrWarehouseId)
            Case "StockAdjustment"
                toReturn.Add(WarehouseEntity.Relations.StockAdjustmentEntityUsingStrWarehouseId)
            ' Stock transfers link to a warehouse twice, once by destination and once by source.
            ' Each field name picks one foreign key, so a filter on StockTransferWarehouseTo never
            ' matches transfers that only leave this warehouse.
            Case "StockTransferWarehouseTo"
                toReturn.Add(WarehouseEntity.Relations.StockTransferEntityUsingStrWarehouseToId)
            Case "StockTransferWarehouseFrom"
                toReturn.Add(WarehouseEntity.Relations.StockTransferEntityUsingStrWarehouseFromId)
            Case "StockWaste"
                toReturn.Add(WarehouseEntity.Relations.StockWasteEntityUsingStrWarehouseFromId)
            ' Each "Via" case is a two-hop join. The first hop starts at the alias
            ' "WarehouseEntity__" and ends at the intermediate entity's alias. The second hop must
            ' start from that same alias, here "CustomerAssetSale_", or the two joins do not
            ' chain. The far end gets an empty alias, so the target entity is used unaliased.
            Case "CashAccountCollectionViaCustomerAssetSale"
                ' Order matters here. The warehouse-to-intermediate relation is added first
                ' because the second relation starts at the alias this one ends at.
                toReturn.Add(WarehouseEntity.Relations.CustomerAssetSaleEntityUsingStrWarehouseId, "WarehouseEntity__", "CustomerAssetSale_", JoinHint.None)
                toReturn.Add(CustomerAssetSaleEntity.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerAssetSale_", String.Empty, JoinHint.None)
            Case "CashAccountCollectionViaCustomerSale"
                toReturn.Add(WarehouseEntity.Relations.CustomerSaleEntityUsingStrWarehouseId, "WarehouseEntity__", "CustomerSale_", JoinHint.None)
                toReturn.Add(CustomerSaleEntity.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerSale_", String.Empty, JoinHint.None)
            Case "CurrencyCollectionViaPurchase"
                toReturn.Add(WarehouseEntity.Relations.PurchaseEntityUsingStrWarehouseId, "WarehouseEntity__", "Purchase_", JoinHint.None)
                toReturn.Add(PurchaseEntity.Relations.CurrencyEntityUsingStrCurrencyId, "Purchase_", String.Empty, JoinHint.None)
            Case "CurrencyCollectionViaAssetPurchase"
                toReturn.Add(WarehouseEntity.Relations.AssetPurchaseEntityUsingStrWarehouseId, "WarehouseEntity__", "AssetPurchase_", JoinHint.None)
                toReturn.Add(AssetPurchaseEntity.Relations.CurrencyEntityUsingStrCurrencyId, "AssetPurchase_", String.Empty, JoinHint.None)
            Case "CurrencyCollectionViaPurchaseReturn"
                toReturn.Add(WarehouseEntity.Relations.PurchaseReturnEntityUsingStrWarehouseId, "WarehouseEntity__", "PurchaseReturn_", JoinHint.None)
                toReturn.Add(PurchaseReturnEntity.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseReturn_", String.Empty, JoinHint.None)
            Case "CurrencyCollectionViaPurchaseOrder"
                toReturn.Add(WarehouseEntity.Relations.PurchaseOrderEntityUsingStrWarehouseId, "WarehouseEntity__", "PurchaseOrder_", JoinHint.None)
                toReturn.Add(PurchaseOrderEntity.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseOrder_", String.Empty, JoinHint.None)
            ' The alias "CustomerSale_" also appears in the cash account and employee cases. Each
            ' case returns its own collection, so the alias is defined only once per result.
            Case "CustomerCollectionViaCustomerSale"
                toReturn.Add(WarehouseEntity.Relations.CustomerSaleEntityUsingStrWarehouseId, "WarehouseEntity__", "CustomerSale_", JoinHint.None)
                toReturn.Add(CustomerSaleEntity.Relations.CustomerEntityUsingStrCustomerId, "CustomerSale_", String.Empty, JoinHint.None)
            Case "CustomerCollectionViaCustomerAssetSale"
                toReturn.Add(WarehouseEntity.Relations.CustomerAssetSaleEntityUsingStrWarehouseId, "WarehouseEntity__", "CustomerAssetSale_", JoinHint.None)
                toReturn.Add(CustomerAssetSaleEntity.Relations.CustomerEntityUsingStrCustomerId, "CustomerAssetSale_", String.Empty, JoinHint.None)
            Case "CustomerCollectionViaPos"
                toReturn.Add(WarehouseEntity.Relations.PosEntityUsingStrWarehouseId, "WarehouseEntity__", "Pos_", JoinHint.None)
                toReturn.Add(PosEntity.Relations.CustomerEntityUsingStrCustomerId, "Pos_", String.Empty, JoinHint.None)
            Case "CustomerCollectionViaCustomerDeliveryNote"
                toReturn.Add(WarehouseEntity.Relations.CustomerDeliveryNoteEntityUsingStrWarehouseId, "WarehouseEntity__", "CustomerDeliveryNote_", JoinHint.None)
                toReturn.Add(CustomerDeliveryNoteEntity.Relations.CustomerEntityUsingStrCustomerId, "CustomerDeliveryNote_", String.Empty, JoinHint.None)
            Case "CustomerCollectionViaCustomerQuotation"
                toReturn.Add(WarehouseEntity.Relations.CustomerQuotationEntityUsingStrWarehouseId, "WarehouseEntity__", "CustomerQuotation_", JoinHint.None)
                toReturn.Add(CustomerQuotationEntity.Relations.CustomerEntityUsingStrCustomerId, "CustomerQuotation_", String.Empty, JoinHint.None)
            Case "CustomerCollectionViaCustomerReturn"
                toReturn.Add(WarehouseEntity.Relations.CustomerReturnEntityUsingStrWarehouseId, "WarehouseEntity__", "CustomerReturn_", JoinHint.None)
                toReturn.Add(CustomerReturnEntity.Relations.CustomerEntityUsingStrCustomerId, "CustomerReturn_", String.Empty, JoinHint.None)
            Case "EmployeeCollectionViaCustomerAssetSale"
                toReturn.Add(WarehouseEntity.Relations.CustomerAssetSaleEntityUsingStrWarehouseId, "WarehouseEntity__", "CustomerAssetSale_", JoinHint.None)
                ' Employees are joined through StrSalesEmployeeId, so only the sales employee
                ' recorded on each asset sale is reached.
                toReturn.Add(CustomerAssetSaleEntity.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerAssetSale_", String.Empty, JoinHint.None)
            Case "EmployeeCollectionViaCustomerSale"
                toReturn.Add(WarehouseEntity.Relations.CustomerSaleEntityUsingStrWarehouseId, "WarehouseEntity__", "CustomerSale_", JoinHint.None)
                toReturn.Add(CustomerSaleEntity.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerSale_", String.Empty, JoinHint.None)
            Case "EmployeeCollectionViaCustomerQuotation"
                toReturn.Add(WarehouseEntity.Relations.CustomerQuotationEntityUsingStrWarehouseId, "WarehouseEntity__", "CustomerQuotation_", JoinHint.None)
                toReturn.Add(CustomerQuotationEntity.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerQuotation_", String.Empty, JoinHint.None)
            ' Stock rows reach items through StrProductId, not a column named after the item.
            Case "InventoryItemCollectionViaInventoryStock"
                toReturn.Add(WarehouseEntity.Relations.InventoryStockEntityUsingStrWarehouseId, "WarehouseEntity__", "InventoryStock_", JoinHint.None)
                toReturn.Add(InventoryStockEntity.Relations.InventoryItemEntityUsingStrProductId, "InventoryStock_", String.Empty, JoinHint.None)
            Case "VendorCollectionViaAssetPurchase"
                toReturn.Add(WarehouseEntity.Relations.AssetPurchaseEntityUsingStrWarehouseId, "WarehouseEntity__", "AssetPurchase_", JoinHint.None)
                toReturn.Add(AssetPurchaseEntity.Relations.VendorEntityUsingStrVendorId, "AssetPurchase_", String.Empty, JoinHint.None)
            Case "VendorCollectionViaPurchaseReturn"
                toReturn.Add(WarehouseEntity.Relations.PurchaseReturnEntityUsingStrWarehouseId, "WarehouseEntity__", "PurchaseReturn_", JoinHint.None)
                toReturn.Add(PurchaseReturnEntity.Relations.VendorEntityUsingStrVendorId, "PurchaseReturn_", String.Empty, JoinHint.None)
            Case "VendorCollectionViaPurchase"
                toReturn.Add(WarehouseEntity.Relations.PurchaseEntityUsingStrWarehouseId, "WarehouseEntity__", "Purchase_", JoinHint.None)
                toReturn.Add(PurchaseEntity.Relations.VendorEntityUsingStrVendorId, "Purchase_", String.Empty, JoinHint.None)
            Case "VendorCollectionViaPurchaseOrder"
                toReturn.Add(WarehouseEntity.Relations.PurchaseOrderEntityUsingStrWarehouseId, "WarehouseEntity__", "PurchaseOrder_", JoinHint.None)
                toReturn.Add(PurchaseOrderEntity.Relations.VendorEntityUsingStrVendorId, "PurchaseOrder_", String.Empty, JoinHint.None)
        End Select
        ' An unmatched fieldName reaches this point with an empty collection.
        Return toReturn
    End Function
End Class
End Namespace
