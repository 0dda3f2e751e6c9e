Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace EntityClasses

	''' <summary>
	''' General base class for the InventoryItemEntity class. This is the ActiveRecord entity file.
	''' </summary>
	Partial Public MustInherit Class InventoryItemEntityBase
	    Inherits CommonEntityBase

#Region "Collection getters"
        ''' <summary>
        ''' Retrieves all related entities of type 'RequestForProposalEntity' using the relation 'RequestForProposalCollectionViaRequestForProposalDetail'.
        ''' </summary>
        ''' <param name="forceFetch">if set to true, it will force a fetch of the collection related entities from the it's persistent storage, even though the collection has already been fetched. if false and the collection has already been fetched, the persistent storage won't be hit.</param>
        ''' <param name="entityFactoryToUse">The factory to use to create the Entity Instances.</param>
        ''' <returns>Returns true if succeeded or false if any recoverable error occured during retrieval of the collection which doesn't result in an exception.</returns>
        Public Overridable Function GetMultiRequestForProposalCollectionViaRequestForProposalDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.RequestForProposalCollection
            ' Reads on the first call, on forceFetch, or on every call when the always-fetch flag
            ' is set. During serialization, deserialization or in design mode it never reads and
            ' returns the collection as it stands.
            If ( (Not _alreadyFetchedRequestForProposalCollectionViaRequestForProposalDetail) Or forceFetch Or _alwaysFetchRequestForProposalCollectionViaRequestForProposalDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                ' Enlists the collection in this entity's transaction so the read runs within that
                ' same transaction.
                If Me.ParticipatesInTransaction AndAlso Not _requestForProposalCollectionViaRequestForProposalDetail.ParticipatesInTransaction Then
                    Transaction.Add(_requestForProposalCollectionViaRequestForProposalDetail)
                End If
                Dim filter As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
                ' The predicate is on this item's own key, not on a field of the related type. The
                ' related rows are reached through the relations passed to GetMulti, and the alias
                ' names the item side of that join. Keep the alias unchanged unless those
                ' relations change with it.
                filter.Add(New FieldCompareValuePredicate(InventoryItemFields.StrProductId, ComparisonOperator.Equal, Me.StrProductId, "InventoryItemEntity__"))
                ' When not forcing, the collection keeps its current contents and the fetched rows
                ' are added to them. A forced fetch clears it first, so only the rows now in the
                ' database remain.
                _requestForProposalCollectionViaRequestForProposalDetail.SuppressClearInGetMulti=Not forceFetch
                ' A Nothing factory leaves the collection's current factory in place.
                If Not entityFactoryToUse Is Nothing Then
                    _requestForProposalCollectionViaRequestForProposalDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                _requestForProposalCollectionViaRequestForProposalDetail.GetMulti(filter, GetRelationsForField("RequestForProposalCollectionViaRequestForProposalDetail"))
                ' Reset straight after the fetch so that any later GetMulti on this collection
                ' clears as usual.
                _requestForProposalCollectionViaRequestForProposalDetail.SuppressClearInGetMulti=False
                ' This is set whether or not GetMulti found rows. An empty result is cached too,
                ' so later calls without forceFetch or the always-fetch flag return the same
                ' contents without a query.
                _alreadyFetchedRequestForProposalCollectionViaRequestForProposalDetail = True
            End If
            Return _requestForProposalCollectionViaRequestForProposalDetail
        End Function

        ''' <summary>
        ''' Sets the collection parameters for the collection for 'RequestForProposalCollectionViaRequestForProposalDetail'. These settings will be taken into account
        ''' when the property RequestForProposalCollectionViaRequestForProposalDetail is requested or GetMultiRequestForProposalCollectionViaRequestForProposalDetail is called.
        ''' </summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval</param>
        Public Overridable Sub SetCollectionParametersRequestForProposalCollectionViaRequestForProposalDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters for the collection for this relation
            _requestForProposalCollectionViaRequestForProposalDetail.SortClauses=sortClauses
            ' This only stores the settings and reads nothing. If the collection was already
            ' fetched, the new sort and limit take effect only after a forceFetch or with the
            ' always-fetch flag set.
            _requestForProposalCollectionViaRequestForProposalDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Retrieves all related entities of type 'StockAdjustmentEntity' using the relation 'StockAdjustmentCollectionViaStockAdjustmentDetail'.
        ''' </summary>
        ''' <returns>Returns true if succeeded or false if any recoverable error occured during retrieval of the collection which doesn't result in an exception.</returns>
        Public Function GetMultiStockAdjustmentCollectionViaStockAdjustmentDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.StockAdjustmentCollection
            ' Passes the collection's own factory, so this overload fetches without changing how
            ' the entities are created.
            Return GetMultiStockAdjustmentCollectionViaStockAdjustmentDetail(forceFetch, _stockAdjustmentCollectionViaStockAdjustmentDetail.EntityFactoryToUse)
        End Function

        ''' <summary>
        ''' Retrieves all related entities of type 'StockAdjustmentEntity' using the relation 'StockAdjustmentCollectionViaStockAdjustmentDetail'.
        ''' </summary>
        ''' <param name="forceFetch">if set to true, it will force a fetch of the collection related entities from the it's persistent storage, even though the collection has already been fetched. if false and the collection has already been fetched, the persistent storage won't be hit.</param>
        ''' <param name="entityFactoryToUse">The factory to use to create the Entity Instances.</param>
        ''' <returns>Returns true if succeeded or false if any recoverable error occured during retrieval of the collection which doesn't result in an exception.</returns>
        Public Overridable Function GetMultiStockAdjustmentCollectionViaStockAdjustmentDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.StockAdjustmentCollection
            If ( (Not _alreadyFetchedStockAdjustmentCollectionViaStockAdjustmentDetail) Or forceFetch Or _alwaysFetchStockAdjustmentCollectionViaStockAdjustmentDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _stockAdjustmentCollectionViaStockAdjustmentDetail.ParticipatesInTransaction Then
                    Transaction.Add(_stockAdjustmentCollectionViaStockAdjustmentDetail)
                End If
                Dim filter As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(InventoryItemFields.StrProductId, ComparisonOperator.Equal, Me.StrProductId, "InventoryItemEntity__"))
                ' Same merge-or-clear rule as the request-for-proposal collection: not forcing
                ' adds the rows to the current contents.
                _stockAdjustmentCollectionViaStockAdjustmentDetail.SuppressClearInGetMulti=Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _stockAdjustmentCollectionViaStockAdjustmentDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                _stockAdjustmentCollectionViaStockAdjustmentDetail.GetMulti(filter, GetRelationsForField("StockAdjustmentCollectionViaStockAdjustmentDetail"))
                _stockAdjustmentCollectionViaStockAdjustmentDetail.SuppressClearInGetMulti=False
                ' An empty result is cached as well. Pass forceFetch to read again.
                _alreadyFetchedStockAdjustmentCollectionViaStockAdjustmentDetail = True
            End If
            Return _stockAdjustmentCollectionViaStockAdjustmentDetail
        End Function

        ''' <summary>
        ''' Sets the collection parameters for the collection for 'StockAdjustmentCollectionViaStockAdjustmentDetail'. These settings will be taken into account
        ''' when the property StockAdjustmentCollectionViaStockAdjustmentDetail is requested or GetMultiStockAdjustmentCollectionViaStockAdjustmentDetail is called.
        ''' </summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval</param>
        Public Overridable Sub SetCollectionParametersStockAdjustmentCollectionViaStockAdjustmentDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters for the collection for this relation
            _stockAdjustmentCollectionViaStockAdjustmentDetail.SortClauses=sortClauses
            ' Takes effect on the next read only; an already-fetched collection needs forceFetch.
            _stockAdjustmentCollectionViaStockAdjustmentDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Retrieves all related entities of type 'StockTransferEntity' using the relation 'StockTransferCollectionViaStockTransferDetail'.
        ''' </summary>
        ''' <returns>Returns true if succeeded or false if any recoverable error occured during retrieval of the collection which doesn't result in an exception.</returns>
        Public Function GetMultiStockTransferCollectionViaStockTransferDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.StockTransferCollection
            Return GetMultiStockTransferCollectionViaStockTransferDetail(forceFetch, _stockTransferCollectionViaStockTransferDetail.EntityFactoryToUse)
        End Function

        ''' <summary>
        ''' Retrieves all related entities of type 'StockTransferEntity' using the relation 'StockTransferCollectionViaStockTransferDetail'.
        ''' </summary>
        ''' <param name="forceFetch">if set to true, it will force a fetch of the collection related entities from the it's persistent storage, even though the collection has already been fetched. if false and the collection has already been fetched, the persistent storage won't be hit.</param>
        ''' <param name="entityFactoryToUse">The factory to use to create the Entity Instances.</param>
        ''' <returns>Returns true if succeeded or false if any recoverable error occured during retrieval of the collection which doesn't result in an exception.</returns>
        Public Overridable Function GetMultiStockTransferCollectionViaStockTransferDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.StockTransferCollection
            If ( (Not _alreadyFetchedStockTransferCollectionViaStockTransferDetail) Or forceFetch Or _alwaysFetchStockTransferCollectionViaStockTransferDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _stockTransferCollectionViaStockTransferDetail.ParticipatesInTransaction Then
                    Transaction.Add(_stockTransferCollectionViaStockTransferDetail)
                End If
                Dim filter As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(InventoryItemFields.StrProductId, ComparisonOperator.Equal, Me.StrProductId, "InventoryItemEntity__"))
                ' Not forcing adds the fetched rows to what the collection already holds.
                _stockTransferCollectionViaStockTransferDetail.SuppressClearInGetMulti=Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _stockTransferCollectionViaStockTransferDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                _stockTransferCollectionViaStockTransferDetail.GetMulti(filter, GetRelationsForField("StockTransferCollectionViaStockTransferDetail"))
                _stockTransferCollectionViaStockTransferDetail.SuppressClearInGetMulti=False
                ' Cached after any fetch, empty or not.
                _alreadyFetchedStockTransferCollectionViaStockTransferDetail = True
            End If
            Return _stockTransferCollectionViaStockTransferDetail
        End Function

        ''' <summary>
        ''' Sets the collection parameters for the collection for 'StockTransferCollectionViaStockTransferDetail'. These settings will be taken into account
        ''' when the property StockTransferCollectionViaStockTransferDetail is requested or GetMultiStockTransferCollectionViaStockTransferDetail is called.
        ''' </summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval</param>
        Public Overridable Sub SetCollectionParametersStockTransferCollectionViaStockTransferDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters for the collection for this relation
            _stockTransferCollectionViaStockTransferDetail.SortClauses=sortClauses
            ' Takes effect on the next read only; an already-fetched collection needs forceFetch.
            _stockTransferCollectionViaStockTransferDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Retrieves all related entities of type 'StockWasteEntity' using the relation 'StockWasteCollectionViaStockWasteDetail'.
        ''' </summary>
        ''' <returns>Returns true if succeeded or false if any recoverable error occured during retrieval of the collection which doesn't result in an exception.</returns>
        Public Function GetMultiStockWasteCollectionViaStockWasteDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteCollection
            Return GetMultiStockWasteCollectionViaStockWasteDetail(forceFetch, _stockWasteCollectionViaStockWasteDetail.EntityFactoryToUse)
        End Function

        ''' <summary>
        ''' Retrieves all related entities of type 'StockWasteEntity' using the relation 'StockWasteCollectionViaStockWasteDetail'.
        ''' </summary>
        ''' <param name="forceFetch">if set to true, it will force a fetch of the collection related entities from the it's persistent storage, even though the collection has already been fetched. if false and the collection has already been fetched, the persistent storage won't be hit.</param>
        ''' <param name="entityFactoryToUse">The factory to use to create the Entity Instances.</param>
        ''' <returns>Returns true if succeeded or false if any recoverable error occured during retrieval of the collection which doesn't result in an exception.</returns>
        Public Overridable Function GetMultiStockWasteCollectionViaStockWasteDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.StockWasteCollection
            If ( (Not _alreadyFetchedStockWasteCollectionViaStockWasteDetail) Or forceFetch Or _alwaysFetchStockWasteCollectionViaStockWasteDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _stockWasteCollectionViaStockWasteDetail.ParticipatesInTransaction Then
                    Transaction.Add(_stockWasteCollectionViaStockWasteDetail)
                End If
                Dim filter As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(InventoryItemFields.StrProductId, ComparisonOperator.Equal, Me.StrProductId, "InventoryItemEntity__"))
                ' Not forcing adds the fetched rows to what the collection already holds.
                _stockWasteCollectionViaStockWasteDetail.SuppressClearInGetMulti=Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _stockWasteCollectionViaStockWasteDetail.EntityFactoryToUse = entityFactoryToUse
                End If
                _stockWasteCollectionViaStockWasteDetail.GetMulti(filter, GetRelationsForField("StockWasteCollectionViaStockWasteDetail"))
                _stockWasteCollectionViaStockWasteDetail.SuppressClearInGetMulti=False
                ' Cached after any fetch, empty or not.
                _alreadyFetchedStockWasteCollectionViaStockWasteDetail = True
            End If
            Return _stockWasteCollectionViaStockWasteDetail
        End Function

        ''' <summary>
        ''' Sets the collection parameters for the collection for 'StockWasteCollectionViaStockWasteDetail'. These settings will be taken into account
        ''' when the property StockWasteCollectionViaStockWasteDetail is requested or GetMultiStockWasteCollectionViaStockWasteDetail is called.
        ''' </summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval</param>
        Public Overridable Sub SetCollectionParametersStockWasteCollectionViaStockWasteDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters for the collection for this relation
            _stockWasteCollectionViaStockWasteDetail.SortClauses=sortClauses
            ' Takes effect on the next read only; an already-fetched collection needs forceFetch.
            _stockWasteCollectionViaStockWasteDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
        End Sub

        ''' <summary>
        ''' Retrieves all related entities of type 'WarehouseEntity' using the relation 'WarehouseCollectionViaInventoryStock'.
        ''' </summary>
        ''' <returns>Returns true if succeeded or false if any recoverable error occured during retrieval of the collection which doesn't result in an exception.</returns>
        Public Function GetMultiWarehouseCollectionViaInventoryStock(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
            Return GetMultiWarehouseCollectionViaInventoryStock(forceFetch, _warehouseCollectionViaInventoryStock.EntityFactoryToUse)
        End Function

        ''' <summary>
        ''' Retrieves all related entities of type 'WarehouseEntity' using the relation 'WarehouseCollectionViaInventoryStock'.
        ''' </summary>
        ''' <param name="forceFetch">if set to true, it will force a fetch of the collection related entities from the it's persistent storage, even though the collection has already been fetched. if false and the collection has already been fetched, the persistent storage won't be hit.</param>
        ''' <param name="entityFactoryToUse">The factory to use to create the Entity Instances.</param>
        ''' <returns>Returns true if succeeded or false if any recoverable error occured during retrieval of the collection which doesn't result in an exception.</returns>
        Public Overridable Function GetMultiWarehouseCollectionViaInventoryStock(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
            If ( (Not _alreadyFetchedWarehouseCollectionViaInventoryStock) Or forceFetch Or _alwaysFetchWarehouseCollectionViaInventoryStock) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                If Me.ParticipatesInTransaction AndAlso Not _warehouseCollectionViaInventoryStock.ParticipatesInTransaction Then
                    Transaction.Add(_warehouseCollectionViaInventoryStock)
                End If
                Dim filter As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(InventoryItemFields.StrProductId, ComparisonOperator.Equal, Me.StrProductId, "InventoryItemEntity__"))
                ' Not forcing adds the fetched rows to what the collection already holds.
                _warehouseCollectionViaInventoryStock.SuppressClearInGetMulti=Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _warehouseCollectionViaInventoryStock.EntityFactoryToUse = entityFactoryToUse
                End If
                _warehouseCollectionViaInventoryStock.GetMulti(filter, GetRelationsForField("WarehouseCollectionViaInventoryStock"))
                _warehouseCollectionViaInventoryStock.SuppressClearInGetMulti=False
                ' Cached after any fetch, empty or not.
                _alreadyFetchedWarehouseCollectionViaInventoryStock = True
            End If
            Return _warehouseCollectionViaInventoryStock
        End Function

        ''' <summary>
        ''' Sets the collection parameters for the collection for 'WarehouseCollectionViaInventoryStock'. These settings will be taken into account
        ''' when the property WarehouseCollectionViaInventoryStock is requested or GetMultiWarehouseCollectionViaInventoryStock is called.
        ''' </summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval</param>
        Public Overridable Sub SetCollectionParametersWarehouseCollectionViaInventoryStock(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
            ' set the collection parameters for the collection for this relation
            _warehouseCollectionViaInventoryStock.SortClauses=sortClauses
            ' Takes effect on the next read only; an already-fetched collection needs forceFetch.
            _warehouseCollectionViaInventoryStock.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
        End Sub

#End Region

#Region "Single getters"
        ''' <summary>
        ''' Retrieves the related entity of type 'CategoryEntity', using a relation of type '1:1'
        ''' </summary>
        ''' <returns>A fetched entity of type 'CategoryEntity' which is related to this entity.</returns>
        Public Overridable Function GetSingleCategory() As CategoryEntity
            ' Not forced, so once Category has been fetched successfully it is returned without a
            ' query.
            Return GetSingleCategory(false)
        End Function

        ''' <summary>
        ''' Retrieves the related entity of type 'CategoryEntity', using a relation of type '1:1'
        ''' </summary>
        ''' <returns>A fetched entity of type 'CategoryEntity' which is related to this entity.</returns>
        Public Overridable Function GetSingleCategory(forceFetch As Boolean) As CategoryEntity
            ' Same caching rule as the collection getters: after one successful fetch the cached
            ' Category is returned unless forced or always-fetch is set.
            If ( (Not _alreadyFetchedCategory) Or forceFetch Or _alwaysFetchCategory) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                ' use the lazy loading to fetch the to-be-fetched entity. If it's already fetched, lazy loading won't do anything.
                Dim performLazyLoading As Boolean = CheckIfLazyLoadingShouldOccur(Relations.CategoryEntityUsingStrProductCategory)
                ' A fresh entity is made on each call. It is the fetch target and, on a miss with
                ' the return-new option on, it is the blank entity handed back.
                Dim newEntity As CategoryEntity = New CategoryEntity()
                If Me.ParticipatesInTransaction Then
                    Me.Transaction.Add(newEntity)
                End If

                Dim fetchResult As Boolean = False
                If performLazyLoading Then
                    ' Reads by the item's category key. If lazy loading is not allowed, no query
                    ' runs and fetchResult stays False, which the branches below handle as a miss.
                    fetchResult = newEntity.FetchUsingPK(Me.StrProductCategory)
                End If
                If fetchResult Then
                    If Not Me.ActiveContext Is Nothing Then
                        ' Swaps in the instance the active context holds for this row, so the
                        ' context keeps one object per entity.
                        newEntity = DirectCast(Me.ActiveContext.Get(newEntity), CategoryEntity)
                    End If
                    Me.Category = newEntity
                Else 
                    If _categoryReturnsNewIfNotFound Then	
                        ' With the return-new option on, a failed lazy fetch always replaces
                        ' Category with the blank entity. When lazy loading was skipped, the blank
                        ' entity is assigned only if no Category is set yet, so an assigned or
                        ' earlier-loaded Category survives.
                        If (performLazyLoading OrElse ((Not performLazyLoading) AndAlso (_category Is Nothing))) Then
                            Me.Category = newEntity
                        End If
                    Else
                        ' With the return-new option off, every miss sets Category to Nothing.
                        ' That includes the case where lazy loading was skipped, so a Category
                        ' that was assigned in code but never fetched is dropped here.
                        Me.Category = Nothing
                    End If
                End If
                ' The flag follows the result, not the attempt. After a miss or a skipped load it
                ' stays False and the next call goes to the database again; only a successful
                ' fetch is cached.
                _alreadyFetchedCategory = fetchResult

                ' The probe entity was enlisted before the fetch so that the read runs inside this
                ' entity's transaction. When nothing was loaded it is taken back out, so the
                ' transaction does not carry an empty, unfetched entity.
                If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
                    Me.Transaction.Remove(newEntity)
                End If
            End If
            Return _category
        End Function

        ''' <summary>
        ''' Retrieves the related entity of type 'ManufacturerEntity', using a relation of type '1:1'
        ''' </summary>
        ''' <returns>A fetched entity of type 'ManufacturerEntity' which is related to this entity.</returns>
        Public Overridable Function GetSingleManufacturer() As ManufacturerEntity
            Return GetSingleManufacturer(false)
        End Function

        ''' <summary>
        ''' Retrieves the related entity of type 'ManufacturerEntity', using a relation of type '1:1'
        ''' </summary>
        ''' <returns>A fetched entity of type 'ManufacturerEntity' which is related to this entity.</returns>
        Public Overridable Function GetSingleManufacturer(forceFetch As Boolean) As ManufacturerEntity
            If ( (Not _alreadyFetchedManufacturer) Or forceFetch Or _alwaysFetchManufacturer) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                ' use the lazy loading to fetch the to-be-fetched entity. If it's already fetched, lazy loading won't do anything.
                Dim performLazyLoading As Boolean = CheckIfLazyLoadingShouldOccur(Relations.ManufacturerEntityUsingStrManufacturerId)
                Dim newEntity As ManufacturerEntity = New ManufacturerEntity()
                If Me.ParticipatesInTransaction Then
                    Me.Transaction.Add(newEntity)
                End If

                Dim fetchResult As Boolean = False
                If performLazyLoading Then
                    fetchResult = newEntity.FetchUsingPK(Me.StrManufacturerId)
                End If
                If fetchResult Then
                    If Not Me.ActiveContext Is Nothing Then
                        newEntity = DirectCast(Me.ActiveContext.Get(newEntity), ManufacturerEntity)
                    End If
                    Me.Manufacturer = newEntity
                Else 
                    If _manufacturerReturnsNewIfNotFound Then	
                        ' Same rule as for Category. A skipped lazy load assigns the blank entity
                        ' only when no Manufacturer is set, and a failed load always does.
                        If (performLazyLoading OrElse ((Not performLazyLoading) AndAlso (_manufacturer Is Nothing))) Then
                            Me.Manufacturer = newEntity
                        End If
                    Else
                        ' Any miss, including a skipped load, clears an existing Manufacturer
                        ' reference.
                        Me.Manufacturer = Nothing
                    End If
                End If
                ' Only a successful fetch is cached; a miss is retried on the next call.
                _alreadyFetchedManufacturer = fetchResult

                ' Removes the unfetched probe from the transaction, as for Category.
                If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
                    Me.Transaction.Remove(newEntity)
                End If
            End If
            Return _manufacturer
        End Function

        ''' <summary>
        ''' Retrieves the related entity of type 'UnitOfMeasurementEntity', using a relation of type '1:1'
        ''' </summary>
        ''' <returns>A fetched entity of type 'UnitOfMeasurementEntity' which is related to this entity.</returns>
        Public Overridable Function GetSingleUnitOfMeasurement() As UnitOfMeasurementEntity
            Return GetSingleUnitOfMeasurement(false)
        End Function

        ''' <summary>
        ''' Retrieves the related entity of type 'UnitOfMeasurementEntity', using a relation of type '1:1'
        ''' </summary>
        ''' <returns>A fetched entity of type 'UnitOfMeasurementEntity' which is related to this entity.</returns>
        Public Overridable Function GetSingleUnitOfMeasurement(forceFetch As Boolean) As UnitOfMeasurementEntity
            If ( (Not _alreadyFetchedUnitOfMeasurement) Or forceFetch Or _alwaysFetchUnitOfMeasurement) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                ' use the lazy loading to fetch the to-be-fetched entity. If it's already fetched, lazy loading won't do anything.
                Dim performLazyLoading As Boolean = CheckIfLazyLoadingShouldOccur(Relations.UnitOfMeasurementEntityUsingStrUnitOfMeasurement)
                Dim newEntity As UnitOfMeasurementEntity = New UnitOfMeasurementEntity()
                If Me.ParticipatesInTransaction Then
                    Me.Transaction.Add(newEntity)
                End If

                Dim fetchResult As Boolean = False
                If performLazyLoading Then
                    fetchResult = newEntity.FetchUsingPK(Me.StrUnitOfMeasurement)
                End If
                If fetchResult Then
                    If Not Me.ActiveContext Is Nothing Then
                        newEntity = DirectCast(Me.ActiveContext.Get(newEntity), UnitOfMeasurementEntity)
                    End If
                    Me.UnitOfMeasurement = newEntity
                Else 
                    If _unitOfMeasurementReturnsNewIfNotFound Then	
                        ' Same rule as for Category. A skipped lazy load assigns the blank entity
                        ' only when no UnitOfMeasurement is set.
                        If (performLazyLoading OrElse ((Not performLazyLoading) AndAlso (_unitOfMeasurement Is Nothing))) Then
                            Me.UnitOfMeasurement = newEntity
                        End If
                    Else
                        ' Any miss, including a skipped load, clears an existing UnitOfMeasurement
                        ' reference.
                        Me.UnitOfMeasurement = Nothing
                    End If
                End If
                ' Only a successful fetch is cached; a miss is retried on the next call.
                _alreadyFetchedUnitOfMeasurement = fetchResult

                ' Removes the unfetched probe from the transaction, as for Category.
                If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
                    Me.Transaction.Remove(newEntity)
                End If
            End If
            Return _unitOfMeasurement
        End Function

#End Region

        ''' <summary>
        ''' Adds the internal typed class from which this entity (class) was fetched (generation-time target) and any
        ''' entity which relates to this entity but is contained within their internal class to the Active Context, if not present already.
        ''' </summary>
        Protected Overrides Sub AddInternalsToContext()
            ' Points every detail and many-to-many collection at this entity's context, so
            ' entities they load later are resolved against the same context.
            _customerDeliveryNoteDetail.ActiveContext = Me.ActiveContext
            _customerQuotationDetail.ActiveContext = Me.ActiveContext
            _customerReturnDetail.ActiveContext = Me.ActiveContext
            _customerSaleDetail.ActiveContext = Me.ActiveContext
            _inventoryStock.ActiveContext = Me.ActiveContext
            _posdetail.ActiveContext = Me.ActiveContext
            _purchaseDetail.ActiveContext = Me.ActiveContext
            _purchaseOrderDetail.ActiveContext = Me.ActiveContext
            _purchaseReturnDetail.ActiveContext = Me.ActiveContext
            _requestForProposalDetail.ActiveContext = Me.ActiveContext
            _stockAdjustmentDetail.ActiveContext = Me.ActiveContext
            _stockTransferDetail.ActiveContext = Me.ActiveContext
            _stockWasteDetail.ActiveContext = Me.ActiveContext
            _customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail.ActiveContext = Me.ActiveContext
            _customerQuotationCollectionViaCustomerQuotationDetail.ActiveContext = Me.ActiveContext
            _customerReturnCollectionViaCustomerReturnDetail.ActiveContext = Me.ActiveContext
            _customerSaleCollectionViaCustomerSaleDetail.ActiveContext = Me.ActiveContext
            _posCollectionViaPosdetail.ActiveContext = Me.ActiveContext
            _purchaseCollectionViaPurchaseDetail.ActiveContext = Me.ActiveContext
            _purchaseOrderCollectionViaPurchaseOrderDetail.ActiveContext = Me.ActiveContext
            _purchaseReturnCollectionViaPurchaseReturnDetail.ActiveContext = Me.ActiveContext
            _requestForProposalCollectionViaRequestForProposalDetail.ActiveContext = Me.ActiveContext
            _stockAdjustmentCollectionViaStockAdjustmentDetail.ActiveContext = Me.ActiveContext
            _stockTransferCollectionViaStockTransferDetail.ActiveContext = Me.ActiveContext
            _stockWasteCollectionViaStockWasteDetail.ActiveContext = Me.ActiveContext
            _warehouseCollectionViaInventoryStock.ActiveContext = Me.ActiveContext
            ' The single related entities can be Nothing until they are loaded or assigned, so
            ' they get the context only when present. The collections above are set
            ' unconditionally.
            If Not Me._category Is Nothing Then
                _category.ActiveContext = Me.ActiveContext
            End If
            If Not Me._manufacturer Is Nothing Then
                _manufacturer.ActiveContext = Me.ActiveContext
            End If
            If Not Me._unitOfMeasurement Is Nothing Then
                _unitOfMeasurement.ActiveContext = Me.ActiveContext
            End If
        End Sub
		
        ''' <summary>
        ''' Inserts the entity into the persistent storage if it's new.
        ''' </summary>
        ''' <returns>True if succeeded, false otherwise. False, if the entity was dirty yet save wasn't needed</returns>
        Protected Overrides Function InsertEntity() As Boolean
            Dim dao As InventoryItemDAO = CType(CreateDAOInstance(), InventoryItemDAO)
            ' Runs in this entity's transaction, so the insert commits or rolls back together with
            ' the rest of that transaction's work.
            Return dao.AddNew(Me.Fields, Me.Transaction)
        End Function

        ''' <summary>
        ''' Update the entity into the persistent storage if it's dirty
        ''' </summary>
        ''' <returns>True if succeeded, false otherwise</returns>
        Protected Overrides Function UpdateEntity() As Boolean
            Dim dao As InventoryItemDAO = CType(CreateDAOInstance(), InventoryItemDAO)
            ' Passes the same transaction as the insert, so an update inside a transaction shares
            ' its outcome.
            Return dao.UpdateExisting(Me.Fields, Me.Transaction)
        End Function

        ''' <summary>
        ''' Update the entity into the persistent storage if it's dirty, using a custom where clause instead of the PK fields
        ''' </summary>
        ''' <returns>True if succeeded, false otherwise</returns>
        Protected Overrides Function UpdateEntity(updateRestriction As IPredicate) As Boolean
            Dim dao As InventoryItemDAO = CType(CreateDAOInstance(), InventoryItemDAO)
            ' The rows updated are chosen by updateRestriction rather than by the key fields.
            Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
        End Function

        ''' <summary>
        ''' Initializes the internals of the entity. Only used in .ctor methods. Is not recursive.
        ''' </summary>
        ''' <param name="validatorToUse">Validator to use.</param>        
        Protected Overridable Sub InitClassEmpty(validatorToUse As IValidator)
            ' OnInitializing and OnInitialized bracket all of the setup, so their handlers run
            ' before anything is built and after everything is in place.
            Me.OnInitializing()
            Me.Fields = CreateFields()
            ' A fresh fields collection with IsNew set to True means a save inserts this entity.
            Me.IsNew = True

            Me.Validator = validatorToUse

            ' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
            ' __LLBLGENPRO_USER_CODE_REGION_END
            InitClassMembers()
    
            Me.OnInitialized()
        End Sub

        ''' <summary>
        ''' Creates the fields collection
        ''' </summary>
        Protected Overridable Function CreateFields() As IEntityFields
            ' The fields set is built from the entity type, so it matches what the DAO expects on
            ' insert and update.
            Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.InventoryItemEntity)
        End Function
    
        ''' <summary>
        ''' Creates a new transaction object
        ''' </summary>
        ''' <param name="levelOfIsolation">Desired level of isolation</param>
        ''' <param name="name">Name for transaction</param>
        Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As ITransaction
            Return New HelperClasses.Transaction(levelOfIsolation, name)
        End Function

	    ''' <summary>
        ''' Creates a new Type Default Value provider object so code which is in the base class can still use the proper collection object.
        ''' </summary>
        ''' <returns>Type Default Value provider</returns>
        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            ' __LLBLGENPRO_USER_CODE_REGION_START CreateTypeDefaultValueProvider
            ' __LLBLGENPRO_USER_CODE_REGION_END
            Return New TypeDefaultValue()
        End Function

		''' <summary>
		''' Gets an dictionary with related data, key is name of the member variable holding the data, value the actual member variable value
		''' </summary>
		''' <returns>A dictionary with related data, which can be empty if no related data is present.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
		    ' __LLBLGENPRO_USER_CODE_REGION_START GetRelatedData
		    ' __LLBLGENPRO_USER_CODE_REGION_END
		    Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
		    ' Keys are the member names without the leading underscore. Dictionary.Add throws on a
		    ' repeated key, so each name may appear only once. The three single references are
		    ' Nothing when they have not been loaded or assigned.
		    toReturn.Add("Category", _category)
		    toReturn.Add("Manufacturer", _manufacturer)
		    toReturn.Add("UnitOfMeasurement", _unitOfMeasurement)
		    toReturn.Add("CustomerDeliveryNoteDetail", _customerDeliveryNoteDetail)
		    toReturn.Add("CustomerQuotationDetail", _customerQuotationDetail)
		    toReturn.Add("CustomerReturnDetail", _customerReturnDetail)
		    toReturn.Add("CustomerSaleDetail", _customerSaleDetail)
		    toReturn.Add("InventoryStock", _inventoryStock)
		    toReturn.Add("Posdetail", _posdetail)
		    toReturn.Add("PurchaseDetail", _purchaseDetail)
		    toReturn.Add("PurchaseOrderDetail", _purchaseOrderDetail)
		    toReturn.Add("PurchaseReturnDetail", _purchaseReturnDetail)
		    toReturn.Add("RequestForProposalDetail", _requestForProposalDetail)
		    toReturn.Add("StockAdjustmentDetail", _stockAdjustmentDetail)
		    toReturn.Add("StockTransferDetail", _stockTransferDetail)
		    toReturn.Add("StockWasteDetail", _stockWasteDetail)
		    toReturn.Add("CustomerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail", _customerDeliveryNoteCollectionViaCustomerDeliveryNoteDetail)
		    toReturn.Add("CustomerQuotationCollectionViaCustomerQuotationDetail", _customerQuotationCollectionViaCustomerQuotationDetail)
		    toReturn.Add("CustomerReturnCollectionViaCustomerReturnDetail", _customerReturnCollectionViaCustomerReturnDetail)
		    toReturn.Add("CustomerSaleCollectionViaCustomerSaleDetail", _customerSaleCollectionViaCustomerSaleDetail)
		    toReturn.Add("PosCollectionViaPosdetail", _posCollectionViaPosdetail)
		    toReturn.Add("PurchaseCollectionViaPurchaseDetail", _purchaseCollectionViaPurchaseDetail)
		    toReturn.Add("PurchaseOrderCollectionViaPurchaseOrderDetail", _purchaseOrderCollectionViaPurchaseOrderDetail)
		    toReturn.Add("PurchaseReturnCollectionViaPurchaseReturnDetail", _purchaseReturnCollectionViaPurchaseReturnDetail)
		    toReturn.Add("RequestForProposalCollectionViaRequestForProposalDetail", _requestForProposalCollectionViaRequestForProposalDetail)
		    toReturn.Add("StockAdjustmentCollectionViaStockAdjustmentDetail", _stockAdjustmentCollectionViaStockAdjustmentDetail)
		    toReturn.Add("StockTransferCollectionViaStockTransferDetail", _stockTransferCollectionViaStockTransferDetail)
		    toReturn.Add("StockWasteCollectionViaStockWasteDetail", _stockWasteCollectionViaStockWasteDetail)
		    toReturn.Add("WarehouseCollectionViaInventoryStock", _warehouseCollectionViaInventoryStock)
		    Return toReturn
		End Function
		
        ''' <summary>
        ''' Initializes this class by loading the entity with the specified PK.
        ''' </summary>
        ''' <param name="strProductId">PK value for InventoryItem which data should be fetched into this InventoryItem object</param>
        ''' <param name="validator">The validator object for this InventoryItemEntity</param>
        ''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
        ''' <remarks>Used during deserialization</remarks>
        Protected Overridable Sub InitClassFetch(strProductId As System.String, validator As IValidator, prefetchPathToUse As IPrefetchPath)
            Me.OnInitializing()
            ' The validator is in place before member setup and the fetch run.
            Me.Validator = validator
            ' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
            ' __LLBLGENPRO_USER_CODE_REGION_END
            InitClassMembers()

            ' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch2
            ' __LLBLGENPRO_USER_CODE_REGION_END

            ' Init fields
            Me.Fields = CreateFields()

            ' Fetch object
            Dim success As Boolean = Fetch(strProductId, prefetchPathToUse, Nothing, Nothing)
            ' If no row matches strProductId, the entity stays new, so a later save inserts it
            ' instead of updating it.
            Me.IsNew = Not success

            Me.OnInitialized()
        End Sub

	End Class
End Namespace
