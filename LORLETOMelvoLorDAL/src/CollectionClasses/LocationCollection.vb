Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Data
Imports System.Runtime.Serialization
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace CollectionClasses
	''' <summary>Collection class for holding LocationEntity objects. </summary>
	<Serializable()> _
	Public Class LocationCollection
		Inherits EntityCollectionBase(Of LocationEntity)

#Region "Class Constructors"
		''' <summary>CTor. Creates a new, empty collection</summary>
		Public Sub New()
			' Every fetch into this collection builds its entities with this factory, unless a
			' different one is given to the constructor that takes an IEntityFactory.
			MyBase.New(New LocationEntityFactory())
		End Sub

		''' <summary>CTor.</summary>
		''' <param name="initialContents">The initial contents of this collection</param>
		Public Sub New(ByVal initialContents As IList(Of LocationEntity))
			' The base constructor runs first, so the factory is in place before any entity is
			' added.
			MyBase.New(New LocationEntityFactory())
			' The collection starts out holding the given entities rather than the result of a
			' database fetch.
			Me.AddRange(initialContents)
		End Sub

		''' <summary>CTor. Creates a new, empty collection using the passed in IEntityFactory</summary>
		''' <param name="entityFactoryToUse">The IEntityFactory to use for creating new EntityBase instances in the collection or materialization</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' This factory is also handed to each DAO call below through EntityFactoryToUse, so
			' fetched rows are built as whatever type it creates.
			MyBase.New(entityFactoryToUse)
		End Sub
		
		''' <summary>Protected constructor for deserialization.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' Needed because the class is marked Serializable and the base restores its state from
			' info. It is protected so that only deserialization reaches it.
			MyBase.New(info, context)
		End Sub
#End Region

#Region "Methods for prefetching"
		''' <summary>Performs the prefetch logic for this collection of LocationEntity objects.</summary>
		''' <param name="assetStatusInstance">AssetStatusEntity instance used as parameter for the associated Prefetch Method of AssetStatusCollectionViaAsset.</param>
		''' <remarks>Uses GetMultiUsingAssetStatusCollectionViaAsset which uses the Asset intermediate table to lookup the associated collection.</remarks>
		Public Function GetMultiManyToManyUsingAssetStatusCollectionViaAsset(ByVal assetStatusInstance As IEntity) As Boolean
			' Uses this collection's own MaxNumberOfItemsToReturn and SortClauses, so set those
			' properties before calling if the limit or the order matters. Both page arguments are
			' 0, which the library reads as no paging.
			Return Me.GetMultiManyToManyUsingAssetStatusCollectionViaAsset(assetStatusInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
	
		''' <summary>Performs the prefetch logic for this collection of LocationEntity objects.</summary>
		''' <param name="assetStatusInstance">AssetStatusEntity instance used as parameter for the associated Prefetch Method of AssetStatusCollectionViaAsset.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <remarks>Uses GetMultiUsingAssetStatusCollectionViaAsset which uses the Asset intermediate table to lookup the associated collection.</remarks>
		Public Function GetMultiManyToManyUsingAssetStatusCollectionViaAsset(ByVal assetStatusInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Same as the paged overload with page number and page size of 0, so the whole
			' filtered set up to the item limit is read.
			Return Me.GetMultiManyToManyUsingAssetStatusCollectionViaAsset(assetStatusInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
	
		''' <summary>Performs the prefetch logic for this collection of LocationEntity objects.</summary>
		''' <param name="assetStatusInstance">AssetStatusEntity instance used as parameter for the associated Prefetch Method of AssetStatusCollectionViaAsset.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="pageNumber">Page to get</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <remarks>Uses GetMultiUsingAssetStatusCollectionViaAsset which uses the Asset intermediate table to lookup the associated collection.</remarks>
		Public Function GetMultiManyToManyUsingAssetStatusCollectionViaAsset(ByVal assetStatusInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Without the clear, fetched locations would be added after whatever the collection
			' already holds. Set SuppressClearInGetMulti to gather the results of several calls in
			' one collection.
			If(Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			' A new DAO is created on every call, and none is kept on the collection.
			Dim dao As LocationDAO = DAOFactory.CreateLocationDAO()
			' The DAO fills this instance in place and passes the collection's Transaction, so the
			' read takes part in that transaction when one is set. Locations are chosen through
			' the Asset table by their link to assetStatusInstance.
			Return dao.GetMultiUsingAssetStatusCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, assetStatusInstance, pageNumber, pageSize)
		End Function
	
		''' <summary>Performs the prefetch logic for this collection of LocationEntity objects.</summary>
		''' <param name="assetStatusInstance">AssetStatusEntity instance used as parameter for the associated Prefetch Method of AssetStatusCollectionViaAsset.</param>
		''' <param name="prefetchPathToUse">The path defining the graph of related entities to prefetch. This is an object of type <i>IPrefetchPath</i>.</param>
		''' <remarks>Uses GetMultiUsingAssetStatusCollectionViaAsset which uses the Asset intermediate table to lookup the associated collection.</remarks>
		Public Function GetMultiManyToManyUsingAssetStatusCollectionViaAsset(ByVal assetStatusInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Routes to the prefetch path overload, not the paged one, so this form cannot page.
			Return Me.GetMultiManyToManyUsingAssetStatusCollectionViaAsset(assetStatusInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs the prefetch logic for this collection of LocationEntity objects.</summary>
		''' <param name="assetStatusInstance">AssetStatusEntity instance used as parameter for the associated Prefetch Method of AssetStatusCollectionViaAsset.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="prefetchPathToUse">The path defining the graph of related entities to prefetch. This is an object of type <i>IPrefetchPath</i>.</param>
		''' <remarks>Uses GetMultiUsingAssetStatusCollectionViaAsset which uses the Asset intermediate table to lookup the associated collection.</remarks>
		Public Overridable Function GetMultiManyToManyUsingAssetStatusCollectionViaAsset(ByVal assetStatusInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Same clearing rule as the paged overload. The prefetch path also loads the related
			' entities into the fetched locations.
			If(Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As LocationDAO = DAOFactory.CreateLocationDAO()
			' The prefetch path form of the DAO call takes no page arguments; only the item limit
			' bounds the result.
			Return dao.GetMultiUsingAssetStatusCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, assetStatusInstance, prefetchPathToUse)
		End Function

	
		''' <summary>Performs the prefetch logic for this collection of LocationEntity objects.</summary>
		''' <param name="assetTypeInstance">AssetTypeEntity instance used as parameter for the associated Prefetch Method of AssetTypeCollectionViaAsset.</param>
		''' <remarks>Uses GetMultiUsingAssetTypeCollectionViaAsset which uses the Asset intermediate table to lookup the associated collection.</remarks>
		Public Function GetMultiManyToManyUsingAssetTypeCollectionViaAsset(ByVal assetTypeInstance As IEntity) As Boolean
			' Same defaults as the asset status overloads: the collection's limit and sort, with
			' no paging.
			Return Me.GetMultiManyToManyUsingAssetTypeCollectionViaAsset(assetTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
	
		''' <summary>Performs the prefetch logic for this collection of LocationEntity objects.</summary>
		''' <param name="assetTypeInstance">AssetTypeEntity instance used as parameter for the associated Prefetch Method of AssetTypeCollectionViaAsset.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <remarks>Uses GetMultiUsingAssetTypeCollectionViaAsset which uses the Asset intermediate table to lookup the associated collection.</remarks>
		Public Function GetMultiManyToManyUsingAssetTypeCollectionViaAsset(ByVal assetTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return Me.GetMultiManyToManyUsingAssetTypeCollectionViaAsset(assetTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
	
		''' <summary>Performs the prefetch logic for this collection of LocationEntity objects.</summary>
		''' <param name="assetTypeInstance">AssetTypeEntity instance used as parameter for the associated Prefetch Method of AssetTypeCollectionViaAsset.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="pageNumber">Page to get</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <remarks>Uses GetMultiUsingAssetTypeCollectionViaAsset which uses the Asset intermediate table to lookup the associated collection.</remarks>
		Public Function GetMultiManyToManyUsingAssetTypeCollectionViaAsset(ByVal assetTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clears first unless SuppressClearInGetMulti is set, as in every fetch in this
			' region.
			If(Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As LocationDAO = DAOFactory.CreateLocationDAO()
			' Locations are chosen through the Asset table by their link to assetTypeInstance,
			' using the collection's Transaction.
			Return dao.GetMultiUsingAssetTypeCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, assetTypeInstance, pageNumber, pageSize)
		End Function
	
		''' <summary>Performs the prefetch logic for this collection of LocationEntity objects.</summary>
		''' <param name="assetTypeInstance">AssetTypeEntity instance used as parameter for the associated Prefetch Method of AssetTypeCollectionViaAsset.</param>
		''' <param name="prefetchPathToUse">The path defining the graph of related entities to prefetch. This is an object of type <i>IPrefetchPath</i>.</param>
		''' <remarks>Uses GetMultiUsingAssetTypeCollectionViaAsset which uses the Asset intermediate table to lookup the associated collection.</remarks>
		Public Function GetMultiManyToManyUsingAssetTypeCollectionViaAsset(ByVal assetTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch path form with the collection's limit and sort; no paging.
			Return Me.GetMultiManyToManyUsingAssetTypeCollectionViaAsset(assetTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs the prefetch logic for this collection of LocationEntity objects.</summary>
		''' <param name="assetTypeInstance">AssetTypeEntity instance used as parameter for the associated Prefetch Method of AssetTypeCollectionViaAsset.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="prefetchPathToUse">The path defining the graph of related entities to prefetch. This is an object of type <i>IPrefetchPath</i>.</param>
		''' <remarks>Uses GetMultiUsingAssetTypeCollectionViaAsset which uses the Asset intermediate table to lookup the associated collection.</remarks>
		Public Overridable Function GetMultiManyToManyUsingAssetTypeCollectionViaAsset(ByVal assetTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If(Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As LocationDAO = DAOFactory.CreateLocationDAO()
			' No page arguments here, only the item limit.
			Return dao.GetMultiUsingAssetTypeCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, assetTypeInstance, prefetchPathToUse)
		End Function

	
		''' <summary>Performs the prefetch logic for this collection of LocationEntity objects.</summary>
		''' <param name="manufacturerInstance">ManufacturerEntity instance used as parameter for the associated Prefetch Method of ManufacturerCollectionViaAsset.</param>
		''' <remarks>Uses GetMultiUsingManufacturerCollectionViaAsset which uses the Asset intermediate table to lookup the associated collection.</remarks>
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaAsset(ByVal manufacturerInstance As IEntity) As Boolean
			' Uses the collection's limit and sort, and passes 0 for both page arguments.
			Return Me.GetMultiManyToManyUsingManufacturerCollectionViaAsset(manufacturerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
	
		''' <summary>Performs the prefetch logic for this collection of LocationEntity objects.</summary>
		''' <param name="manufacturerInstance">ManufacturerEntity instance used as parameter for the associated Prefetch Method of ManufacturerCollectionViaAsset.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <remarks>Uses GetMultiUsingManufacturerCollectionViaAsset which uses the Asset intermediate table to lookup the associated collection.</remarks>
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaAsset(ByVal manufacturerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return Me.GetMultiManyToManyUsingManufacturerCollectionViaAsset(manufacturerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
	
		''' <summary>Performs the prefetch logic for this collection of LocationEntity objects.</summary>
		''' <param name="manufacturerInstance">ManufacturerEntity instance used as parameter for the associated Prefetch Method of ManufacturerCollectionViaAsset.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="pageNumber">Page to get</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <remarks>Uses GetMultiUsingManufacturerCollectionViaAsset which uses the Asset intermediate table to lookup the associated collection.</remarks>
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaAsset(ByVal manufacturerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Without the clear, results would be added to the current contents.
			If(Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As LocationDAO = DAOFactory.CreateLocationDAO()
			' Locations are linked through the Asset table to manufacturerInstance; the read uses
			' the collection's Transaction.
			Return dao.GetMultiUsingManufacturerCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, manufacturerInstance, pageNumber, pageSize)
		End Function
	
		''' <summary>Performs the prefetch logic for this collection of LocationEntity objects.</summary>
		''' <param name="manufacturerInstance">ManufacturerEntity instance used as parameter for the associated Prefetch Method of ManufacturerCollectionViaAsset.</param>
		''' <param name="prefetchPathToUse">The path defining the graph of related entities to prefetch. This is an object of type <i>IPrefetchPath</i>.</param>
		''' <remarks>Uses GetMultiUsingManufacturerCollectionViaAsset which uses the Asset intermediate table to lookup the associated collection.</remarks>
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaAsset(ByVal manufacturerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return Me.GetMultiManyToManyUsingManufacturerCollectionViaAsset(manufacturerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs the prefetch logic for this collection of LocationEntity objects.</summary>
		''' <param name="manufacturerInstance">ManufacturerEntity instance used as parameter for the associated Prefetch Method of ManufacturerCollectionViaAsset.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="prefetchPathToUse">The path defining the graph of related entities to prefetch. This is an object of type <i>IPrefetchPath</i>.</param>
		''' <remarks>Uses GetMultiUsingManufacturerCollectionViaAsset which uses the Asset intermediate table to lookup the associated collection.</remarks>
		Public Overridable Function GetMultiManyToManyUsingManufacturerCollectionViaAsset(ByVal manufacturerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If(Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As LocationDAO = DAOFactory.CreateLocationDAO()
			' The prefetch path variant has no paging.
			Return dao.GetMultiUsingManufacturerCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, manufacturerInstance, prefetchPathToUse)
		End Function

	
		''' <summary>Performs the prefetch logic for this collection of LocationEntity objects.</summary>
		''' <param name="vendorInstance">VendorEntity instance used as parameter for the associated Prefetch Method of VendorCollectionViaAsset.</param>
		''' <remarks>Uses GetMultiUsingVendorCollectionViaAsset which uses the Asset intermediate table to lookup the associated collection.</remarks>
		Public Function GetMultiManyToManyUsingVendorCollectionViaAsset(ByVal vendorInstance As IEntity) As Boolean
			' Uses the collection's limit and sort, and passes 0 for both page arguments.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaAsset(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
	
		''' <summary>Performs the prefetch logic for this collection of LocationEntity objects.</summary>
		''' <param name="vendorInstance">VendorEntity instance used as parameter for the associated Prefetch Method of VendorCollectionViaAsset.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <remarks>Uses GetMultiUsingVendorCollectionViaAsset which uses the Asset intermediate table to lookup the associated collection.</remarks>
		Public Function GetMultiManyToManyUsingVendorCollectionViaAsset(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return Me.GetMultiManyToManyUsingVendorCollectionViaAsset(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
	
		''' <summary>Performs the prefetch logic for this collection of LocationEntity objects.</summary>
		''' <param name="vendorInstance">VendorEntity instance used as parameter for the associated Prefetch Method of VendorCollectionViaAsset.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="pageNumber">Page to get</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <remarks>Uses GetMultiUsingVendorCollectionViaAsset which uses the Asset intermediate table to lookup the associated collection.</remarks>
		Public Function GetMultiManyToManyUsingVendorCollectionViaAsset(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Without the clear, results would be added to the current contents.
			If(Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As LocationDAO = DAOFactory.CreateLocationDAO()
			' Locations are linked through the Asset table to vendorInstance; the read uses the
			' collection's Transaction.
			Return dao.GetMultiUsingVendorCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
		End Function
	
		''' <summary>Performs the prefetch logic for this collection of LocationEntity objects.</summary>
		''' <param name="vendorInstance">VendorEntity instance used as parameter for the associated Prefetch Method of VendorCollectionViaAsset.</param>
		''' <param name="prefetchPathToUse">The path defining the graph of related entities to prefetch. This is an object of type <i>IPrefetchPath</i>.</param>
		''' <remarks>Uses GetMultiUsingVendorCollectionViaAsset which uses the Asset intermediate table to lookup the associated collection.</remarks>
		Public Function GetMultiManyToManyUsingVendorCollectionViaAsset(ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return Me.GetMultiManyToManyUsingVendorCollectionViaAsset(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs the prefetch logic for this collection of LocationEntity objects.</summary>
		''' <param name="vendorInstance">VendorEntity instance used as parameter for the associated Prefetch Method of VendorCollectionViaAsset.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="prefetchPathToUse">The path defining the graph of related entities to prefetch. This is an object of type <i>IPrefetchPath</i>.</param>
		''' <remarks>Uses GetMultiUsingVendorCollectionViaAsset which uses the Asset intermediate table to lookup the associated collection.</remarks>
		Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaAsset(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If(Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As LocationDAO = DAOFactory.CreateLocationDAO()
			' The prefetch path variant has no paging.
			Return dao.GetMultiUsingVendorCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, prefetchPathToUse)
		End Function

#End Region
	
#Region "Custom Methods"

		''' <summary>Retrieves all entities of type 'LocationEntity' directly into a DataTable, which is not typed.</summary>
		''' <param name="selectFilter">A predicate to filter the entities to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">ISortExpression object to specify the sort definitions, i.e. sorting and paging.</param>
		''' <remarks>Use this method if you want to retrieve a datatable directly instead of using entity objects.</remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			' Shared, so no collection instance and no collection Transaction are involved. The
			' query runs outside any transaction held by a LocationCollection.
			Return LocationCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Retrieves all entities of type 'LocationEntity' directly into a DataTable, which is not typed.</summary>
		''' <param name="selectFilter">A predicate to filter the entities to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">ISortExpression object to specify the sort definitions, i.e. sorting and paging.</param>
		''' <param name="relations">Relations object which is used to determine relations. Construct these objects with RelationFactory classes. If not used, specify Nothing.</param>
		''' <remarks>Use this method if you want to retrieve a datatable directly instead of using entity objects.</remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' Equivalent to the full overload with page number and page size of 0.
			Return LocationCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Retrieves all entities of type 'LocationEntity' directly into a DataTable, which is not typed.</summary>
		''' <param name="selectFilter">A predicate to filter the entities to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">ISortExpression object to specify the sort definitions, i.e. sorting and paging.</param>
		''' <param name="relations">Relations object which is used to determine relations. Construct these objects with RelationFactory classes. If not used, specify Nothing.</param>
		''' <param name="pageNumber">Page to get</param>
		''' <param name="pageSize">Page size of the result page</param>
		''' <remarks>Use this method if you want to retrieve a datatable directly instead of using entity objects</remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Dim dao As LocationDAO = DAOFactory.CreateLocationDAO()
			' The DAO takes the limit and sort ahead of the filter, an order that differs from
			' this method's parameters.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Calculates aggregate value(s) over all entities in the database of type 'LocationEntity' directly and returns them as scalar values. No entities are retrieved.</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate to</param>
		''' <param name="aggregateToApply">Aggregate function to apply</param>
		Public Function GetScalar(ByVal fieldIndex As LocationFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' With no filter, the aggregate covers every Location row in the database, not only
			' the entities held in this collection.
			Return Me.GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Calculates aggregate value(s) over all entities in the database of type 'LocationEntity' directly and returns them as scalar values. No entities are retrieved.</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate to</param>
		''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <param name="expressionToExecute">An expression which should be executed in the aggregate query.</param>
		Public Function GetScalar(ByVal fieldIndex As LocationFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			' In the signature, the expression comes before the aggregate, even though the
			' parameter docs list them the other way round.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Calculates aggregate value(s) over all entities in the database of type 'LocationEntity' directly and returns them as scalar values. No entities are retrieved.</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate to</param>
		''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <param name="expressionToExecute">An expression which should be executed in the aggregate query.</param>
		''' <param name="Filter">Predicate filter to apply to the query.</param>
		Public Function GetScalar(ByVal fieldIndex As LocationFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function
		
		''' <summary>Calculates aggregate value(s) over all entities in the database of type 'LocationEntity' directly and returns them as scalar values. No entities are retrieved.</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate to</param>
		''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <param name="expressionToExecute">An expression which should be executed in the aggregate query.</param>
		''' <param name="Filter">Predicate filter to apply to the query.</param>
		''' <param name="groupByClause">Group-By information to impose aggregate grouping.</param>
		Public Function GetScalar(ByVal fieldIndex As LocationFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' relations goes in as Nothing, so a Filter on fields of other entities needs the
			' six-argument overload to add the joins.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function
		
		''' <summary>Calculates aggregate value(s) over all entities in the database of type 'LocationEntity' directly and returns them as scalar values. No entities are retrieved.</summary>
		''' <param name="fieldIndex">Index of the field to apply the aggregate to</param>
		''' <param name="aggregateToApply">Aggregate function to apply</param>
		''' <param name="expressionToExecute">An expression which should be executed in the aggregate query.</param>
		''' <param name="Filter">Predicate filter to apply to the query.</param>
		''' <param name="relations">Specifies the relations to specify extra join statements.</param>
		''' <param name="groupByClause">Group-By information to impose aggregate grouping.</param>
		Public Overridable Function GetScalar(ByVal fieldIndex As LocationFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' A single field, so each call aggregates exactly one column.
			Dim fields As IEntityFields = New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' If the created field already carries an expression, a passed expression replaces it
			' and Nothing leaves it in place. Nothing therefore cannot remove an expression the
			' field arrives with.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' Same rule for the aggregate. If the field arrives set to Sum and None is passed, it
			' still sums. If Count is passed, it counts.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As LocationDAO = DAOFactory.CreateLocationDAO()
			' The query runs in the collection's Transaction. Filter, relations and groupByClause
			' are passed through unchanged, so Nothing means no filter, no extra joins or no
			' grouping.
			Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function

#End Region

		''' <summary>Creates the DAO instance responsible for retrieving entities in this collection.</summary>
		''' <returns>the requested IDao instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Supplies the DAO that the base class uses for its inherited operations on Location
			' rows.
			Return DAOFactory.CreateLocationDAO()
		End Function

		''' <summary>CreateTransaction creates a new instance of the Transaction object.</summary>
		''' <param name="levelOfIsolation">IsolationLevel</param>
		''' <param name="name">Name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Transactions started through this collection use the project's Transaction class
			' with the given isolation level and name.
			Return New Transaction(levelOfIsolation, name)
		End Function

	End Class
End Namespace
