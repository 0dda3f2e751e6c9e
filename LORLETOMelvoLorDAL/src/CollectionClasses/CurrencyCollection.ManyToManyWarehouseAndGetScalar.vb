Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Xml.Serialization

Namespace CollectionClasses
	Partial Public Class CurrencyCollection
		Inherits EntityCollectionBase(Of CurrencyEntity)


		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Vendor entity objects to the passed in VendorEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="vendorInstance">VendorEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaServicePurchase(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The service-purchase route to a vendor has only this overload, which accepts a
			' prefetch path but offers no paging.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' When SuppressClearInGetMulti is set, the fetched entities are added to the ones
			' already held instead of replacing them.
			If Not Me.SuppressClearInGetMulti Then
				' The collection is cleared before the fetch runs, so a fetch that fails or finds
				' nothing leaves it empty instead of holding the previous result.
				Me.Clear()
			End If

			' The fetch joins the collection's transaction when one is set, and the DAO's success
			' flag is returned unchanged.
			Return dao.GetMultiUsingVendorCollectionViaServicePurchase(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, vendorInstance, prefetchPathToUse)
		End Function


		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Vendor entity objects to the passed in VendorEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="vendorInstance">VendorEntity instance to use for the relations of the many-to-many query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseReturn(ByVal vendorInstance As IEntity) As Boolean

			' The limit and sort come from the collection's own settings. Zero page values make
			' the paged overload fetch without paging. That overload is not Overridable, so an
			' override of the prefetch overload does not reach calls made through here.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaPurchaseReturn(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Vendor entity objects to the passed in VendorEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="vendorInstance">VendorEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseReturn(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean

			' Only the paging is defaulted here. Both zeros turn paging off, so the given limit
			' and sort decide the result.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaPurchaseReturn(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Vendor entity objects to the passed in VendorEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="vendorInstance">VendorEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseReturn(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Paging and prefetching are separate overloads, so a paged fetch on this route can't
			' load related entities in the same call.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' Not clearing here means a page is added to whatever an earlier fetch left in the
			' collection.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' Zero for either page value fetches unpaged. The limit and sort passed in apply
			' within the page query.
			Return dao.GetMultiUsingVendorCollectionViaPurchaseReturn(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Vendor entity objects to the passed in VendorEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="vendorInstance">VendorEntity instance to use for the relations of the many-to-many query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseReturn(ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' This call routes to the Overridable overload, so a subclass override of it also
			' applies here.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaPurchaseReturn(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Vendor entity objects to the passed in VendorEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="vendorInstance">VendorEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaPurchaseReturn(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This is the only Overridable entry on the vendor purchase-return route, and both
			' prefetch overloads end here.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' Without this clear, entities prefetched on an earlier call stay in the collection
			' next to the new ones.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' The prefetch path is handed to the DAO, which fills the related entities into the
			' fetched currencies. Nothing is paged on this path.
			Return dao.GetMultiUsingVendorCollectionViaPurchaseReturn(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, vendorInstance, prefetchPathToUse)
		End Function


		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Vendor entity objects to the passed in VendorEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="vendorInstance">VendorEntity instance to use for the relations of the many-to-many query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseOrder(ByVal vendorInstance As IEntity) As Boolean

			' The purchase-order route to a vendor defaults from the collection's limit and sort
			' and passes zero page values, so it fetches unpaged.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaPurchaseOrder(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Vendor entity objects to the passed in VendorEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="vendorInstance">VendorEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseOrder(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean

			' Both page values are zero, so only the caller's limit bounds the rows.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaPurchaseOrder(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Vendor entity objects to the passed in VendorEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="vendorInstance">VendorEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseOrder(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' This overload is not Overridable. A subclass that needs to change paged fetches on
			' this route has to shadow it or change the DAO.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' Keeping the old entities lets several pages be accumulated across calls.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' The vendor routes differ only in the DAO method called here. The arguments and their
			' order are the same for each.
			Return dao.GetMultiUsingVendorCollectionViaPurchaseOrder(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Vendor entity objects to the passed in VendorEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="vendorInstance">VendorEntity instance to use for the relations of the many-to-many query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseOrder(ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' This delegates to the Overridable purchase-order overload using the collection's
			' default limit and sort.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaPurchaseOrder(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Vendor entity objects to the passed in VendorEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="vendorInstance">VendorEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaPurchaseOrder(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Overrides of this method affect both purchase-order prefetch overloads for vendors.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' Any entities still held from earlier fetches are dropped before the new fetch unless
			' the suppress flag is set.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' Unlike the paged overload, this call passes MyBase.EntityFactoryToUse explicitly
			' along with the prefetch path.
			Return dao.GetMultiUsingVendorCollectionViaPurchaseOrder(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, vendorInstance, prefetchPathToUse)
		End Function


		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Vendor entity objects to the passed in VendorEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="vendorInstance">VendorEntity instance to use for the relations of the many-to-many query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(ByVal vendorInstance As IEntity) As Boolean

			' The purchase-cost route uses the collection's stored limit and sort. With zero page
			' values nothing is paged.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Vendor entity objects to the passed in VendorEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="vendorInstance">VendorEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean

			' The zeros disable paging, so this returns every match up to the limit given.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Vendor entity objects to the passed in VendorEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="vendorInstance">VendorEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' A paged fetch over purchase costs cannot be combined with a prefetch path through
			' this class.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' A caller that sets the suppress flag must clear the collection itself, or entities
			' from before stay in it.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' This maps to the DAO's purchase-cost query for the vendor, with the page values
			' passed as given.
			Return dao.GetMultiUsingVendorCollectionViaPurchaseCost(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Vendor entity objects to the passed in VendorEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="vendorInstance">VendorEntity instance to use for the relations of the many-to-many query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' The call goes through the Overridable purchase-cost overload with the collection's
			' defaults.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Vendor entity objects to the passed in VendorEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="vendorInstance">VendorEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Both purchase-cost prefetch overloads reach the DAO only through this method.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' The clear runs before the DAO call, so a failed fetch still empties the collection.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' The prefetch path travels with the query, and no page values are passed on this
			' route.
			Return dao.GetMultiUsingVendorCollectionViaPurchaseCost(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, vendorInstance, prefetchPathToUse)
		End Function


		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Warehouse entity objects to the passed in WarehouseEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="warehouseInstance">WarehouseEntity instance to use for the relations of the many-to-many query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchase(ByVal warehouseInstance As IEntity) As Boolean

			' The first warehouse route is through purchases. The collection's limit and sort are
			' used, with zero page values.
			Return Me.GetMultiManyToManyUsingWarehouseCollectionViaPurchase(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Warehouse entity objects to the passed in WarehouseEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="warehouseInstance">WarehouseEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchase(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean

			' Passing zero for both page values makes this an unpaged fetch.
			Return Me.GetMultiManyToManyUsingWarehouseCollectionViaPurchase(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Warehouse entity objects to the passed in WarehouseEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="warehouseInstance">WarehouseEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchase(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' This method is not Overridable, and the single-argument overload reaches the DAO
			' through it.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' With suppression on, a second warehouse fetch adds its results to the first.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' The warehouse routes take the warehouse instance in the same argument position that
			' the vendor routes use for the vendor.
			Return dao.GetMultiUsingWarehouseCollectionViaPurchase(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, warehouseInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Warehouse entity objects to the passed in WarehouseEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="warehouseInstance">WarehouseEntity instance to use for the relations of the many-to-many query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchase(ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' This delegates to the Overridable warehouse purchase overload with the collection's
			' limit and sort.
			Return Me.GetMultiManyToManyUsingWarehouseCollectionViaPurchase(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Warehouse entity objects to the passed in WarehouseEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="warehouseInstance">WarehouseEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingWarehouseCollectionViaPurchase(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' A subclass override here changes both warehouse purchase prefetch overloads.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' Clearing first keeps results from another route or another warehouse out of this
			' fetch.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' The prefetched entities are attached by the DAO during this single call.
			Return dao.GetMultiUsingWarehouseCollectionViaPurchase(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, warehouseInstance, prefetchPathToUse)
		End Function


		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Warehouse entity objects to the passed in WarehouseEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="warehouseInstance">WarehouseEntity instance to use for the relations of the many-to-many query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaAssetPurchase(ByVal warehouseInstance As IEntity) As Boolean

			' The asset-purchase route to a warehouse defaults its limit and sort from the
			' collection, and both zeros turn paging off.
			Return Me.GetMultiManyToManyUsingWarehouseCollectionViaAssetPurchase(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Warehouse entity objects to the passed in WarehouseEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="warehouseInstance">WarehouseEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaAssetPurchase(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean

			' Paging is disabled here, so the caller's limit is the only bound on the rows.
			Return Me.GetMultiManyToManyUsingWarehouseCollectionViaAssetPurchase(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Warehouse entity objects to the passed in WarehouseEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="warehouseInstance">WarehouseEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaAssetPurchase(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Paged asset-purchase fetches come only through this non-Overridable method.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' The flag decides whether a page replaces the collection's contents or is added to
			' them.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' Only the DAO method differs from the other warehouse routes. The argument order is
			' the same.
			Return dao.GetMultiUsingWarehouseCollectionViaAssetPurchase(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, warehouseInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Warehouse entity objects to the passed in WarehouseEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="warehouseInstance">WarehouseEntity instance to use for the relations of the many-to-many query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaAssetPurchase(ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' The collection's own limit and sort are applied, and the call goes through the
			' Overridable overload.
			Return Me.GetMultiManyToManyUsingWarehouseCollectionViaAssetPurchase(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Warehouse entity objects to the passed in WarehouseEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="warehouseInstance">WarehouseEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingWarehouseCollectionViaAssetPurchase(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This is the single Overridable point for asset-purchase prefetch fetches.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' The collection is emptied before the DAO runs unless suppression is on.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' The prefetch path is passed along, and this route offers no paging.
			Return dao.GetMultiUsingWarehouseCollectionViaAssetPurchase(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, warehouseInstance, prefetchPathToUse)
		End Function


		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Warehouse entity objects to the passed in WarehouseEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="warehouseInstance">WarehouseEntity instance to use for the relations of the many-to-many query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchaseReturn(ByVal warehouseInstance As IEntity) As Boolean

			' The purchase-return route to a warehouse uses the collection's settings and fetches
			' unpaged.
			Return Me.GetMultiManyToManyUsingWarehouseCollectionViaPurchaseReturn(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Warehouse entity objects to the passed in WarehouseEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="warehouseInstance">WarehouseEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchaseReturn(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean

			' The zero page values leave the given limit and sort in full control of the result.
			Return Me.GetMultiManyToManyUsingWarehouseCollectionViaPurchaseReturn(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Warehouse entity objects to the passed in WarehouseEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="warehouseInstance">WarehouseEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchaseReturn(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' No prefetch path can accompany this paged fetch.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' With suppression on, results from repeated calls accumulate in the collection.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' The page values are passed unchecked to the DAO's warehouse purchase-return query.
			Return dao.GetMultiUsingWarehouseCollectionViaPurchaseReturn(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, warehouseInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Warehouse entity objects to the passed in WarehouseEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="warehouseInstance">WarehouseEntity instance to use for the relations of the many-to-many query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchaseReturn(ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' This delegates to the Overridable purchase-return overload with the collection's
			' defaults.
			Return Me.GetMultiManyToManyUsingWarehouseCollectionViaPurchaseReturn(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Warehouse entity objects to the passed in WarehouseEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="warehouseInstance">WarehouseEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingWarehouseCollectionViaPurchaseReturn(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Both warehouse purchase-return prefetch overloads end here.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' Clearing here keeps entities from earlier fetches separate from this result.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' This is the same call shape as the other prefetch routes, differing only in the DAO
			' method.
			Return dao.GetMultiUsingWarehouseCollectionViaPurchaseReturn(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, warehouseInstance, prefetchPathToUse)
		End Function


		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Warehouse entity objects to the passed in WarehouseEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="warehouseInstance">WarehouseEntity instance to use for the relations of the many-to-many query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchaseOrder(ByVal warehouseInstance As IEntity) As Boolean

			' The warehouse purchase-order route uses the collection's limit and sort and is
			' unpaged.
			Return Me.GetMultiManyToManyUsingWarehouseCollectionViaPurchaseOrder(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Warehouse entity objects to the passed in WarehouseEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="warehouseInstance">WarehouseEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchaseOrder(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean

			' Both page values are zero, so no paging is applied.
			Return Me.GetMultiManyToManyUsingWarehouseCollectionViaPurchaseOrder(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Warehouse entity objects to the passed in WarehouseEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="warehouseInstance">WarehouseEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchaseOrder(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' This overload is not Overridable. Paged purchase-order fetches for a warehouse all
			' pass through here.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' If the caller suppresses the clear, this page is added to the existing contents.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' This maps to the DAO's warehouse purchase-order query with the page values as given.
			Return dao.GetMultiUsingWarehouseCollectionViaPurchaseOrder(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, warehouseInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Warehouse entity objects to the passed in WarehouseEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="warehouseInstance">WarehouseEntity instance to use for the relations of the many-to-many query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaPurchaseOrder(ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' The collection's defaults are forwarded to the Overridable overload.
			Return Me.GetMultiManyToManyUsingWarehouseCollectionViaPurchaseOrder(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a many-to-many with Warehouse entity objects to the passed in WarehouseEntity instance. It uses the RelationTaskType.ReuseExistingUnrelatedFields strategy which fetches named columns only, but is suitable to reuse existing objects.
		''' </summary>
		''' <param name="warehouseInstance">WarehouseEntity instance to use for the relations of the many-to-many query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch query</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Overridable Function GetMultiManyToManyUsingWarehouseCollectionViaPurchaseOrder(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Overriding this method covers both warehouse purchase-order prefetch overloads.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' The clear happens before the fetch, so a failed fetch leaves the collection empty.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' The prefetch path and the collection's transaction go to the DAO together, and no
			' paging is applied.
			Return dao.GetMultiUsingWarehouseCollectionViaPurchaseOrder(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, warehouseInstance, prefetchPathToUse)
		End Function


		''' <summary>Retrieves a data table consisting out of the fields specified in the filter object. The filter object specifies the data to retrieve and from what Entity.</summary>
		''' <param name="selectFilter">filter object which specifies the fields to retrieve and the entity to retrieve them from</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <returns>DataTable with the queried data</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable

			' Nothing for relations adds no joins. Zero for page number and page size means no
			' paging, so only maxNumberOfItemsToReturn caps the rows.
			Return CurrencyCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Retrieves a data table consisting out of the fields specified in the filter object. The filter object specifies the data to retrieve and from what Entity.</summary>
		''' <param name="selectFilter">filter object which specifies the fields to retrieve and the entity to retrieve them from</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <param name="relations">RelationCollection instance which contains the relationships between multiple tables which are necessary for the filter. Can be null, which will result in no extra INNER JOINS in the query.</param>
		''' <returns>DataTable with the queried data</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable

			' Zero page number and page size fetch everything that matches, capped only by
			' maxNumberOfItemsToReturn.
			Return CurrencyCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Retrieves a data table consisting out of the fields specified in the filter object. The filter object specifies the data to retrieve and from what Entity.</summary>
		''' <param name="selectFilter">filter object which specifies the fields to retrieve and the entity to retrieve them from</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects satisfying to filter will be returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset. If left empty, no sort is specified. Pass in more the one sort clauses to do an in-memory sort.</param>
		''' <param name="relations">RelationCollection instance which contains the relationships between multiple tables which are necessary for the filter. Can be null, which will result in no extra INNER JOINS in the query.</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>DataTable with the queried data</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' This method is Shared, so there is no collection instance and no transaction is
			' passed. The rows come back as a DataTable, not as entities in a collection.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' The DAO takes its arguments in a different order from this method: limit and sort
			' first, then filter, relations and paging. Keep that mapping when editing.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves a scalar value which is the result of the aggregate function specified using the field specified from the database. It does this by calling into a Dynamic Query Engine query. This method is specifically used to retrieve aggregate values from a perspective database</summary>
		''' <param name="fieldIndex">The field to aggregate.</param>
		''' <param name="aggregateToApply">The aggregate function to call with the field specified</param>
		Public Function GetScalar(ByVal fieldIndex As CurrencyFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object

			' With no expression, filter, relations or group-by, the field's own expression is
			' kept and the aggregate spans every Currency row.
			Return Me.GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value which is the result of the aggregate function specified using the field specified from the database. It does this by calling into a Dynamic Query Engine query. This method is specifically used to retrieve aggregate values from a perspective database</summary>
		''' <param name="fieldIndex">The field to aggregate.</param>
		''' <param name="expressionToExecute">Expression to execute. Will be used instead of fieldindex parameter</param>
		''' <param name="aggregateToApply">The aggregate function to call with the field specified</param>
		Public Function GetScalar(ByVal fieldIndex As CurrencyFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object

			' No filter is applied, so the aggregate covers every Currency row. A passed
			' expression overrides the field's own expression.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value which is the result of the aggregate function specified using the field specified from the database. It does this by calling into a Dynamic Query Engine query. This method is specifically used to retrieve aggregate values from a perspective database</summary>
		''' <param name="fieldIndex">The field to aggregate.</param>
		''' <param name="expressionToExecute">Expression to execute. Will be used instead of fieldindex parameter</param>
		''' <param name="aggregateToApply">The aggregate function to call with the field specified</param>
		''' <param name="Filter">Optional filter</param>
		Public Function GetScalar(ByVal fieldIndex As CurrencyFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object

			' No relations are passed, so the filter gets no extra joins and should use only
			' Currency fields.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value which is the result of the aggregate function specified using the field specified from the database. It does this by calling into a Dynamic Query Engine query. This method is specifically used to retrieve aggregate values from a perspective database</summary>
		''' <param name="fieldIndex">The field to aggregate.</param>
		''' <param name="expressionToExecute">Expression to execute. Will be used instead of fieldindex parameter</param>
		''' <param name="aggregateToApply">The aggregate function to call with the field specified</param>
		''' <param name="Filter">Optional filter</param>
		''' <param name="groupByClause">Optional Group By clause. Must be specified if the query selects a field and applies an aggregate function on another field.</param>
		Public Function GetScalar(ByVal fieldIndex As CurrencyFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object

			' In the full overload relations is the fifth argument and group-by is the sixth.
			' Nothing fills the relations slot here, so keep these positions when editing.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Retrieves a scalar value which is the result of the aggregate function specified using the field specified from the database. It does this by calling into a Dynamic Query Engine query. This method is specifically used to retrieve aggregate values from a perspective database</summary>
		''' <param name="fieldIndex">The field to aggregate.</param>
		''' <param name="expressionToExecute">Expression to execute. Will be used instead of fieldindex parameter</param>
		''' <param name="aggregateToApply">The aggregate function to call with the field specified</param>
		''' <param name="Filter">Optional filter</param>
		''' <param name="relations">Optional relations to other perspectives/tables.</param>
		''' <param name="groupByClause">Optional Group By clause. Must be specified if the query selects a field and applies an aggregate function on another field.</param>
		Public Overridable Function GetScalar(ByVal fieldIndex As CurrencyFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' Exactly one field is selected, so the query yields a single column and the DAO can
			' return one value from it.
			Dim fields As IEntityFields = New EntityFields(1)
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' The field is built from the Currency field index, so only Currency columns can be
			' aggregated here. Other tables reach the query only through the relations and the
			' filter.
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' A field made by the factory can already carry an expression of its own. It is
			' replaced only when it has none or when the caller passes one, so passing Nothing
			' keeps the field's own expression rather than wiping it.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' The aggregate follows the same rule, so a preset aggregate survives when None is
			' passed. For example, a field preset to Max called with None still queries Max.
			' Called with Sum, it queries Sum. A field with no preset called with None gets no
			' aggregate at all.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			' The collection's transaction is passed along, so when one is set the value is read
			' inside it and sees changes already made in that transaction.
			Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
		End Function
	End Class
End Namespace
