' Two entity collections, one for cash accounts and one for categories, load entities into
' themselves, return query results as DataTables and compute single aggregate values, each through
' a DAO from DAOFactory. The short overloads fill in defaults and forward to a fuller overload,
' and only those fuller overloads create a DAO and run the query. A many-to-many fetch clears the
' collection first unless SuppressClearInGetMulti is set, then hands the DAO the collection
' itself, its Transaction and its EntityFactoryToUse so the DAO fills this instance. The Shared
' GetMultiAsDataTable overloads use no instance state, so they pass no transaction. GetScalar
' wraps one field in a one-element EntityFields set and merges the caller's expression and
' aggregate into it before the DAO runs the query.
Imports System
Imports System.Collections.Generic
Imports System.Runtime.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace CollectionClasses
	Partial Public Class CashAccountCollection 
		Inherits EntityCollectionBase(Of CashAccountEntity)
			
		
		''' <summary>
		''' Paged many-to-many fetch of cash accounts related to warehouseInstance through customer
		''' asset sales. The DAO receives Me, so results land in this collection rather than a new
		''' one, and its Boolean result is returned unchanged.
		''' </summary>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' When SuppressClearInGetMulti is set, entities already in the collection are left in
			' place and the fetch runs against the collection as it stands.
			If(Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			' A new DAO is created on every call, and none is kept in a field.
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO
			Return dao.GetMultiUsingWarehouseCollectionViaCustomerAssetSale(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, warehouseInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' With no limit or sort given, the collection's own MaxNumberOfItemsToReturn and
		''' SortClauses properties are forwarded. No parameter here shares those names, so they
		''' resolve to the properties.
		''' </summary>
		Public Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
				Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance, MaxNumberOfItemsToReturn, SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Because VB names are case-insensitive, maxNumberOfItemsToReturn and sortClauses here are
		''' the parameters and hide the properties of the same name. This variant takes a prefetch
		''' path instead of paging arguments and calls the DAO overload that accepts it.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If(Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO
			Return dao.GetMultiUsingWarehouseCollectionViaCustomerAssetSale(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, warehouseInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Forwards Nothing for relations and 0 and 0 for page number and page size.
		''' </summary>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>
		''' The DAO takes its arguments in a different order from this method: limit and sort first,
		''' then filter, then relations. Keep that order if this call is edited.
		''' </summary>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Each shorter GetScalar overload passes Nothing for every piece it lacks and forwards to
		''' the six-argument overload.
		''' </summary>
		Public Function GetScalar(ByVal fieldIndex As CashAccountFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		Public Function GetScalar(ByVal fieldIndex As CashAccountFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		Public Function GetScalar(ByVal fieldIndex As CashAccountFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>
		''' The group-by overload passes Nothing in the relations slot, which is the fifth argument,
		''' ahead of groupByClause.
		''' </summary>
		Public Function GetScalar(ByVal fieldIndex As CashAccountFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>
		''' The field created from fieldIndex may already carry an expression or aggregate, and the
		''' two checks below decide what survives. A caller's Nothing or AggregateFunction.None
		''' keeps the field's own setting, and any other value replaces it. Example: a field preset
		''' to Sum, called with None, stays Sum; called with Count, it becomes Count.
		''' </summary>
		Public Overridable Function GetScalar(ByVal fieldIndex As CashAccountFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			Dim dao As CashAccountDAO
			Dim fields As New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' If the field has no expression, the caller's value is assigned even when it is
			' Nothing, which leaves the field unchanged.
			If (CType(fields(0), IEntityFieldCore).ExpressionToApply Is Nothing) OrElse (Not expressionToExecute Is Nothing) Then
				CType(fields(0), IEntityFieldCore).ExpressionToApply = expressionToExecute
			End If
			If (CType(fields(0), IEntityFieldCore).AggregateFunctionToApply = AggregateFunction.None) OrElse (aggregateToApply <> AggregateFunction.None) Then
				CType(fields(0), IEntityFieldCore).AggregateFunctionToApply = aggregateToApply
			End If
			dao = DAOFactory.CreateCashAccountDAO
			' The query runs with this collection's Transaction, so it takes part in that
			' transaction when one is set.
			Return dao.GetScalar(fields, Transaction, Filter, relations, groupByClause)
		End Function

		''' <summary>
		''' Returns a fresh CashAccountDAO for the base class to use in its own operations.
		''' </summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateCashAccountDAO
		End Function

		''' <summary>
		''' Builds this project's Transaction type with the requested isolation level and name.
		''' </summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

	#Region "Custom Functionality"
	#End Region


    
	End Class
	''' <summary>
	''' Serializable, together with the protected constructor below, allows a CategoryCollection to
	''' be serialized and restored.
	''' </summary>
	<Serializable()> _
	Public Class CategoryCollection 
		Inherits EntityCollectionBase(Of CategoryEntity)
			
		''' <summary>
		''' CategoryEntityFactory makes fetched rows become CategoryEntity objects.
		''' </summary>
		Public Sub New()
			MyBase.New(new CategoryEntityFactory)
		End Sub

		''' <summary>
		''' The base is built with the default factory before the given entities are added.
		''' </summary>
		Public Sub New(ByVal initialContents As IList(Of CategoryEntity))
			MyBase.New(new CategoryEntityFactory)
			AddRange(initialContents)
		End Sub
		
		''' <summary>
		''' The supplied factory replaces CategoryEntityFactory for entities this collection
		''' creates.
		''' </summary>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			MyBase.New(entityFactoryToUse)			
		End Sub
			
		''' <summary>
		''' Deserialization constructor that the base class restores state from.
		''' </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub
			

		''' <summary>
		''' Category fetch through inventory items for one manufacturer. It uses the collection's
		''' current limit and sort and passes 0 and 0 for paging.
		''' </summary>
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaInventoryItem(manufacturerInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingManufacturerCollectionViaInventoryItem(manufacturerInstance, MaxNumberOfItemsToReturn, SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingManufacturerCollectionViaInventoryItem(manufacturerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingManufacturerCollectionViaInventoryItem(manufacturerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Fullest paged manufacturer overload: it clears the collection unless suppressed, then
		''' lets a new CategoryDAO fill it within the collection's Transaction.
		''' </summary>
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaInventoryItem(manufacturerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If(Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As CategoryDAO = DAOFactory.CreateCategoryDAO
			Return dao.GetMultiUsingManufacturerCollectionViaInventoryItem(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, manufacturerInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' The collection's MaxNumberOfItemsToReturn and SortClauses properties are forwarded with
		''' the prefetch path.
		''' </summary>
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaInventoryItem(manufacturerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
				Return GetMultiManyToManyUsingManufacturerCollectionViaInventoryItem(manufacturerInstance, MaxNumberOfItemsToReturn, SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Prefetch variant, with the same clear-then-fill sequence as the paged overload but no
		''' paging arguments.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingManufacturerCollectionViaInventoryItem(manufacturerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If(Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As CategoryDAO = DAOFactory.CreateCategoryDAO
			Return dao.GetMultiUsingManufacturerCollectionViaInventoryItem(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, manufacturerInstance, prefetchPathToUse)
		End Function


		''' <summary>
		''' Same pattern as the manufacturer fetch, but categories are matched through inventory
		''' items to unitOfMeasurementInstance.
		''' </summary>
		Public Function GetMultiManyToManyUsingUnitOfMeasurementCollectionViaInventoryItem(unitOfMeasurementInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingUnitOfMeasurementCollectionViaInventoryItem(unitOfMeasurementInstance, MaxNumberOfItemsToReturn, SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingUnitOfMeasurementCollectionViaInventoryItem(unitOfMeasurementInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingUnitOfMeasurementCollectionViaInventoryItem(unitOfMeasurementInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' The clear must come before the DAO call, because the DAO adds fetched entities to Me.
		''' </summary>
		Public Function GetMultiManyToManyUsingUnitOfMeasurementCollectionViaInventoryItem(unitOfMeasurementInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If(Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As CategoryDAO = DAOFactory.CreateCategoryDAO
			Return dao.GetMultiUsingUnitOfMeasurementCollectionViaInventoryItem(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, unitOfMeasurementInstance, pageNumber, pageSize)
		End Function

		Public Function GetMultiManyToManyUsingUnitOfMeasurementCollectionViaInventoryItem(unitOfMeasurementInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
				Return GetMultiManyToManyUsingUnitOfMeasurementCollectionViaInventoryItem(unitOfMeasurementInstance, MaxNumberOfItemsToReturn, SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Prefetch variant for unit of measurement. Here the parameters hide the properties of the
		''' same names.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingUnitOfMeasurementCollectionViaInventoryItem(unitOfMeasurementInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If(Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As CategoryDAO = DAOFactory.CreateCategoryDAO
			Return dao.GetMultiUsingUnitOfMeasurementCollectionViaInventoryItem(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, unitOfMeasurementInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Shared, so no collection instance or transaction is involved and the DataTable comes
		''' straight from a new CategoryDAO.
		''' </summary>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>
		''' The filter is moved to third position to fit the DAO's argument order.
		''' </summary>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Dim dao As CategoryDAO = DAOFactory.CreateCategoryDAO
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		Public Function GetScalar(ByVal fieldIndex As CategoryFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		Public Function GetScalar(ByVal fieldIndex As CategoryFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		Public Function GetScalar(ByVal fieldIndex As CategoryFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		Public Function GetScalar(ByVal fieldIndex As CategoryFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>
		''' The same merge rules as CashAccountCollection.GetScalar apply: a non-Nothing expression
		''' or a non-None aggregate from the caller overrides whatever the field carries, and
		''' otherwise the field's own settings are kept.
		''' </summary>
		Public Overridable Function GetScalar(ByVal fieldIndex As CategoryFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			Dim dao As CategoryDAO
			Dim fields As New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			If (CType(fields(0), IEntityFieldCore).ExpressionToApply Is Nothing) OrElse (Not expressionToExecute Is Nothing) Then
				CType(fields(0), IEntityFieldCore).ExpressionToApply = expressionToExecute
			End If
			If (CType(fields(0), IEntityFieldCore).AggregateFunctionToApply = AggregateFunction.None) OrElse (aggregateToApply <> AggregateFunction.None) Then
				CType(fields(0), IEntityFieldCore).AggregateFunctionToApply = aggregateToApply
			End If
			dao = DAOFactory.CreateCategoryDAO
			Return dao.GetScalar(fields, Transaction, Filter, relations, groupByClause)
		End Function

		''' <summary>
		''' Returns a new CategoryDAO each time the base asks for one.
		''' </summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateCategoryDAO
		End Function

		''' <summary>
		''' Creates this project's Transaction with the given isolation level and name.
		''' </summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

	#Region "Custom Functionality"
	#End Region


    
	End Class

End Namespace
