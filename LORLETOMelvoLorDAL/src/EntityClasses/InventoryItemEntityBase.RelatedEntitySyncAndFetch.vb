' Routes related entities into an inventory item's three single references and its child and
' many-to-many collections, choosing the target by a property or field name string.
' SetRelatedEntityProperty fills the public properties and sets the matching already-fetched flag,
' while SetRelatedEntity and UnsetRelatedEntity work on the backing fields and setup routines and
' set no flags. The flags, backing fields and collections are shared state that every method here
' reads or writes. The Get...Entities and GetMemberEntityCollections methods report the three
' references and the thirteen detail collections to callers of the overridden base methods. The
' FetchUsingPK overloads and Refetch all end in a four-argument Fetch keyed on the product id
' string, and the GetMultiCustomerDeliveryNoteDetail overloads pass default factory or filter
' values down to one fuller overload.
Imports System
Imports System.ComponentModel

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    Partial Public MustInherit Class InventoryItemEntityBase
        Inherits CommonEntityBase

#Region "Class Property Declarations"
        ''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
            ' Each case sets its already-fetched flag before assigning, and sets it whether or not
            ' entity is Nothing, so a lookup that found no row still counts as fetched. A
            ' propertyName that matches no case falls through the Select with no effect and no
            ' error, so a misspelled name is silently ignored.
            Select Case propertyName
                ' The three single references are assigned through their public properties, not
                ' the backing fields. DirectCast of Nothing yields Nothing, so a Nothing entity
                ' clears the reference. An entity of the wrong type throws InvalidCastException,
                ' and by then the fetched flag is already True.
                Case "Category"
                    _alreadyFetchedCategory = True
                    Me.Category = DirectCast(entity, CategoryEntity)

                Case "Manufacturer"
                    _alreadyFetchedManufacturer = True
                    Me.Manufacturer = DirectCast(entity, ManufacturerEntity)

                Case "UnitOfMeasurement"
                    _alreadyFetchedUnitOfMeasurement = True
                    Me.UnitOfMeasurement = DirectCast(entity, UnitOfMeasurementEntity)

                ' For the collection cases, a Nothing entity is skipped but the flag is still set,
                ' so an empty result marks the collection as loaded without adding anything. Each
                ' non-null entity is appended through the public collection property, one entity
                ' per call, so filling a collection of five rows takes five calls with the same
                ' name.
                Case "CustomerDeliveryNoteDetail"
                    _alreadyFetchedCustomerDeliveryNoteDetail = True
                    If Not entity Is Nothing Then
                        Me.CustomerDeliveryNoteDetail.Add(DirectCast(entity, CustomerDeliveryNoteDetailEntity))
                    End If

                Case "CustomerQuotationDetail"
                    _alreadyFetchedCustomerQuotationDetail = True
                    If Not entity Is Nothing Then
                        Me.CustomerQuotationDetail.Add(DirectCast(entity, CustomerQuotationDetailEntity))
                    End If

                Case "CustomerReturnDetail"
                    _alreadyFetchedCustomerReturnDetail = True
                    If Not entity Is Nothing Then
                        Me.CustomerReturnDetail.Add(DirectCast(entity, CustomerReturnDetailEntity))
                    End If

                Case "CustomerSaleDetail"
                    _alreadyFetchedCustomerSaleDetail = True
                    If Not entity Is Nothing Then
                        Me.CustomerSaleDetail.Add(DirectCast(entity, CustomerSaleDetailEntity))
                    End If

                Case "InventoryStock"
                    _alreadyFetchedInventoryStock = True
                    If Not entity Is Nothing Then
                        Me.InventoryStock.Add(DirectCast(entity, InventoryStockEntity))
                    End If

                Case "Posdetail"
                    _alreadyFetchedPosdetail = True
                    If Not entity Is Nothing Then
                        Me.Posdetail.Add(DirectCast(entity, PosdetailEntity))
                    End If

                Case "PurchaseDetail"
                    _alreadyFetchedPurchaseDetail = True
                    If Not entity Is Nothing Then
                        Me.PurchaseDetail.Add(DirectCast(entity, PurchaseDetailEntity))
                    End If

                Case "PurchaseOrderDetail"
                    _alreadyFetchedPurchaseOrderDetail = True
                    If Not entity Is Nothing Then
                        Me.PurchaseOrderDetail.Add(DirectCast(entity, PurchaseOrderDetailEntity))
                    End If

                Case "PurchaseReturnDetail"
                    _alreadyFetchedPurchaseReturnDetail = True
                    If Not entity Is Nothing Then
                        Me.PurchaseReturnDetail.Add(DirectCast(entity, PurchaseReturnDetailEntity))
                    End If

                Case "RequestForProposalDetail"
                    _alreadyFetchedRequestForProposalDetail = True
                    If Not entity Is Nothing Then
                        Me.RequestForProposalDetail.Add(DirectCast(entity, RequestForProposalDetailEntity))
                    End If

                Case "StockAdjustmentDetail"
                    _alreadyFetchedStockAdjustmentDetail = True
                    If Not entity Is Nothing Then
                        Me.StockAdjustmentDetail.Add(DirectCast(entity, StockAdjustmentDetailEntity))
                    End If

                Case "StockTransferDetail"
                    _alreadyFetchedStockTransferDetail = True
                    If Not entity Is Nothing Then
                        Me.StockTransferDetail.Add(DirectCast(entity, StockTransferDetailEntity))
                    End If

                Case "StockWasteDetail"
                    _alreadyFetchedStockWasteDetail = True
                    If Not entity Is Nothing Then
                        Me.StockWasteDetail.Add(DirectCast(entity, StockWasteDetailEntity))
                    End If

                ' The "...Via..." cases fill collections reached through a detail or stock entity.
                ' In this file they are handled only here. SetRelatedEntity, UnsetRelatedEntity
                ' and GetMemberEntityCollections have no case or entry for them, so they are
                ' filled only by name through this method.
                Case "CustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail"
                    _alreadyFetchedCustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail = True
                    If Not entity Is Nothing Then
                        Me.CustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail.Add(DirectCast(entity, CustomerDeliveryNoteEntity))
                    End If

                Case "CustomerQuotationCollectionViaCustomerQuotationDetail"
                    _alreadyFetchedCustomerQuotationCollectionViaCustomerQuotationDetail = True
                    If Not entity Is Nothing Then
                        Me.CustomerQuotationCollectionViaCustomerQuotationDetail.Add(DirectCast(entity, CustomerQuotationEntity))
                    End If

                Case "CustomerReturnCollectionViaCustomerReturnDetail"
                    _alreadyFetchedCustomerReturnCollectionViaCustomerReturnDetail = True
                    If Not entity Is Nothing Then
                        Me.CustomerReturnCollectionViaCustomerReturnDetail.Add(DirectCast(entity, CustomerReturnEntity))
                    End If

                Case "CustomerSaleCollectionViaCustomerSaleDetail"
                    _alreadyFetchedCustomerSaleCollectionViaCustomerSaleDetail = True
                    If Not entity Is Nothing Then
                        Me.CustomerSaleCollectionViaCustomerSaleDetail.Add(DirectCast(entity, CustomerSaleEntity))
                    End If

                Case "PosCollectionViaPosdetail"
                    _alreadyFetchedPosCollectionViaPosdetail = True
                    If Not entity Is Nothing Then
                        Me.PosCollectionViaPosdetail.Add(DirectCast(entity, PosEntity))
                    End If

                Case "PurchaseCollectionViaPurchaseDetail"
                    _alreadyFetchedPurchaseCollectionViaPurchaseDetail = True
                    If Not entity Is Nothing Then
                        Me.PurchaseCollectionViaPurchaseDetail.Add(DirectCast(entity, PurchaseEntity))
                    End If

                Case "PurchaseOrderCollectionViaPurchaseOrderDetail"
                    _alreadyFetchedPurchaseOrderCollectionViaPurchaseOrderDetail = True
                    If Not entity Is Nothing Then
                        Me.PurchaseOrderCollectionViaPurchaseOrderDetail.Add(DirectCast(entity, PurchaseOrderEntity))
                    End If

                Case "PurchaseReturnCollectionViaPurchaseReturnDetail"
                    _alreadyFetchedPurchaseReturnCollectionViaPurchaseReturnDetail = True
                    If Not entity Is Nothing Then
                        Me.PurchaseReturnCollectionViaPurchaseReturnDetail.Add(DirectCast(entity, PurchaseReturnEntity))
                    End If

                Case "RequestForProposalCollectionViaRequestForProposalDetail"
                    _alreadyFetchedRequestForProposalCollectionViaRequestForProposalDetail = True
                    If Not entity Is Nothing Then
                        Me.RequestForProposalCollectionViaRequestForProposalDetail.Add(DirectCast(entity, RequestForProposalEntity))
                    End If

                Case "StockAdjustmentCollectionViaStockAdjustmentDetail"
                    _alreadyFetchedStockAdjustmentCollectionViaStockAdjustmentDetail = True
                    If Not entity Is Nothing Then
                        Me.StockAdjustmentCollectionViaStockAdjustmentDetail.Add(DirectCast(entity, StockAdjustmentEntity))
                    End If

                Case "StockTransferCollectionViaStockTransferDetail"
                    _alreadyFetchedStockTransferCollectionViaStockTransferDetail = True
                    If Not entity Is Nothing Then
                        Me.StockTransferCollectionViaStockTransferDetail.Add(DirectCast(entity, StockTransferEntity))
                    End If

                Case "StockWasteCollectionViaStockWasteDetail"
                    _alreadyFetchedStockWasteCollectionViaStockWasteDetail = True
                    If Not entity Is Nothing Then
                        Me.StockWasteCollectionViaStockWasteDetail.Add(DirectCast(entity, StockWasteEntity))
                    End If

                ' This is the only "Via" collection reached through InventoryStock rather than
                ' through a ...Detail entity, and its flag name follows that path.
                Case "WarehouseCollectionViaInventoryStock"
                    _alreadyFetchedWarehouseCollectionViaInventoryStock = True
                    If Not entity Is Nothing Then
                        Me.WarehouseCollectionViaInventoryStock.Add(DirectCast(entity, WarehouseEntity))
                    End If

            End Select
        End Sub

        ''' <summary>Sets the related entity property to the entity specified. For one-on-one relations, this sets the single property, for one-to-many relations it will add the entity to the collection property.</summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
            ' Unlike SetRelatedEntityProperty, this method writes to the backing fields directly,
            ' sets no already-fetched flag and has no "Via" cases. The three single references are
            ' handed to their SetupSync routines rather than assigned here. Unknown field names
            ' fall through with no effect.
            Select Case fieldName
                Case "Category"
                    SetupSyncCategory(relatedEntity)

                Case "Manufacturer"
                    SetupSyncManufacturer(relatedEntity)

                Case "UnitOfMeasurement"
                    SetupSyncUnitOfMeasurement(relatedEntity)

                ' There is no Nothing check on this path. Whatever relatedEntity is, it is cast
                ' and passed straight to the backing collection's Add, and a wrong type throws
                ' InvalidCastException from DirectCast.
                Case "CustomerDeliveryNoteDetail"
                    _customerDeliveryNoteDetail.Add(DirectCast(relatedEntity, CustomerDeliveryNoteDetailEntity))

                Case "CustomerQuotationDetail"
                    _customerQuotationDetail.Add(DirectCast(relatedEntity, CustomerQuotationDetailEntity))

                Case "CustomerReturnDetail"
                    _customerReturnDetail.Add(DirectCast(relatedEntity, CustomerReturnDetailEntity))

                Case "CustomerSaleDetail"
                    _customerSaleDetail.Add(DirectCast(relatedEntity, CustomerSaleDetailEntity))

                Case "InventoryStock"
                    _inventoryStock.Add(DirectCast(relatedEntity, InventoryStockEntity))

                Case "Posdetail"
                    _posdetail.Add(DirectCast(relatedEntity, PosdetailEntity))

                Case "PurchaseDetail"
                    _purchaseDetail.Add(DirectCast(relatedEntity, PurchaseDetailEntity))

                Case "PurchaseOrderDetail"
                    _purchaseOrderDetail.Add(DirectCast(relatedEntity, PurchaseOrderDetailEntity))

                Case "PurchaseReturnDetail"
                    _purchaseReturnDetail.Add(DirectCast(relatedEntity, PurchaseReturnDetailEntity))

                Case "RequestForProposalDetail"
                    _requestForProposalDetail.Add(DirectCast(relatedEntity, RequestForProposalDetailEntity))

                Case "StockAdjustmentDetail"
                    _stockAdjustmentDetail.Add(DirectCast(relatedEntity, StockAdjustmentDetailEntity))

                Case "StockTransferDetail"
                    _stockTransferDetail.Add(DirectCast(relatedEntity, StockTransferDetailEntity))

                Case "StockWasteDetail"
                    _stockWasteDetail.Add(DirectCast(relatedEntity, StockWasteDetailEntity))

            End Select
        End Sub

        ''' <summary>Unsets the related entity property to the entity specified. If the property is a collection, it will remove the entity from that collection.</summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
            ' For the three single references, relatedEntity and signalRelatedEntityManyToOne are
            ' not used. The DesetupSync routine is called with the fixed arguments False and True
            ' whatever the caller passed. Only the collection cases forward both arguments.
            Select Case fieldName
                Case "Category"
                    DesetupSyncCategory(False, True)

                Case "Manufacturer"
                    DesetupSyncManufacturer(False, True)

                Case "UnitOfMeasurement"
                    DesetupSyncUnitOfMeasurement(False, True)

                ' Collection removal goes to the base PerformRelatedEntityRemoval, which receives
                ' the backing field. Each case passes the collection that matches its name, so
                ' adding a new child collection means adding a case to both SetRelatedEntity and
                ' this method.
                Case "CustomerDeliveryNoteDetail"
                    MyBase.PerformRelatedEntityRemoval(_customerDeliveryNoteDetail, relatedEntity, signalRelatedEntityManyToOne)

                Case "CustomerQuotationDetail"
                    MyBase.PerformRelatedEntityRemoval(_customerQuotationDetail, relatedEntity, signalRelatedEntityManyToOne)

                Case "CustomerReturnDetail"
                    MyBase.PerformRelatedEntityRemoval(_customerReturnDetail, relatedEntity, signalRelatedEntityManyToOne)

                Case "CustomerSaleDetail"
                    MyBase.PerformRelatedEntityRemoval(_customerSaleDetail, relatedEntity, signalRelatedEntityManyToOne)

                Case "InventoryStock"
                    MyBase.PerformRelatedEntityRemoval(_inventoryStock, relatedEntity, signalRelatedEntityManyToOne)

                Case "Posdetail"
                    MyBase.PerformRelatedEntityRemoval(_posdetail, relatedEntity, signalRelatedEntityManyToOne)

                Case "PurchaseDetail"
                    MyBase.PerformRelatedEntityRemoval(_purchaseDetail, relatedEntity, signalRelatedEntityManyToOne)

                Case "PurchaseOrderDetail"
                    MyBase.PerformRelatedEntityRemoval(_purchaseOrderDetail, relatedEntity, signalRelatedEntityManyToOne)

                Case "PurchaseReturnDetail"
                    MyBase.PerformRelatedEntityRemoval(_purchaseReturnDetail, relatedEntity, signalRelatedEntityManyToOne)

                Case "RequestForProposalDetail"
                    MyBase.PerformRelatedEntityRemoval(_requestForProposalDetail, relatedEntity, signalRelatedEntityManyToOne)

                Case "StockAdjustmentDetail"
                    MyBase.PerformRelatedEntityRemoval(_stockAdjustmentDetail, relatedEntity, signalRelatedEntityManyToOne)

                Case "StockTransferDetail"
                    MyBase.PerformRelatedEntityRemoval(_stockTransferDetail, relatedEntity, signalRelatedEntityManyToOne)

                Case "StockWasteDetail"
                    MyBase.PerformRelatedEntityRemoval(_stockWasteDetail, relatedEntity, signalRelatedEntityManyToOne)

            End Select
        End Sub

        ''' <summary>
        ''' The list is created empty and returned as is, so every call gives the caller a new,
        ''' empty list. No related entity of this item is reported here.
        ''' </summary>
        Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
            Dim toReturn As New List(Of IEntity)()

            Return toReturn
        End Function

        ''' <summary>
        ''' Only non-null references are added, in the fixed order Category, Manufacturer,
        ''' UnitOfMeasurement, so the list holds between zero and three entries. For example, an
        ''' item with only a manufacturer and a unit set returns two entries: Manufacturer first,
        ''' then UnitOfMeasurement.
        ''' </summary>
        Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
            Dim toReturn As New List(Of IEntity)()
            If Not _category Is Nothing Then
                toReturn.Add(_category)
            End If
            If Not _manufacturer Is Nothing Then
                toReturn.Add(_manufacturer)
            End If
            If Not _unitOfMeasurement Is Nothing Then
                toReturn.Add(_unitOfMeasurement)
            End If


            Return toReturn
        End Function

        ''' <summary>
        ''' All thirteen detail and stock collections are added without a Nothing check, in the same
        ''' order as the collection cases in SetRelatedEntity. The "Via" collections are left out,
        ''' so callers walking these collections never see them.
        ''' </summary>
        Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
            Dim toReturn As New List(Of IEntityCollection)()
            toReturn.Add(_customerDeliveryNoteDetail)
            toReturn.Add(_customerQuotationDetail)
            toReturn.Add(_customerReturnDetail)
            toReturn.Add(_customerSaleDetail)
            toReturn.Add(_inventoryStock)
            toReturn.Add(_posdetail)
            toReturn.Add(_purchaseDetail)
            toReturn.Add(_purchaseOrderDetail)
            toReturn.Add(_purchaseReturnDetail)
            toReturn.Add(_requestForProposalDetail)
            toReturn.Add(_stockAdjustmentDetail)
            toReturn.Add(_stockTransferDetail)
            toReturn.Add(_stockWasteDetail)

            Return toReturn
        End Function

#End Region

        ''' <summary>
        ''' Each overload fills the arguments it lacks with Nothing and passes them down. The one-
        ''' and two-argument forms call the fuller FetchUsingPK overloads, and the three- and
        ''' four-argument forms call Fetch directly. The Boolean returned is Fetch's result, passed
        ''' back unchanged at every level.
        ''' </summary>
        Public Function FetchUsingPK(ByVal strProductId As String) As Boolean
            Return FetchUsingPK(strProductId, Nothing, Nothing, Nothing)
        End Function

        Public Function FetchUsingPK(ByVal strProductId As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Return FetchUsingPK(strProductId, prefetchPathToUse, Nothing, Nothing)
        End Function

        Public Function FetchUsingPK(ByVal strProductId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
            Return Fetch(strProductId, prefetchPathToUse, contextToUse, Nothing)
        End Function

        Public Function FetchUsingPK(ByVal strProductId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
            Return Fetch(strProductId, prefetchPathToUse, contextToUse, excludedIncludedFields)
        End Function


        ''' <summary>Refetches this entity from the persistent storage. Any unsaved changes made to this entities in-memory fields, which aren't marked as read-only, will be lost.</summary>
        ''' <returns>True if Refetch succeeded, false otherwise.</returns>
        Public Overrides Function Refetch() As Boolean
            ' The key comes from the current StrProductId value in memory. If that field was
            ' changed since the last load, this loads the row for the new value. The call passes
            ' no prefetch path, context or field exclusion list.
            Return Fetch(Me.StrProductId, Nothing, Nothing, Nothing)
        End Function


        ''' <summary>Tests the original field value in the datareader to see if it is DBNull.Value. Should be called in entity event handlers only, e.g.: EmployeeEntity_InitClassFetch</summary>
        ''' <param name="fieldIndex">Index of the field to test if its original value is null.</param>
        ''' <returns>True if the original field value is DBNull.Value, false otherwise.</returns>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As InventoryItemFieldIndex) As Boolean
            ' The check asks the field object's IsNull, while the current-value test below goes
            ' through the base CheckIfCurrentFieldValueIsNull instead. The two checks are not
            ' routed through the same member.
            Return Fields(fieldIndex).IsNull
        End Function

        ''' <summary>Tests the current field value in the datareader to see if it is DBNull.Value. Should be called in entity event handlers only, e.g.: EmployeeEntity_InitClassFetch</summary>
        ''' <param name="fieldIndex">Index of the field to test if its current value in the datareader is null.</param>
        ''' <returns>True if the current field value is DBNull.Value, false otherwise.</returns>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As InventoryItemFieldIndex) As Boolean
            ' Delegates to the base class check. The typed InventoryItemFieldIndex parameter
            ' limits callers to this entity's field indexes.
            Return Me.CheckIfCurrentFieldValueIsNull(fieldIndex)
        End Function

        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            ' A new InventoryItemRelations object is built on every call, and its GetAllRelations
            ' result is returned directly.
            Return New InventoryItemRelations().GetAllRelations()
        End Function


        ''' <summary>Retrieves in an efficient way the related entities of type 'CustomerDeliveryNoteDetailEntity' using a relation of type '1:n'</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entities of this collection and will refetch all entities from the persistent storage.</param>
        ''' <returns>Filled collection with all related entities of type 'CustomerDeliveryNoteDetailEntity'</returns>
        Public Function GetMultiCustomerDeliveryNoteDetail(ByVal forceFetch As Boolean) As CustomerDeliveryNoteDetailCollection
            ' All three overloads funnel into the three-argument
            ' GetMultiCustomerDeliveryNoteDetail. This one passes the factory currently set on the
            ' backing collection and a Nothing filter, so it reads every related detail with the
            ' default factory.
            Return GetMultiCustomerDeliveryNoteDetail(forceFetch, _customerDeliveryNoteDetail.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves in an efficient way the related entities of type 'CustomerDeliveryNoteDetailEntity' using a relation of type '1:n'</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entities of this collection and will refetch all entities from the persistent storage.</param>
        ''' <param name="entityFactoryToUse">The entity factory to use, overruling the one set in the active version of the field. </param>
        ''' <returns>Filled collection with all related entities of type 'CustomerDeliveryNoteDetailEntity'</returns>
        Public Function GetMultiCustomerDeliveryNoteDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerDeliveryNoteDetailCollection
            ' The caller's factory replaces the collection's own factory, and the filter is left
            ' as Nothing. A factory that builds the wrong entity type would therefore reach the
            ' fuller overload unchecked here.
            Return GetMultiCustomerDeliveryNoteDetail(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves in an efficient way the related entities of type 'CustomerDeliveryNoteDetailEntity' using a relation of type '1:n'</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entities of this collection and will refetch all entities from the persistent storage.</param>
        ''' <param name="Filter">Optional filter to apply to the fetch.</param>
        ''' <returns>Filled collection with all related entities of type 'CustomerDeliveryNoteDetailEntity'</returns>
        Public Function GetMultiCustomerDeliveryNoteDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerDeliveryNoteDetailCollection
            ' The caller's filter is combined with the backing collection's current factory.
            ' Passing Nothing as Filter gives the same arguments as the single-argument overload.
            Return GetMultiCustomerDeliveryNoteDetail(forceFetch, _customerDeliveryNoteDetail.EntityFactoryToUse, Filter)
        End Function


    End Class

End Namespace
