' Holds a typed list of manufacturer entities and fills it from the database through a
' ManufacturerDAO that is created fresh on each call. Each many-to-many fetch family picks
' manufacturers linked to one given entity: asset status, asset type, location or vendor through
' Asset, and category or unit of measurement through InventoryItem. In each family the shorter
' overloads fill in the collection's own MaxNumberOfItemsToReturn and SortClauses, or zeros for
' page number and size, and then call the full form. Every full form clears the list unless
' SuppressClearInGetMulti is set, then hands the DAO the current Transaction, the collection
' itself and EntityFactoryToUse. The shared GetMultiAsDataTable returns rows without using any
' instance, and GetScalar builds a one-field query for aggregates.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace CollectionClasses

	''' <summary>Collection class for storing and retrieving collections of ManufacturerEntity</summary>
	<Serializable()> _
	Public Class ManufacturerCollection
		Inherits EntityCollectionBase(Of ManufacturerEntity)

#Region "Class Member Declarations"
#End Region		
		
		''' <summary>CTor</summary>
		Public Sub New()
			' The default factory makes each member a ManufacturerEntity; fetches pass it to the
			' DAO as EntityFactoryToUse, so it decides which entity instances fetched rows become.
			MyBase.New(New ManufacturerEntityFactory())
		End Sub
		
		''' <summary>CTor</summary>
		Public Sub New(initialContents As IList(Of ManufacturerEntity))
			' The base is built with the default factory first, and then AddRange copies the given
			' entities in, so the collection starts with them in list order.
			MyBase.New(New ManufacturerEntityFactory())
			Me.AddRange(initialContents)
		End Sub
		
        ''' <summary>CTor</summary>
		Public Sub New(entityFactoryToUse As IEntityFactory)
			' A caller-supplied factory replaces the default; every later fetch hands it to the
			' DAO through EntityFactoryToUse, so it changes the instances that fetched rows
			' produce.
			MyBase.New(entityFactoryToUse)
		End Sub
	
		''' <summary> CTor, for memberwise cloning</summary>
		Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
			' Serialization constructor: the base restores the collection's state from info, and
			' being Protected it is reachable only from serialization and subclasses.
			MyBase.New(info, context)
		End Sub

#Region "Custom Collection Traversal Code"
#End Region

#Region "Custom CollectionBase code"

		''' <summary>
		''' Reads MaxNumberOfItemsToReturn and SortClauses at call time; for example, after setting
		''' MaxNumberOfItemsToReturn to 50 this call forwards (assetStatusInstance, 50, SortClauses,
		''' 0, 0) to the paging form.
		''' </summary>
		Public Function GetMultiManyToManyUsingAssetStatusCollectionViaAsset(assetStatusInstance As IEntity) As Boolean
				return GetMultiManyToManyUsingAssetStatusCollectionViaAsset(assetStatusInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function 
	
		''' <summary>
		''' Lets the caller override limit and sort for this call only; the collection's own
		''' properties are left unchanged and the page values stay 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingAssetStatusCollectionViaAsset(assetStatusInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
				return GetMultiManyToManyUsingAssetStatusCollectionViaAsset(assetStatusInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Clear runs before the DAO call so the result replaces earlier members; with
		''' SuppressClearInGetMulti set, new rows join whatever is already held. The DAO's Boolean
		''' result is returned unchanged.
		''' </summary>
		Public Function GetMultiManyToManyUsingAssetStatusCollectionViaAsset(assetStatusInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
				Dim dao As ManufacturerDAO = DAOFactory.CreateManufacturerDAO()
				return dao.GetMultiUsingAssetStatusCollectionViaAsset(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, assetStatusInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Routes to the four-argument prefetch form rather than the paging form, so a prefetch
		''' path and page values cannot be combined through these overloads.
		''' </summary>
		Public Function GetMultiManyToManyUsingAssetStatusCollectionViaAsset(assetStatusInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
				return GetMultiManyToManyUsingAssetStatusCollectionViaAsset(assetStatusInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overridable, so a subclass can change how prefetch fetches run; it clears the list under
		''' the same rule as the paging form and builds a new DAO for the call.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingAssetStatusCollectionViaAsset(assetStatusInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
				Dim dao As ManufacturerDAO = DAOFactory.CreateManufacturerDAO()
				return dao.GetMultiUsingAssetStatusCollectionViaAsset(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, assetStatusInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Same chain as the asset status family, but the filtering entity is an asset type linked
		''' to manufacturers through Asset.
		''' </summary>
		Public Function GetMultiManyToManyUsingAssetTypeCollectionViaAsset(assetTypeInstance As IEntity) As Boolean
				return GetMultiManyToManyUsingAssetTypeCollectionViaAsset(assetTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function 
	
		Public Function GetMultiManyToManyUsingAssetTypeCollectionViaAsset(assetTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
				return GetMultiManyToManyUsingAssetTypeCollectionViaAsset(assetTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Calls the DAO's asset-type method with the same argument order as the asset-status
		''' version: transaction, target collection, limit, sort, factory, related entity, page
		''' values.
		''' </summary>
		Public Function GetMultiManyToManyUsingAssetTypeCollectionViaAsset(assetTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
				Dim dao As ManufacturerDAO = DAOFactory.CreateManufacturerDAO()
				return dao.GetMultiUsingAssetTypeCollectionViaAsset(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, assetTypeInstance, pageNumber, pageSize)
		End Function

		Public Function GetMultiManyToManyUsingAssetTypeCollectionViaAsset(assetTypeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
				return GetMultiManyToManyUsingAssetTypeCollectionViaAsset(assetTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' The prefetch variant shares the clearing rule, so a suppressed clear also makes
		''' prefetched fetches append.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingAssetTypeCollectionViaAsset(assetTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
				Dim dao As ManufacturerDAO = DAOFactory.CreateManufacturerDAO()
				return dao.GetMultiUsingAssetTypeCollectionViaAsset(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, assetTypeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' The link here runs through InventoryItem rather than Asset, so a different DAO method
		''' does the join.
		''' </summary>
		Public Function GetMultiManyToManyUsingCategoryCollectionViaInventoryItem(categoryInstance As IEntity) As Boolean
				return GetMultiManyToManyUsingCategoryCollectionViaInventoryItem(categoryInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function 
	
		Public Function GetMultiManyToManyUsingCategoryCollectionViaInventoryItem(categoryInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
				return GetMultiManyToManyUsingCategoryCollectionViaInventoryItem(categoryInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Page number and page size go to the DAO as given; the shorter overloads above always
		''' send 0 for both.
		''' </summary>
		Public Function GetMultiManyToManyUsingCategoryCollectionViaInventoryItem(categoryInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
				Dim dao As ManufacturerDAO = DAOFactory.CreateManufacturerDAO()
				return dao.GetMultiUsingCategoryCollectionViaInventoryItem(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, categoryInstance, pageNumber, pageSize)
		End Function

		Public Function GetMultiManyToManyUsingCategoryCollectionViaInventoryItem(categoryInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
				return GetMultiManyToManyUsingCategoryCollectionViaInventoryItem(categoryInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overridable prefetch form for the category link; a new DAO instance is created here too,
		''' so no DAO state carries over between fetches.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCategoryCollectionViaInventoryItem(categoryInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
				Dim dao As ManufacturerDAO = DAOFactory.CreateManufacturerDAO()
				return dao.GetMultiUsingCategoryCollectionViaInventoryItem(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, categoryInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Location family: same defaults as the others, with the collection's current limit and
		''' sort and zeros for paging.
		''' </summary>
		Public Function GetMultiManyToManyUsingLocationCollectionViaAsset(locationInstance As IEntity) As Boolean
				return GetMultiManyToManyUsingLocationCollectionViaAsset(locationInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function 
	
		Public Function GetMultiManyToManyUsingLocationCollectionViaAsset(locationInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
				return GetMultiManyToManyUsingLocationCollectionViaAsset(locationInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Clear happens before the DAO is created, so if DAOFactory or the query throws, the
		''' collection has already lost its earlier members unless clearing is suppressed.
		''' </summary>
		Public Function GetMultiManyToManyUsingLocationCollectionViaAsset(locationInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
				Dim dao As ManufacturerDAO = DAOFactory.CreateManufacturerDAO()
				return dao.GetMultiUsingLocationCollectionViaAsset(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, locationInstance, pageNumber, pageSize)
		End Function

		Public Function GetMultiManyToManyUsingLocationCollectionViaAsset(locationInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
				return GetMultiManyToManyUsingLocationCollectionViaAsset(locationInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		Public Overridable Function GetMultiManyToManyUsingLocationCollectionViaAsset(locationInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
				Dim dao As ManufacturerDAO = DAOFactory.CreateManufacturerDAO()
				return dao.GetMultiUsingLocationCollectionViaAsset(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, locationInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Unit-of-measurement family, linked through InventoryItem like the category family.
		''' </summary>
		Public Function GetMultiManyToManyUsingUnitOfMeasurementCollectionViaInventoryItem(unitOfMeasurementInstance As IEntity) As Boolean
				return GetMultiManyToManyUsingUnitOfMeasurementCollectionViaInventoryItem(unitOfMeasurementInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function 
	
		Public Function GetMultiManyToManyUsingUnitOfMeasurementCollectionViaInventoryItem(unitOfMeasurementInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
				return GetMultiManyToManyUsingUnitOfMeasurementCollectionViaInventoryItem(unitOfMeasurementInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Forwards to GetMultiUsingUnitOfMeasurementCollectionViaInventoryItem with the usual
		''' argument order and returns its Boolean result.
		''' </summary>
		Public Function GetMultiManyToManyUsingUnitOfMeasurementCollectionViaInventoryItem(unitOfMeasurementInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
				Dim dao As ManufacturerDAO = DAOFactory.CreateManufacturerDAO()
				return dao.GetMultiUsingUnitOfMeasurementCollectionViaInventoryItem(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, unitOfMeasurementInstance, pageNumber, pageSize)
		End Function

		Public Function GetMultiManyToManyUsingUnitOfMeasurementCollectionViaInventoryItem(unitOfMeasurementInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
				return GetMultiManyToManyUsingUnitOfMeasurementCollectionViaInventoryItem(unitOfMeasurementInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		Public Overridable Function GetMultiManyToManyUsingUnitOfMeasurementCollectionViaInventoryItem(unitOfMeasurementInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
				Dim dao As ManufacturerDAO = DAOFactory.CreateManufacturerDAO()
				return dao.GetMultiUsingUnitOfMeasurementCollectionViaInventoryItem(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, unitOfMeasurementInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Vendor family, linked through Asset; the overload pattern matches the other five
		''' families.
		''' </summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaAsset(vendorInstance As IEntity) As Boolean
				return GetMultiManyToManyUsingVendorCollectionViaAsset(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function 
	
		Public Function GetMultiManyToManyUsingVendorCollectionViaAsset(vendorInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
				return GetMultiManyToManyUsingVendorCollectionViaAsset(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingVendorCollectionViaAsset(vendorInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
				Dim dao As ManufacturerDAO = DAOFactory.CreateManufacturerDAO()
				return dao.GetMultiUsingVendorCollectionViaAsset(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
		End Function

		Public Function GetMultiManyToManyUsingVendorCollectionViaAsset(vendorInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
				return GetMultiManyToManyUsingVendorCollectionViaAsset(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Last overridable prefetch form; subclasses that change fetching should override all six
		''' of these to keep behaviour the same across families.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaAsset(vendorInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
				Dim dao As ManufacturerDAO = DAOFactory.CreateManufacturerDAO()
				return dao.GetMultiUsingVendorCollectionViaAsset(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, vendorInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Shared, so it uses no instance state: no transaction reaches the DAO, relations are
		''' Nothing and page number and size are 0.
		''' </summary>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As DataTable
				return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection) As DataTable
				return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>
		''' The DAO takes the filter after the limit and sort clauses, an order that differs from
		''' this method's parameters; keep that in mind when editing the call.
		''' </summary>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			Dim dao As ManufacturerDAO = DAOFactory.CreateManufacturerDAO()
			return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>
		''' Shortest form: no expression, filter, relations or grouping, so the aggregate runs over
		''' every manufacturer row the DAO can read.
		''' </summary>
		Public Function GetScalar(fieldIndex As ManufacturerFieldIndex, aggregateToApply As AggregateFunction) As Object
			return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		
		Public Function GetScalar(fieldIndex As ManufacturerFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
			return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		
		Public Function GetScalar(fieldIndex As ManufacturerFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate) As Object
			return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function
		
		''' <summary>
		''' Passes Nothing for relations, so a grouped scalar that needs joins must use the
		''' six-argument overload.
		''' </summary>
		Public Function GetScalar(fieldIndex As ManufacturerFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, groupByClause As IGroupByCollection) As Object
			return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function
		
		''' <summary>
		''' Builds a single-field projection so the query returns one value, and runs it within the
		''' collection's Transaction, unlike the shared GetMultiAsDataTable.
		''' </summary>
		Public Overridable Function GetScalar(fieldIndex As ManufacturerFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
			Dim fields As EntityFields = New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)

			' An expression already on the field is kept unless the caller supplies one: if the
			' field has E and Nothing is passed, E stays; if F is passed, F replaces it; if the
			' field has none, the argument is stored even when it is Nothing.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then 
				fields(0).ExpressionToApply = expressionToExecute 
			End If 

			' Same rule for aggregates: a field preset to Sum with None passed keeps Sum, while
			' passing Count replaces it; a field with None always takes the argument.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse Not aggregateToApply = AggregateFunction.None Then 
				fields(0).AggregateFunctionToApply = aggregateToApply 
			End If 

			Dim dao As ManufacturerDAO = DAOFactory.CreateManufacturerDAO()
			return dao.GetScalar(fields, Transaction, Filter, relations, groupByClause)
		End Function
		
		''' <summary>
		''' The base class calls this when it needs a DAO of its own, so it must return the
		''' manufacturer DAO to match this collection's entity type.
		''' </summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateManufacturerDAO()
		End Function
		
		''' <summary>
		''' Supplies the concrete Transaction type with the requested isolation level and name
		''' whenever the base class asks for a transaction.
		''' </summary>
		Protected overrides Function CreateTransaction(levelOfIsolation as System.Data.IsolationLevel, name as String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function
#End Region
	End Class
End Namespace
