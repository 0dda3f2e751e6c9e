Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports System.Runtime.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Namespace CollectionClasses
	''' <summary>
	''' A collection of PurchaseEntity objects. Every fetch, delete, update and scalar call creates
	''' a new PurchaseDAO, so no DAO state is kept between calls. Instance operations run inside
	''' MyBase.Transaction when the collection takes part in one.
	''' </summary>
	<Serializable()> _
	Public Class PurchaseCollection 
		Inherits EntityCollectionBase(Of PurchaseEntity)

#Region "Private Members"

#End Region

#Region "Constructors"

		Public Sub New()
			' By default, entities fetched into this collection are built by
			' PurchaseEntityFactory.
			MyBase.new(New PurchaseEntityFactory())
		End Sub

		Public Sub New(ByVal initialContents As IList(Of PurchaseEntity))
			MyBase.new(New PurchaseEntityFactory())
			' The base must be constructed with its factory before AddRange runs. The given
			' entities are added as they are, without any database fetch.
			Me.AddRange(initialContents)
		End Sub

		''' <summary>
		''' A caller-supplied factory becomes EntityFactoryToUse, which every fetch below passes to
		''' the DAO to create the entities.
		''' </summary>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			MyBase.new(entityFactoryToUse)
		End Sub

		''' <summary>
		''' Required for deserialization. The base restores the collection's state from info.
		''' </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#End Region

#Region "Custom Methods"

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full N:1 relationset</summary>
		Public Function GetMultiManyToOne(ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity) As Boolean
			' This uses the collection's own limit and sort clauses with no filter. Page number
			' and size 0 mean no paging is requested.
			Return GetMultiManyToOne(currencyInstance, vendorInstance, warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full N:1 relationset</summary>
		Public Function GetMultiManyToOne(ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			' This is the same as the overload above but with the caller's Filter, still unpaged.
			Return GetMultiManyToOne(currencyInstance, vendorInstance, warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full N:1 relationset</summary>
		Public Function GetMultiManyToOne(ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			' Limit and sort come from the caller here. Paging stays 0, 0.
			Return GetMultiManyToOne(currencyInstance, vendorInstance, warehouseInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full N:1 relationset</summary>
		Public Overridable Function GetMultiManyToOne(ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim useAsSelectFilter As Boolean = False
			' Any one non-Nothing instance is enough to turn this into a related fetch. The
			' instances are combined with Or, so a single vendor filters by vendor alone, and the
			' other two may stay Nothing.
			useAsSelectFilter = useAsSelectFilter Or Not currencyInstance Is Nothing
			useAsSelectFilter = useAsSelectFilter Or Not vendorInstance Is Nothing
			useAsSelectFilter = useAsSelectFilter Or Not warehouseInstance Is Nothing

			' With no related instance at all, this falls back to the plain GetMulti with the
			' caller's Filter and no relations, so the DAO's related-entity overload is never
			' called with three Nothing values.
			If Not useAsSelectFilter Then
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If

			'Transaction related code
			If Not MyBase.SuppressClearInGetMulti Then
				' Unless SuppressClearInGetMulti is set, the fetch replaces the current contents.
				' When it is set, fetched purchases are appended to the entities already held, and
				' duplicates are not removed here.
				Me.Clear()
			End If

			Dim dao As PurchaseDAO = DAOFactory.CreatePurchaseDAO()
			' The DAO fills this collection in place, using EntityFactoryToUse to create each
			' entity. The Boolean result comes straight from the DAO, and the fetch runs inside
			' MyBase.Transaction when one is set.
			Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, currencyInstance, vendorInstance, warehouseInstance, pageNumber, pageSize)
		End Function

		''' <summary>Method which takes care for the delete of a part of the complete set which is related to the passed in entity via the relations of this entity</summary>
		Public Function DeleteMultiManyToOne(ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity) As Integer
			Dim dao As PurchaseDAO = DAOFactory.CreatePurchaseDAO()
			' The delete goes straight to the database through the DAO. Entities already loaded in
			' this collection are neither removed nor marked. The Integer returned is whatever
			' count the DAO reports.
			Return dao.DeleteMulti(MyBase.Transaction, currencyInstance, vendorInstance, warehouseInstance)
		End Function

		''' <summary>Method which takes care for the update of a part of the complete set which is related to the passed in entity via the relations of this entity</summary>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As PurchaseEntity, ByVal currencyInstance As IEntity, ByVal vendorInstance As IEntity, ByVal warehouseInstance As IEntity) As Integer
			Dim dao As PurchaseDAO = DAOFactory.CreatePurchaseDAO()
			' Field values are taken from entityWithNewValues and written to every purchase
			' related to the given instances. This collection is not refreshed afterwards, so
			' loaded entities may hold stale values.
			Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, currencyInstance, vendorInstance, warehouseInstance)
		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full M:N relationset</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(ByVal currencyInstance As IEntity) As Boolean
			' This uses the collection's limit and sort clauses, unpaged.
			Return GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full M:N relationset</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Paging 0, 0 means the whole matching set is fetched, up to maxNumberOfItemsToReturn.
			Return GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full M:N relationset</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			'Transaction related code
			If Not MyBase.SuppressClearInGetMulti Then
				' The same clear rule as the N:1 fetch applies: contents are replaced unless
				' SuppressClearInGetMulti is set.
				Me.Clear()
			End If

			Dim dao As PurchaseDAO = DAOFactory.CreatePurchaseDAO()
			' Purchases are found through their purchase cost rows for the given currency, so a
			' purchase with several such cost rows is reached through each of them.
			Return dao.GetMultiUsingCurrencyCollectionViaPurchaseCost(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)

		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full M:N relationset</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The prefetch overloads take no paging arguments, so adding a prefetch path rules out
			' paging.
			Return GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full M:N relationset</summary>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaPurchaseCost(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			'Transaction related code
			If Not MyBase.SuppressClearInGetMulti Then
				' This is the same clear rule, applied before the prefetch fetch.
				Me.Clear()
			End If

			Dim dao As PurchaseDAO = DAOFactory.CreatePurchaseDAO()
			Return dao.GetMultiUsingCurrencyCollectionViaPurchaseCost(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)

		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full M:N relationset</summary>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaPurchaseDetail(ByVal inventoryItemInstance As IEntity) As Boolean
			' This uses the collection's limit and sort clauses, unpaged.
			Return GetMultiManyToManyUsingInventoryItemCollectionViaPurchaseDetail(inventoryItemInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full M:N relationset</summary>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaPurchaseDetail(ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingInventoryItemCollectionViaPurchaseDetail(inventoryItemInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full M:N relationset</summary>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaPurchaseDetail(ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			'Transaction related code
			If Not MyBase.SuppressClearInGetMulti Then
				' Contents are replaced unless SuppressClearInGetMulti is set.
				Me.Clear()
			End If

			Dim dao As PurchaseDAO = DAOFactory.CreatePurchaseDAO()
			' Purchases are reached through purchase detail lines that reference the given
			' inventory item.
			Return dao.GetMultiUsingInventoryItemCollectionViaPurchaseDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, inventoryItemInstance, pageNumber, pageSize)

		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full M:N relationset</summary>
		Public Function GetMultiManyToManyUsingInventoryItemCollectionViaPurchaseDetail(ByVal inventoryItemInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The prefetch path is passed on, and paging is not available on this route.
			Return GetMultiManyToManyUsingInventoryItemCollectionViaPurchaseDetail(inventoryItemInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full M:N relationset</summary>
		Public Overridable Function GetMultiManyToManyUsingInventoryItemCollectionViaPurchaseDetail(ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			'Transaction related code
			If Not MyBase.SuppressClearInGetMulti Then
				' This is the same clear rule, applied before the prefetch fetch.
				Me.Clear()
			End If

			Dim dao As PurchaseDAO = DAOFactory.CreatePurchaseDAO()
			Return dao.GetMultiUsingInventoryItemCollectionViaPurchaseDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, inventoryItemInstance, prefetchPathToUse)

		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full M:N relationset</summary>
		Public Function GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(ByVal purchaseCostTypeInstance As IEntity) As Boolean
			' This uses the collection's limit and sort clauses, unpaged.
			Return GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(purchaseCostTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full M:N relationset</summary>
		Public Function GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(ByVal purchaseCostTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(purchaseCostTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full M:N relationset</summary>
		Public Function GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(ByVal purchaseCostTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			'Transaction related code
			If Not MyBase.SuppressClearInGetMulti Then
				' Contents are replaced unless SuppressClearInGetMulti is set.
				Me.Clear()
			End If

			Dim dao As PurchaseDAO = DAOFactory.CreatePurchaseDAO()
			' Purchases are reached through purchase cost rows of the given cost type.
			Return dao.GetMultiUsingPurchaseCostTypeCollectionViaPurchaseCost(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, purchaseCostTypeInstance, pageNumber, pageSize)

		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full M:N relationset</summary>
		Public Function GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(ByVal purchaseCostTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The prefetch path is passed on, and paging is not available on this route.
			Return GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(purchaseCostTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full M:N relationset</summary>
		Public Overridable Function GetMultiManyToManyUsingPurchaseCostTypeCollectionViaPurchaseCost(ByVal purchaseCostTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			'Transaction related code
			If Not MyBase.SuppressClearInGetMulti Then
				' This is the same clear rule, applied before the prefetch fetch.
				Me.Clear()
			End If

			Dim dao As PurchaseDAO = DAOFactory.CreatePurchaseDAO()
			Return dao.GetMultiUsingPurchaseCostTypeCollectionViaPurchaseCost(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, purchaseCostTypeInstance, prefetchPathToUse)

		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full M:N relationset</summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(ByVal vendorInstance As IEntity) As Boolean
			' This uses the collection's limit and sort clauses, unpaged.
			Return GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full M:N relationset</summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full M:N relationset</summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			'Transaction related code
			If Not MyBase.SuppressClearInGetMulti Then
				' Contents are replaced unless SuppressClearInGetMulti is set.
				Me.Clear()
			End If

			Dim dao As PurchaseDAO = DAOFactory.CreatePurchaseDAO()
			' The vendor is matched through purchase cost rows, unlike GetMultiManyToOne, which
			' uses the purchase's own vendor relation.
			Return dao.GetMultiUsingVendorCollectionViaPurchaseCost(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, vendorInstance, pageNumber, pageSize)

		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full M:N relationset</summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The prefetch path is passed on, and paging is not available on this route.
			Return GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Method which takes care for the fetch of part of the complete set to load which entities are related with this entity, which makes up the full M:N relationset</summary>
		Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaPurchaseCost(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			'Transaction related code
			If Not MyBase.SuppressClearInGetMulti Then
				' This is the same clear rule, applied before the prefetch fetch.
				Me.Clear()
			End If

			Dim dao As PurchaseDAO = DAOFactory.CreatePurchaseDAO()
			Return dao.GetMultiUsingVendorCollectionViaPurchaseCost(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, vendorInstance, prefetchPathToUse)

		End Function



		''' <summary>Creates a datatable with the entities in this collection</summary>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			' No relations and paging 0, 0, so only purchase fields can be used in the filter and
			' sort.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Creates a datatable with the entities in this collection</summary>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' Relations allow filtering or sorting on joined entities. Paging stays 0, 0.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Creates a datatable with the entities in this collection</summary>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' This method is Shared, so it uses no collection instance. No transaction is passed,
			' which means the table is read outside any transaction a collection may hold.
			Dim dao As PurchaseDAO = DAOFactory.CreatePurchaseDAO()
			' The DAO takes its arguments in a different order from this method: limit, sort, then
			' filter. Keep that order when editing, because filter and sort have different types,
			' but the relations and paging arguments follow positionally.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in this CollectionClass object an aggregate value over the whole set. The value to aggregate is the field with index specified with parameter fieldIndex and the aggregate function to apply is passed in the paramter aggregateToApply. The only aggregate function which does not work on a field is the Count function. For this function you can pass in any field and the value returned will be the amount of rows in the resultset which are not Null for the field passed in.</summary>
		''' <param name="fieldIndex">Index of the field to aggregate upon. Pass in any field for Count function.</param>
		''' <param name="aggregateToApply">Aggregate function to apply.</param>
		''' <returns>the aggregate value calculated</returns>
		Public Function GetScalar(ByVal fieldIndex As PurchaseFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' The field's own expression is kept, with no filter, relations or grouping, so the
			' aggregate runs over all purchases.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves in this CollectionClass object an aggregate value base on the expression passed in. This method is mainly useful for aggregates which use more complex expressions than single fields.</summary>
		''' <param name="expressionToExecute">Scalar expression to execute.</param>
		''' <returns>the aggregate value calculated</returns>
		Public Function GetScalar(ByVal fieldIndex As PurchaseFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			' Without a filter, relations or grouping, the aggregate still covers every purchase
			' row.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves in this CollectionClass object an aggregate value over the whole set retrieved using the passed in <i>Filter</i>. The value to aggregate is the field with index specified with parameter fieldIndex and the aggregate function to apply is passed in the paramter aggregateToApply. The only aggregate function which does not work on a field is the Count function. For this function you can pass in any field and the value returned will be the amount of rows in the resultset which are not Null for the field passed in.<br/><br/></summary>
		''' <param name="fieldIndex">Index of the field to aggregate upon. Pass in any field for Count function.</param>
		''' <param name="aggregateToApply">Aggregate function to apply.</param>
		''' <param name="Filter">Filter to filter out which rows are to be aggregated upon. If no filter is needed, pass in Nothing.</param>
		''' <returns>the aggregate value calculated</returns>
		Public Function GetScalar(ByVal fieldIndex As PurchaseFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			' The filter may only reference purchase fields, because no relations are supplied.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Retrieves in this CollectionClass object an aggregate value over the whole set retrieved using the passed in <i>Filter</i>, grouped by the passed in <i>groupByClause</i>. The value to aggregate is the field with index specified with parameter fieldIndex and the aggregate function to apply is passed in the paramter aggregateToApply. The only aggregate function which does not work on a field is the Count function. For this function you can pass in any field and the value returned will be the amount of rows in the resultset which are not Null for the field passed in.</summary>
		''' <param name="fieldIndex">Index of the field to aggregate upon. Pass in any field for Count function.</param>
		''' <param name="aggregateToApply">Aggregate function to apply.</param>
		''' <param name="Filter">Filter to filter out which rows are to be aggregated upon. If no filter is needed, pass in Nothing.</param>
		''' <returns>the aggregate value calculated</returns>
		Public Function GetScalar(ByVal fieldIndex As PurchaseFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' Relations are passed as Nothing, so the filter and group-by must stay within
			' purchase fields.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Retrieves in this CollectionClass object an aggregate value over the whole set retrieved using the passed in <i>Filter</i>, including only those relations which are in <i>relations</i>. The value to aggregate is the field with index specified with parameter fieldIndex and the aggregate function to apply is passed in the paramter aggregateToApply. The only aggregate function which does not work on a field is the Count function. For this function you can pass in any field and the value returned will be the amount of rows in the resultset which are not Null for the field passed in. This method provides the funtionality to create 'report' like queries. A sample: "Give me the sum of money transfers I did per year and month". This will be something like sum(Amount) with field index of AmountFieldIndex using a filter which should select only my moneytransfers and with a groupByClause which specifies GROUP BY Year, Month with the relations set so the entity used in the fieldIndex (in this SumOfMoneyTransfer sample the entity holding the Amount field) can be joined to the entity holding the Year and Month fields (yes we're talking about mappings here ;)). </summary>
		''' <param name="fieldIndex">Index of the field to aggregate upon. Pass in any field for Count function.</param>
		''' <param name="aggregateToApply">Aggregate function to apply.</param>
		''' <param name="Filter">Filter to filter out which rows are to be aggregated upon. If no filter is needed, pass in Nothing.</param>
		''' <param name="relations">RelationCollection with the relations necessary to define a join between the entity used in the expression and the ones used in the Filter and/or sort clauses and/or group by clauses. If no relations are necessary, pass in Nothing.</param>
		''' <returns>the aggregate value calculated</returns>
		Public Overridable Function GetScalar(ByVal fieldIndex As PurchaseFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' The query selects exactly one field, so the DAO returns a single scalar per call.
			' With a group-by clause, the value returned still comes from this one field.
			Dim fields As New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' Replace the field's expression only when it has none or the caller passed one.
			' Passing Nothing therefore keeps any expression the created field already carries,
			' instead of wiping it.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' The aggregate follows the same rule. AggregateFunction.None from the caller keeps
			' the field's existing aggregate, and any other value overrides it. For example, if
			' the field already has Sum, passing None leaves Sum, while passing Count makes it
			' Count.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If

			Dim dao As PurchaseDAO = DAOFactory.CreatePurchaseDAO()
			' The scalar is computed in MyBase.Transaction when one is active, so it can see
			' uncommitted changes made in that same transaction.
			Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
		End Function


		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Base-class code that needs a DAO calls this, so it gets a PurchaseDAO rather than a
			' generic one.
			Return DAOFactory.CreatePurchaseDAO()
		End Function

		''' <summary>Creates a new Transaction object</summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' The base class calls this to start a transaction. The isolation level and name are
			' passed through unchanged.
			Return New Transaction(levelOfIsolation, name)
		End Function


#End Region

	End Class
End Namespace
