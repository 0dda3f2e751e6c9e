Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Runtime.Serialization

Namespace CollectionClasses

	' __LLBLGENPRO_USER_CODE_REGION_START AdditionalUsingStatements
	' __LLBLGENPRO_USER_CODE_REGION_END
	
    ''' <summary>Collection class for storing and retrieving collections of PurchaseDetailEntity</summary>
    <Serializable()> _
	Public Class PurchaseDetailCollection
		Inherits EntityCollectionBase(Of PurchaseDetailEntity)
		
	#Region "Class Member Declarations"
        'private fields

		' __LLBLGENPRO_USER_CODE_REGION_START CollectionMemberDeclarations
		' __LLBLGENPRO_USER_CODE_REGION_END
			
    #End Region
    	
		#Region "Constructors"
	
        ''' <summary>CTor</summary>
        Public Sub New()
            ' A collection made with this constructor hands the base a
            ' PurchaseDetailEntityFactory. Me.EntityFactoryToUse, passed to the DAO below, comes
            ' from what the base stores.
            MyBase.New(New PurchaseDetailEntityFactory())

			' __LLBLGENPRO_USER_CODE_REGION_START DefaultConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

        ''' <summary>CTor</summary>
        ''' <param name="initialContents">Initial contents of this collection</param>
        ''' <remarks>For being used by other constructors.</remarks>
        Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of PurchaseDetailEntity))
			' The factory has to go to the base before AddRange runs, because a VB constructor
			' must call MyBase.New first. The given entities are then added in list order.
			MyBase.New(New PurchaseDetailEntityFactory())
			Me.AddRange(initialContents)

			' __LLBLGENPRO_USER_CODE_REGION_START InteractiveCtor
			' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="entityFactoryToUse">The factory to use.</param>
        Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
            ' The caller's factory is used in place of PurchaseDetailEntityFactory, and fetches
            ' below build entities through whatever the base stores.
            MyBase.New(entityFactoryToUse)

			' __LLBLGENPRO_USER_CODE_REGION_START InteractiveCtor
			' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub


        ''' <summary>CTor</summary>
        ''' <param name="info">The serialization info instance.</param>
        ''' <param name="context">The context.</param>
        Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
            ' Serialization calls this constructor because the class is marked Serializable.
            ' Removing it breaks deserialization of the collection.
            MyBase.New(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START InteractiveCtor
			' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub

#End Region
        
        ''' <summary>Gets multiple entities from the persistent storage directly and adds them to the collection.</summary>
        ''' <param name="inventoryItemInstance">InventoryItemEntity instance to be used as a filter for this many-to-one relationship</param>
        ''' <param name="purchaseInstance">PurchaseEntity instance to be used as a filter for this many-to-one relationship</param>
        ''' <returns>true if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToOne(ByVal inventoryItemInstance As IEntity, ByVal purchaseInstance As IEntity) As Boolean		
			' Limit and sort come from the collection's own MaxNumberOfItemsToReturn and
			' SortClauses, so set those before calling to affect this overload. No extra filter is
			' applied, and page number and page size are both 0.
			Return GetMultiManyToOne(inventoryItemInstance, purchaseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)		
		End Function

        ''' <summary>Gets multiple entities from the persistent storage directly and adds them to the collection, using a filter.</summary>
        ''' <param name="inventoryItemInstance">InventoryItemEntity instance to be used as a filter for this many-to-one relationship</param>
        ''' <param name="purchaseInstance">PurchaseEntity instance to be used as a filter for this many-to-one relationship</param>
        ''' <param name="Filter">PredicateExpression used as a filter.</param>
        ''' <returns>true if succeeded, false otherwise.</returns>
		Public Function GetMultiManyToOne(ByVal inventoryItemInstance As IEntity, ByVal purchaseInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			' Same as the plain overload but with Filter added. Limit and sort are still read from
			' the collection properties.
			Return GetMultiManyToOne(inventoryItemInstance, purchaseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function

        ''' <summary>Gets multiple entities from the persistent storage directly and adds them to the collection, using a filter and a specified maximum number of items to retrieve.</summary>
        ''' <param name="inventoryItemInstance">InventoryItemEntity instance to be used as a filter for this many-to-one relationship</param>
        ''' <param name="purchaseInstance">PurchaseEntity instance to be used as a filter for this many-to-one relationship</param>
        ''' <param name="Filter">PredicateExpression used as a filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <returns>true if succeeded, false otherwise.</returns>
        ''' <remarks>When using paging, it's required to specify a sort order (via sorClauses) to be able to get deterministic paging behavior</remarks>
		Public Function GetMultiManyToOne(ByVal inventoryItemInstance As IEntity, ByVal purchaseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			' Explicit limit and sort without paging. Page number and page size are 0, as in every
			' non-paging overload here.
			Return GetMultiManyToOne(inventoryItemInstance, purchaseInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function		
				
        ''' <summary>Gets multiple entities from the persistent storage directly and adds them to the collection, using a filter and a specified maximum number of items to retrieve.</summary>
        ''' <param name="inventoryItemInstance">InventoryItemEntity instance to be used as a filter for this many-to-one relationship</param>
        ''' <param name="purchaseInstance">PurchaseEntity instance to be used as a filter for this many-to-one relationship</param>
        ''' <param name="Filter">PredicateExpression used as a filter.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <returns>true if succeeded, false otherwise.</returns>
        ''' <remarks>When using paging, it's required to specify a sort order (via sorClauses) to be able to get deterministic paging behavior</remarks>
		Public Overridable Function GetMultiManyToOne(ByVal inventoryItemInstance As IEntity, ByVal purchaseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Every other GetMultiManyToOne overload ends here, so overriding this method changes
			' all of them. The flag is true if at least one related instance is given. For
			' example, an inventory item with purchase Nothing still takes the DAO path below.
			Dim useAsFilter As Boolean = False
			useAsFilter = useAsFilter Or (Not inventoryItemInstance Is Nothing)
			useAsFilter = useAsFilter Or (Not purchaseInstance Is Nothing)
			If Not useAsFilter Then
				' With both instances Nothing, the fetch goes to the base GetMulti with only
				' Filter and no relations. Paging and limit pass through unchanged, and the Clear
				' below is not reached on this path.
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If

			' Unless SuppressClearInGetMulti is set, loaded entities are removed first, so the
			' collection holds only this fetch's result. With it set, the current entities stay
			' and the DAO fills the same collection.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
					
			' A new DAO is made per call. It receives Me.Transaction, so the read runs in the
			' collection's current transaction, if any.
			Dim dao = DAOFactory.CreatePurchaseDetailDAO()

			' __LLBLGENPRO_USER_CODE_REGION_START GetMultiManyToOne
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, inventoryItemInstance, purchaseInstance, pageNumber, pageSize)
		End function
        
        ''' <summary>Deletes multiple entities from the persistent storage</summary>
        ''' <param name="inventoryItemInstance">InventoryItemEntity instance to be used as a filter for this many-to-one relationship</param>
        ''' <param name="purchaseInstance">PurchaseEntity instance to be used as a filter for this many-to-one relationship</param>
        ''' <returns>The amount of deleted entities</returns>
        Public Function DeleteMultiManyToOne(ByVal inventoryItemInstance As IEntity, ByVal purchaseInstance As IEntity) As Integer
			' There is no all-Nothing check here as in GetMultiManyToOne. The instances reach
			' DeleteMulti unchanged, so the DAO alone decides which rows go. This collection is
			' not passed, so entities already loaded stay in memory.
			Dim dao = DAOFactory.CreatePurchaseDetailDAO()

			' __LLBLGENPRO_USER_CODE_REGION_START DeleteMultiManyToOne
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return dao.DeleteMulti(Me.Transaction, inventoryItemInstance, purchaseInstance)			
        End Function

        ''' <summary>Updates in a single operation all entities in the referenced persistent storage with the values specified in the passed in entity.</summary>
        ''' <param name="entityWithNewValues">Entity which holds the new values which have to be set on the entities in the persistent storage.</param>
		''' <param name="inventoryItemInstance">InventoryItemEntity instance to be used as a filter for this many-to-one relationship</param>
		''' <param name="purchaseInstance">PurchaseEntity instance to be used as a filter for this many-to-one relationship</param>
        ''' <remarks>Entity must be of the same type as the one used as the type-parameter for this typed-list.</remarks>
        ''' <returns>The amount of updated entities.</returns>
        Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As PurchaseDetailEntity, ByVal inventoryItemInstance As IEntity, ByVal purchaseInstance As IEntity) As Integer
			' entityWithNewValues supplies the values and the related instances select the rows.
			' The collection is not passed to the DAO, so loaded entities keep their old values
			' until fetched again.
			Dim dao = DAOFactory.CreatePurchaseDetailDAO()

			' __LLBLGENPRO_USER_CODE_REGION_START UpdateMultiManyToOne
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, inventoryItemInstance, purchaseInstance)			
        End Function
        
    #Region "Custom DataTable Methods from selfservicing"
        
        ''' <summary>Gets a datatable with a resultset defined by the parameters.
        '''<br />If multiple tables have to be fetched, use a relation collection to define which tables have to be joined in the resultset. .</summary>
		''' <param name="selectFilter">The selectfilter expression to use</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum amount of rows to return</param>
		''' <param name="sortClauses">The order by specifications for sorting, ready to use in the actual query sent to the database. PrimarySort needs to be specified in ORDER BY.
		''' Specify for InheritanceInfoProvider primary sort = TargetPerEntity and for secondary sort = the hierarchy type value, if available</param>
		''' <remarks>Generated via self servicing.</remarks>
		''' <remarks>The filter in selectFilter will be applied by design on the main table (table of entity), which is named PurchaseDetail. If you want to filter on another table, make a sub query predicate. </remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			' No relations and no paging; page number and page size are 0.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Gets a datatable with a resultset defined by the parameters.
		'''<br />If multiple tables have to be fetched, use a relation collection to define which tables have to be joined in the resultset. .</summary>
		''' <param name="selectFilter">The selectfilter expression to use</param>
		''' <param name="relations">The set of relations to walk to construct the full query. Can be empty if a single table is required.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum amount of rows to return</param>
		''' <param name="sortClauses">The order by specifications for sorting, ready to use in the actual query sent to the database. PrimarySort needs to be specified in ORDER BY.
		''' Specify for InheritanceInfoProvider primary sort = TargetPerEntity and for secondary sort = the hierarchy type value, if available</param>
		''' <remarks>Generated via self servicing.</remarks>
		''' <remarks>The filter in selectFilter will be applied by design on the main table (table of entity), which is named PurchaseDetail. If you want to filter on another table, make a sub query predicate. </remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' Relations are joined but no paging is applied.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Gets a datatable with a resultset defined by the parameters.
		'''<br />If multiple tables have to be fetched, use a relation collection to define which tables have to be joined in the resultset. .</summary>
		''' <param name="selectFilter">The selectfilter expression to use</param>
		''' <param name="relations">The set of relations to walk to construct the full query. Can be empty if a single table is required.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum amount of rows to return</param>
		''' <param name="sortClauses">The order by specifications for sorting, ready to use in the actual query sent to the database. PrimarySort needs to be specified in ORDER BY.
		''' Specify for InheritanceInfoProvider primary sort = TargetPerEntity and for secondary sort = the hierarchy type value, if available</param>
		''' <param name="pageNumber">Number of the page to get. Can be less than 0. The page number starts at 0</param>
		''' <param name="pageSize">Page size of the page to get. When less than 0, it is ignored.</param>
		''' <remarks>Generated via self servicing.</remarks>
		''' <remarks>The filter in selectFilter will be applied by design on the main table (table of entity), which is named PurchaseDetail. If you want to filter on another table, make a sub query predicate. </remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' This method is Shared, so there is no Me.Transaction to pass and the query runs
			' outside any collection's transaction. The DAO takes limit and sort before the
			' filter, unlike this method's parameter order, so keep the arguments matched when
			' editing.
			Dim dao As DaoClasses.PurchaseDetailDAO = DAOFactory.CreatePurchaseDetailDAO()
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		
    #End Region
        
    #Region "GetScalar"

		''' <summary>Retrieves, in an EntityCollection, the requested aggregate value. It applies no filter/predicate.</summary>
		''' <param name="fieldIndex">FieldIndex of the field to aggregate on. Will be considered as of a type which the aggregate function can work on. </param>
		''' <param name="aggregateToApply">The aggregate function to apply. Can't be a function which can't work on the type of field represented by fieldindex</param>
		''' <returns>the aggregate value calculated</returns>
		''' <remarks>When the resultset is empty, a null value is returned.</remarks>
		Public Function GetScalar(ByVal fieldIndex As PurchaseDetailFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
		' No expression, filter, relations or grouping. Passing AggregateFunction.None keeps any
		' aggregate the field already carries.
		return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		
		''' <summary>Retrieves, in an EntityCollection, the requested aggregate value.</summary>
		''' <param name="fieldIndex">FieldIndex of the field to aggregate on. Will be considered as of a type which the aggregate function can work on. </param>
		''' <param name="expressionToExecute">An IExpression instance which can also be a function specification.</param>
		''' <param name="aggregateToApply">The aggregate function to apply on the expression. Can't be a function which can't work on the type of field represented by fieldindex</param>
		''' <returns>the aggregate value calculated</returns>
		''' <remarks>When the resultset is empty, a null value is returned.</remarks>
		Public Function GetScalar(ByVal fieldIndex As PurchaseDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
		' No filter, relations or grouping. A Nothing expression keeps the field's own.
		return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function		
		
		''' <summary>Retrieves, in an EntityCollection, the requested aggregate value.</summary>
		''' <param name="fieldIndex">FieldIndex of the field to aggregate on. Will be considered as of a type which the aggregate function can work on. </param>
		''' <param name="expressionToExecute">An IExpression instance which can also be a function specification.</param>
		''' <param name="aggregateToApply">The aggregate function to apply on the expression. Can't be a function which can't work on the type of field represented by fieldindex</param>
		''' <param name="Filter">PredicateExpression to limit the amount of rows to aggregrate on.</param>
		''' <returns>the aggregate value calculated</returns>
		''' <remarks>When the resultset is empty, a null value is returned.</remarks>
		Public Function GetScalar(ByVal fieldIndex As PurchaseDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
		' Filter only, with no relations or grouping.
		return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function
	
		''' <summary>Retrieves, in an EntityCollection, the requested aggregate value.</summary>
		''' <param name="fieldIndex">FieldIndex of the field to aggregate on. Will be considered as of a type which the aggregate function can work on. </param>
		''' <param name="expressionToExecute">An IExpression instance which can also be a function specification.</param>
		''' <param name="aggregateToApply">The aggregate function to apply on the expression. Can't be a function which can't work on the type of field represented by fieldindex</param>
		''' <param name="Filter">PredicateExpression to limit the amount of rows to aggregrate on.</param>
		''' <param name="groupByClause">GroupByCollection which will create group-by's based on the fields in the collection, and will aggregate per group.</param>
		''' <returns>the aggregate value calculated</returns>
		''' <remarks>When the resultset is empty, a null value is returned. If aggregateToApply is a vector aggregate function, the groupByClause should not be null.</remarks>
		Public Function GetScalar(ByVal fieldIndex As PurchaseDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
		' Grouping without relations. The relations argument is Nothing, so Filter can only refer
		' to PurchaseDetail fields.
		return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Retrieves, in an EntityCollection, the requested aggregate value.</summary>
		''' <param name="fieldIndex">FieldIndex to aggregate on. If it's an EntityField then the field is aggregated as specified by aggregate, if it's a constant or an expression, it'll be inserted into the query as that constant or expression.</param>
		''' <param name="expressionToExecute">An Expression instance which can also be a function specification.</param>
		''' <param name="aggregateToApply">The aggregate function to apply on the expression. Can't be a function which can't work on the type of field represented by fieldindex</param>
		''' <param name="Filter">PredicateExpression to limit the amount of rows to aggregrate on.</param>
		''' <param name="relations">RelationCollection which is used to define joins which are needed to filter the resultset or to fully define the requested data by Filter</param>
		''' <param name="groupByClause">GroupByCollection which will create group-by's based on the fields in the collection, and will aggregate per group.</param>
		''' <returns>the aggregate value calculated</returns>
		''' <remarks>When the resultset is empty, a null value is returned. If aggregateToApply is a vector aggregate function, the groupByClause should not be null.</remarks>
		Public Overridable Function GetScalar(ByVal fieldIndex As PurchaseDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' A one-field set: the scalar query selects only this field, with its expression and
			' aggregate.
			Dim fields As New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' if it's a field, then check if we need to override the aggregate function on it. 
			if fields(0).ExpressionToApply is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			end If
			' The same rule applies to the aggregate. With Sum preset, passing None keeps Sum and
			' passing Max gives Max. With no preset, None stays None.
			if fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			end If

			' Runs in Me.Transaction. Filter, relations and grouping reach the DAO as given.
			Dim dao = DAOFactory.CreatePurchaseDetailDAO()

			' __LLBLGENPRO_USER_CODE_REGION_START GetScalar
			' __LLBLGENPRO_USER_CODE_REGION_END
			return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End function

    #End Region

		#Region "Included code"

		#End Region
		
    ''' <summary>
    ''' Base-class operations that need a DAO get a PurchaseDetailDAO from here, the same type the
    ''' methods above use.
    ''' </summary>
    Protected Overrides Function CreateDAOInstance() As IDao
        Return DAOFactory.CreatePurchaseDetailDAO()
    End Function

    ''' <summary>
    ''' Transactions the base creates are this project's Transaction class, with the requested
    ''' isolation level and name.
    ''' </summary>
    Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As ITransaction
        Return New Transaction(levelOfIsolation, name)
    End Function

	End Class

End Namespace
