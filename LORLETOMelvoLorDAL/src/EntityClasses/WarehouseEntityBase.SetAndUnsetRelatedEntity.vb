' Routes by-name relation updates on a warehouse entity to its four single account references and
' its many related collections, and reports which of those account references are currently set.
' SetRelatedEntityProperty works through the public properties and marks each relation's fetched
' flag. SetRelatedEntity and UnsetRelatedEntity work on the backing fields and the SetupSync and
' DesetupSync helpers instead, and leave the fetched flags untouched. The two Get functions build
' a fresh list from the current field values on every call. In all three dispatch methods, a name
' that matches no Case is ignored without error, so a misspelt name fails silently.
Imports System.Collections.Generic
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
Partial Public MustInherit Class WarehouseEntityBase
    Inherits CommonEntityBase
    
    ''' <summary> Will set the property propertyName in this entity, directly or in the sub-entity it's stored inside, identified by propertyName, to the entity specified entity</summary>
    ''' <param name="propertyName">Name of the property for which entity has to be set</param>
    ''' <param name="entity">Entity to set. Can be null (for resetting an entity for example)</param>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
        ' Dispatches on the property name. In every branch the matching fetched flag is set to
        ' True before the value is applied, so the flag ends up True even when entity is Nothing
        ' and nothing else changes.
        Select Case propertyName
            Case "AccountSalesIncome"
                ' Single-valued relations assign through the property, so passing Nothing clears
                ' the reference. CType(Nothing, AccountEntity) yields Nothing rather than failing,
                ' while an entity of another type raises InvalidCastException before the
                ' assignment runs, with the flag already set.
                _alreadyFetchedAccountSalesIncome = True
                Me.AccountSalesIncome = CType(entity, AccountEntity)
            ' All four account branches take the same AccountEntity type, so only the property
            ' name decides which of the four references an account lands in.
            Case "Account"
                _alreadyFetchedAccount = True
                Me.Account = CType(entity, AccountEntity)
            Case "AccountCostOfSales"
                _alreadyFetchedAccountCostOfSales = True
                Me.AccountCostOfSales = CType(entity, AccountEntity)
            Case "AccountInventoryAssets"
                _alreadyFetchedAccountInventoryAssets = True
                Me.AccountInventoryAssets = CType(entity, AccountEntity)
            ' Collection relations only append. A Nothing argument is skipped rather than clearing
            ' the collection, so resetting through this method works only for the four account
            ' references above.
            Case "AssetPurchase"
                _alreadyFetchedAssetPurchase = True
                If Not entity Is Nothing Then
                    ' Goes through the AssetPurchase property rather than the _assetPurchase field
                    ' that SetRelatedEntity uses, so whatever the property does on access also
                    ' runs here. Nothing here checks whether the entity is already in the
                    ' collection.
                    Me.AssetPurchase.Add(CType(entity, AssetPurchaseEntity))
                End If  
            Case "AssetWaste"
                _alreadyFetchedAssetWaste = True
                If Not entity Is Nothing Then
                    Me.AssetWaste.Add(CType(entity, AssetWasteEntity))
                End If  
            Case "CustomerAssetSale"
                _alreadyFetchedCustomerAssetSale = True
                If Not entity Is Nothing Then
                    Me.CustomerAssetSale.Add(CType(entity, CustomerAssetSaleEntity))
                End If  
            Case "CustomerDeliveryNote"
                _alreadyFetchedCustomerDeliveryNote = True
                If Not entity Is Nothing Then
                    Me.CustomerDeliveryNote.Add(CType(entity, CustomerDeliveryNoteEntity))
                End If  
            Case "CustomerQuotation"
                _alreadyFetchedCustomerQuotation = True
                If Not entity Is Nothing Then
                    Me.CustomerQuotation.Add(CType(entity, CustomerQuotationEntity))
                End If  
            Case "CustomerReturn"
                _alreadyFetchedCustomerReturn = True
                If Not entity Is Nothing Then
                    Me.CustomerReturn.Add(CType(entity, CustomerReturnEntity))
                End If  
            Case "CustomerSale"
                _alreadyFetchedCustomerSale = True
                If Not entity Is Nothing Then
                    Me.CustomerSale.Add(CType(entity, CustomerSaleEntity))
                End If  
            ' Like every collection branch, a wrongly typed entity raises InvalidCastException
            ' after the fetched flag has already been set to True.
            Case "InventoryStock"
                _alreadyFetchedInventoryStock = True
                If Not entity Is Nothing Then
                    Me.InventoryStock.Add(CType(entity, InventoryStockEntity))
                End If  
            Case "Pos"
                _alreadyFetchedPos = True
                If Not entity Is Nothing Then
                    Me.Pos.Add(CType(entity, PosEntity))
                End If  
            Case "Purchase"
                _alreadyFetchedPurchase = True
                If Not entity Is Nothing Then
                    Me.Purchase.Add(CType(entity, PurchaseEntity))
                End If  
            Case "PurchaseOrder"
                _alreadyFetchedPurchaseOrder = True
                If Not entity Is Nothing Then
                    Me.PurchaseOrder.Add(CType(entity, PurchaseOrderEntity))
                End If  
            Case "PurchaseReturn"
                _alreadyFetchedPurchaseReturn = True
                If Not entity Is Nothing Then
                    Me.PurchaseReturn.Add(CType(entity, PurchaseReturnEntity))
                End If  
            Case "StockAdjustment"
                _alreadyFetchedStockAdjustment = True
                If Not entity Is Nothing Then
                    Me.StockAdjustment.Add(CType(entity, StockAdjustmentEntity))
                End If  
            ' StockTransferWarehouseTo and StockTransferWarehouseFrom both hold
            ' StockTransferEntity, so the name alone decides which side of a transfer the entity
            ' is filed under; the wrong name files it on the other side without any error.
            Case "StockTransferWarehouseTo"
                _alreadyFetchedStockTransferWarehouseTo = True
                If Not entity Is Nothing Then
                    Me.StockTransferWarehouseTo.Add(CType(entity, StockTransferEntity))
                End If  
            Case "StockTransferWarehouseFrom"
                _alreadyFetchedStockTransferWarehouseFrom = True
                If Not entity Is Nothing Then
                    Me.StockTransferWarehouseFrom.Add(CType(entity, StockTransferEntity))
                End If  
            Case "StockWaste"
                _alreadyFetchedStockWaste = True
                If Not entity Is Nothing Then
                    Me.StockWaste.Add(CType(entity, StockWasteEntity))
                End If  
            ' The collections named with Via from here down have no matching Case in
            ' SetRelatedEntity or UnsetRelatedEntity, so they can be filled through this method
            ' but not through those two.
            Case "CashAccountCollectionViaCustomerAssetSale"
                _alreadyFetchedCashAccountCollectionViaCustomerAssetSale = True
                If Not entity Is Nothing Then
                    Me.CashAccountCollectionViaCustomerAssetSale.Add(CType(entity, CashAccountEntity))
                End If  
            Case "CashAccountCollectionViaCustomerSale"
                _alreadyFetchedCashAccountCollectionViaCustomerSale = True
                If Not entity Is Nothing Then
                    Me.CashAccountCollectionViaCustomerSale.Add(CType(entity, CashAccountEntity))
                End If  
            ' The four currency collections share the CurrencyEntity type, so one CurrencyEntity
            ' can be added to several of them by separate calls with different names.
            Case "CurrencyCollectionViaPurchase"
                _alreadyFetchedCurrencyCollectionViaPurchase = True
                If Not entity Is Nothing Then
                    Me.CurrencyCollectionViaPurchase.Add(CType(entity, CurrencyEntity))
                End If  
            Case "CurrencyCollectionViaAssetPurchase"
                _alreadyFetchedCurrencyCollectionViaAssetPurchase = True
                If Not entity Is Nothing Then
                    Me.CurrencyCollectionViaAssetPurchase.Add(CType(entity, CurrencyEntity))
                End If  
            Case "CurrencyCollectionViaPurchaseReturn"
                _alreadyFetchedCurrencyCollectionViaPurchaseReturn = True
                If Not entity Is Nothing Then
                    Me.CurrencyCollectionViaPurchaseReturn.Add(CType(entity, CurrencyEntity))
                End If  
            Case "CurrencyCollectionViaPurchaseOrder"
                _alreadyFetchedCurrencyCollectionViaPurchaseOrder = True
                If Not entity Is Nothing Then
                    Me.CurrencyCollectionViaPurchaseOrder.Add(CType(entity, CurrencyEntity))
                End If  
            ' The six customer collections likewise all take CustomerEntity; each call adds to
            ' exactly one collection, chosen by name.
            Case "CustomerCollectionViaCustomerSale"
                _alreadyFetchedCustomerCollectionViaCustomerSale = True
                If Not entity Is Nothing Then
                    Me.CustomerCollectionViaCustomerSale.Add(CType(entity, CustomerEntity))
                End If  
            Case "CustomerCollectionViaCustomerAssetSale"
                _alreadyFetchedCustomerCollectionViaCustomerAssetSale = True
                If Not entity Is Nothing Then
                    Me.CustomerCollectionViaCustomerAssetSale.Add(CType(entity, CustomerEntity))
                End If  
            Case "CustomerCollectionViaPos"
                _alreadyFetchedCustomerCollectionViaPos = True
                If Not entity Is Nothing Then
                    Me.CustomerCollectionViaPos.Add(CType(entity, CustomerEntity))
                End If  
            Case "CustomerCollectionViaCustomerDeliveryNote"
                _alreadyFetchedCustomerCollectionViaCustomerDeliveryNote = True
                If Not entity Is Nothing Then
                    Me.CustomerCollectionViaCustomerDeliveryNote.Add(CType(entity, CustomerEntity))
                End If  
            Case "CustomerCollectionViaCustomerQuotation"
                _alreadyFetchedCustomerCollectionViaCustomerQuotation = True
                If Not entity Is Nothing Then
                    Me.CustomerCollectionViaCustomerQuotation.Add(CType(entity, CustomerEntity))
                End If  
            Case "CustomerCollectionViaCustomerReturn"
                _alreadyFetchedCustomerCollectionViaCustomerReturn = True
                If Not entity Is Nothing Then
                    Me.CustomerCollectionViaCustomerReturn.Add(CType(entity, CustomerEntity))
                End If  
            ' The three employee collections follow the same pattern with EmployeeEntity.
            Case "EmployeeCollectionViaCustomerAssetSale"
                _alreadyFetchedEmployeeCollectionViaCustomerAssetSale = True
                If Not entity Is Nothing Then
                    Me.EmployeeCollectionViaCustomerAssetSale.Add(CType(entity, EmployeeEntity))
                End If  
            Case "EmployeeCollectionViaCustomerSale"
                _alreadyFetchedEmployeeCollectionViaCustomerSale = True
                If Not entity Is Nothing Then
                    Me.EmployeeCollectionViaCustomerSale.Add(CType(entity, EmployeeEntity))
                End If  
            Case "EmployeeCollectionViaCustomerQuotation"
                _alreadyFetchedEmployeeCollectionViaCustomerQuotation = True
                If Not entity Is Nothing Then
                    Me.EmployeeCollectionViaCustomerQuotation.Add(CType(entity, EmployeeEntity))
                End If  
            Case "InventoryItemCollectionViaInventoryStock"
                _alreadyFetchedInventoryItemCollectionViaInventoryStock = True
                If Not entity Is Nothing Then
                    Me.InventoryItemCollectionViaInventoryStock.Add(CType(entity, InventoryItemEntity))
                End If  
            ' The four vendor collections take VendorEntity and, like the branches above, append
            ' only non-Nothing entities.
            Case "VendorCollectionViaAssetPurchase"
                _alreadyFetchedVendorCollectionViaAssetPurchase = True
                If Not entity Is Nothing Then
                    Me.VendorCollectionViaAssetPurchase.Add(CType(entity, VendorEntity))
                End If  
            Case "VendorCollectionViaPurchaseReturn"
                _alreadyFetchedVendorCollectionViaPurchaseReturn = True
                If Not entity Is Nothing Then
                    Me.VendorCollectionViaPurchaseReturn.Add(CType(entity, VendorEntity))
                End If  
            Case "VendorCollectionViaPurchase"
                _alreadyFetchedVendorCollectionViaPurchase = True
                If Not entity Is Nothing Then
                    Me.VendorCollectionViaPurchase.Add(CType(entity, VendorEntity))
                End If  
            Case "VendorCollectionViaPurchaseOrder"
                _alreadyFetchedVendorCollectionViaPurchaseOrder = True
                If Not entity Is Nothing Then
                    Me.VendorCollectionViaPurchaseOrder.Add(CType(entity, VendorEntity))
                End If  
        End Select
    End Sub

    ''' <summary> Will set the entity property of this entity which maps to the field fieldName, to the related entity relatedEntity. PK / FK values are NOT SET by this method.</summary>
    ''' <param name="relatedEntity">Entity to set as an related entity</param>
    ''' <param name="fieldName">Name of the field in this entity which maps to the property name of the related entity via the active mapping of this entity</param>
    ''' <remarks> Used by deserialization code</remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String)
        ' Unlike SetRelatedEntityProperty, this touches no fetched flags and bypasses the public
        ' properties, working on the SetupSync helpers and the backing collection fields.
        Select Case fieldName
            Case "AccountSalesIncome"
                ' The four account references go through their SetupSync helper instead of a plain
                ' field assignment, and which helper runs is chosen only by fieldName.
                SetupSyncAccountSalesIncome(relatedEntity)
            Case "Account"
                SetupSyncAccount(relatedEntity)
            Case "AccountCostOfSales"
                SetupSyncAccountCostOfSales(relatedEntity)
            Case "AccountInventoryAssets"
                SetupSyncAccountInventoryAssets(relatedEntity)
            Case "AssetPurchase"
                ' Collection relations add straight to the backing field. There is no Nothing
                ' guard here, unlike SetRelatedEntityProperty, and an entity of the wrong type
                ' raises InvalidCastException.
                _assetPurchase.Add(CType(relatedEntity, AssetPurchaseEntity))
            Case "AssetWaste"
                _assetWaste.Add(CType(relatedEntity, AssetWasteEntity))
            Case "CustomerAssetSale"
                _customerAssetSale.Add(CType(relatedEntity, CustomerAssetSaleEntity))
            Case "CustomerDeliveryNote"
                _customerDeliveryNote.Add(CType(relatedEntity, CustomerDeliveryNoteEntity))
            Case "CustomerQuotation"
                _customerQuotation.Add(CType(relatedEntity, CustomerQuotationEntity))
            Case "CustomerReturn"
                _customerReturn.Add(CType(relatedEntity, CustomerReturnEntity))
            Case "CustomerSale"
                _customerSale.Add(CType(relatedEntity, CustomerSaleEntity))
            Case "InventoryStock"
                _inventoryStock.Add(CType(relatedEntity, InventoryStockEntity))
            Case "Pos"
                _pos.Add(CType(relatedEntity, PosEntity))
            Case "Purchase"
                _purchase.Add(CType(relatedEntity, PurchaseEntity))
            Case "PurchaseOrder"
                _purchaseOrder.Add(CType(relatedEntity, PurchaseOrderEntity))
            Case "PurchaseReturn"
                _purchaseReturn.Add(CType(relatedEntity, PurchaseReturnEntity))
            Case "StockAdjustment"
                _stockAdjustment.Add(CType(relatedEntity, StockAdjustmentEntity))
            Case "StockTransferWarehouseTo"
                ' As in SetRelatedEntityProperty, the To and From transfer collections share
                ' StockTransferEntity, so fieldName alone picks the side.
                _stockTransferWarehouseTo.Add(CType(relatedEntity, StockTransferEntity))
            Case "StockTransferWarehouseFrom"
                _stockTransferWarehouseFrom.Add(CType(relatedEntity, StockTransferEntity))
            Case "StockWaste"
                ' A Via collection name such as CurrencyCollectionViaPurchase matches no Case here
                ' and is ignored.
                _stockWaste.Add(CType(relatedEntity, StockWasteEntity))
        End Select
    End Sub

    ''' <summary> Unsets the related entity of this entity which maps to the field with fieldname fieldName.</summary>
    ''' <remarks> Used by Deserialization code</remarks>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
        ' relatedEntity and signalRelatedEntityManyToOne are used only by the collection branches;
        ' the account branches ignore both.
        Select Case fieldName
            Case "AccountSalesIncome"
                ' Each account reference is cleared with the fixed arguments False and True.
                ' relatedEntity is not passed on, so the helper cannot compare it with the current
                ' reference.
                DesetupSyncAccountSalesIncome(False, True)
            Case "Account"
                DesetupSyncAccount(False, True)
            Case "AccountCostOfSales"
                DesetupSyncAccountCostOfSales(False, True)
            Case "AccountInventoryAssets"
                DesetupSyncAccountInventoryAssets(False, True)
            Case "AssetPurchase"
                ' Removal from a collection is handed to the base class together with the backing
                ' field, the entity to remove and the caller's signal flag, so all collection
                ' branches share one removal path.
                MyBase.PerformRelatedEntityRemoval(_assetPurchase, relatedEntity, signalRelatedEntityManyToOne)
            Case "AssetWaste"
                MyBase.PerformRelatedEntityRemoval(_assetWaste, relatedEntity, signalRelatedEntityManyToOne)
            Case "CustomerAssetSale"
                MyBase.PerformRelatedEntityRemoval(_customerAssetSale, relatedEntity, signalRelatedEntityManyToOne)
            Case "CustomerDeliveryNote"
                MyBase.PerformRelatedEntityRemoval(_customerDeliveryNote, relatedEntity, signalRelatedEntityManyToOne)
            Case "CustomerQuotation"
                MyBase.PerformRelatedEntityRemoval(_customerQuotation, relatedEntity, signalRelatedEntityManyToOne)
            Case "CustomerReturn"
                MyBase.PerformRelatedEntityRemoval(_customerReturn, relatedEntity, signalRelatedEntityManyToOne)
            Case "CustomerSale"
                MyBase.PerformRelatedEntityRemoval(_customerSale, relatedEntity, signalRelatedEntityManyToOne)
            Case "InventoryStock"
                MyBase.PerformRelatedEntityRemoval(_inventoryStock, relatedEntity, signalRelatedEntityManyToOne)
            Case "Pos"
                MyBase.PerformRelatedEntityRemoval(_pos, relatedEntity, signalRelatedEntityManyToOne)
            Case "Purchase"
                MyBase.PerformRelatedEntityRemoval(_purchase, relatedEntity, signalRelatedEntityManyToOne)
            Case "PurchaseOrder"
                MyBase.PerformRelatedEntityRemoval(_purchaseOrder, relatedEntity, signalRelatedEntityManyToOne)
            Case "PurchaseReturn"
                MyBase.PerformRelatedEntityRemoval(_purchaseReturn, relatedEntity, signalRelatedEntityManyToOne)
            Case "StockAdjustment"
                MyBase.PerformRelatedEntityRemoval(_stockAdjustment, relatedEntity, signalRelatedEntityManyToOne)
            Case "StockTransferWarehouseTo"
                MyBase.PerformRelatedEntityRemoval(_stockTransferWarehouseTo, relatedEntity, signalRelatedEntityManyToOne)
            Case "StockTransferWarehouseFrom"
                ' Removal from the From side uses _stockTransferWarehouseFrom only, so an entity
                ' filed under the To side is not touched by this name.
                MyBase.PerformRelatedEntityRemoval(_stockTransferWarehouseFrom, relatedEntity, signalRelatedEntityManyToOne)
            Case "StockWaste"
                ' A Via collection name reaches no Case here, so entities added to those
                ' collections through SetRelatedEntityProperty cannot be removed by this method.
                MyBase.PerformRelatedEntityRemoval(_stockWaste, relatedEntity, signalRelatedEntityManyToOne)
        End Select
    End Sub

    ''' <summary>Gets a List of all entities that this entity depends on.</summary>
    ''' <returns>List of the related entities this entity depends on.</returns>
    Public Overrides Function GetDependingRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
        ' Returns a new empty list on every call. No relation of this entity is reported here, and
        ' callers may modify the returned list without affecting the entity.
        Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
        Return toReturn
    End Function


    ''' <summary>Gets a List of all related entities that are set on this entity.</summary>
    ''' <returns>List of the related account entities that are set on this entity.</returns>
    Public Overrides Function GetDependentRelatedEntities() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
        ' Builds the list from the four account backing fields in a fixed order, skipping any that
        ' are Nothing. For example, with only _account and _accountInventoryAssets set, the result
        ' is those two in that order; with none set it is empty.
        Dim toReturn As New List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
        ' Reads the fields directly rather than the properties, so only references already held in
        ' memory are reported.
        If Not Me._accountSalesIncome Is Nothing Then
            toReturn.Add(Me._accountSalesIncome)
        End If
        If Not Me._account Is Nothing Then
            toReturn.Add(Me._account)
        End If
        If Not Me._accountCostOfSales Is Nothing Then
            toReturn.Add(Me._accountCostOfSales)
        End If
        If Not Me._accountInventoryAssets Is Nothing Then
            toReturn.Add(Me._accountInventoryAssets)
        End If
        ' The list holds at most four entries and none of the collections. If two fields reference
        ' the same AccountEntity instance it appears twice, since nothing removes duplicates.
        Return toReturn
    End Function


End Class
End Namespace
