Namespace CollectionClasses
	''<summary>
	''Collection class for InventoryStock entities.
	''</summary>
	<Serializable()> _
	Public Class InventoryStockCollection
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.InventoryStockEntity)

		''<summary>CTor</summary>
		Public Sub New()
			MyBase.New(New LORLETO.MelvoLor.DAL.FactoryClasses.InventoryStockEntityFactory())
		End Sub

		''<summary>CTor</summary>
		''<param name="initialContents">The initial elements of this collection.</param>
		Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of LORLETO.MelvoLor.DAL.EntityClasses.InventoryStockEntity))
			MyBase.New(New LORLETO.MelvoLor.DAL.FactoryClasses.InventoryStockEntityFactory())
			MyBase.AddRange(initialContents)
		End Sub

		''<summary>CTor</summary>
		''<param name="entityFactoryToUse">If type InventoryStockCollection is concrete, an instance of it. If type InventoryStockCollection is abstract, an instance of a concrete type deriving from it.</param>
		Public Sub New(ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' This constructor lets a subtype supply a factory for a derived entity type instead
			' of InventoryStockEntityFactory.
			MyBase.New(entityFactoryToUse)
		End Sub

		''<summary>CTor. Must be present for binary deserialization, but can be empty, as its content is initialized in the ISerializable constructor</summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' Binary deserialization of an ISerializable type looks for this constructor
			' signature. The base restores the contents, so removing this constructor would break
			' deserialization.
			MyBase.New(info, context)
		End Sub

#Region "Custom Methods"
		''<summary> Adds to this collection all related entities of all entities in this collection, through a many to one relation. Uses a specific filter to filter the returned InventoryStockCollection objects.</summary>
		''<param name="inventoryItemInstance">Entity instance which is related to the entities which are to be retrieved. Can be typed as IEntity</param>
		''<param name="warehouseInstance">Entity instance which is related to the entities which are to be retrieved. Can be typed as IEntity</param>
		''<remarks>Uses base Filter and if needed, matching prefetch paths so that a minimal query for each call can be used. Collection isn't limited in size (no TOP clause, all entities are returned)</remarks>
		''<returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' Overloads without page arguments pass 0 for pageNumber and pageSize, which the
			' runtime treats as no paging. The limit and sort come from the collection's own
			' MaxNumberOfItemsToReturn and SortClauses properties.
			Return GetMultiManyToOne(inventoryItemInstance, warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function

		''<summary> Adds to this collection all related entities of all entities in this collection, through a many to one relation. Uses a specific filter to filter the returned InventoryStockCollection objects.</summary>
		''<param name="inventoryItemInstance">Entity instance which is related to the entities which are to be retrieved. Can be typed as IEntity</param>
		''<param name="warehouseInstance">Entity instance which is related to the entities which are to be retrieved. Can be typed as IEntity</param>
		''<param name="Filter">Extra filter to limit the resultset of InventoryStockCollection</param>
		''<remarks>Uses base Filter and if needed, matching prefetch paths so that a minimal query for each call can be used. Collection isn't limited in size (no TOP clause, all entities are returned)</remarks>
		''<returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
			Return GetMultiManyToOne(inventoryItemInstance, warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function

		''<summary> Adds to this collection all related entities of all entities in this collection, through a many to one relation. Uses a specific filter to filter the returned InventoryStockCollection objects.</summary>
		''<param name="inventoryItemInstance">Entity instance which is related to the entities which are to be retrieved. Can be typed as IEntity</param>
		''<param name="warehouseInstance">Entity instance which is related to the entities which are to be retrieved. Can be typed as IEntity</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''<param name="sortClauses">Extra user supplied sort clauses to sort to use instead of the default sorting specified in the query.</param>
		''<param name="Filter">Extra filter to limit the resultset of InventoryStockCollection</param>
		''<remarks>Uses base Filter and if needed, matching prefetch paths so that a minimal query for each call can be used.</remarks>
		''<returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
			' This overload also leaves paging off. Call the seven-argument version to fetch a
			' single page.
			Return GetMultiManyToOne(inventoryItemInstance, warehouseInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''<summary> Adds to this collection all related entities of all entities in this collection, through a many to one relation. Uses a specific filter to filter the returned InventoryStockCollection objects.</summary>
		''<param name="inventoryItemInstance">Entity instance which is related to the entities which are to be retrieved. Can be typed as IEntity</param>
		''<param name="warehouseInstance">Entity instance which is related to the entities which are to be retrieved. Can be typed as IEntity</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''<param name="sortClauses">Extra user supplied sort clauses to sort to use instead of the default sorting specified in the query.</param>
		''<param name="Filter">Extra filter to limit the resultset of InventoryStockCollection</param>
		''<remarks>Uses base Filter and if needed, matching prefetch paths so that a minimal query for each call can be used.</remarks>
		''<Param name="pageNumber">Page number to retrieve.</param>
		''<Param name="pageSize">Page size of the page to retrieve.</param>
		''<returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToOne(ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.InventoryStockDAO = Nothing
			Dim wasSuccesful As Boolean = False
			' wasSuccesful is reused here as a flag meaning at least one related instance was
			' supplied. It is overwritten with the real outcome of the DAO call further down.
			wasSuccesful = wasSuccesful Or (Not inventoryItemInstance Is Nothing)
			wasSuccesful = wasSuccesful Or (Not warehouseInstance Is Nothing)
			' With both instances Nothing there is nothing to relate to, so the call falls back to
			' the base GetMulti. That call uses only Filter, the limit, the sort and the page, and
			' passes no prefetch path. This branch returns before the clear check below, so
			' clearing on this path is left to the base GetMulti.
			If(Not wasSuccesful) Then		
				Return GetMulti(CType(Filter, SD.LLBLGen.Pro.ORMSupportClasses.IPredicate), maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' When SuppressClearInGetMulti is set, the fetched entities are added to whatever the
			' collection already holds rather than replacing it.
			If(Not MyBase.SuppressClearInGetMulti) Then
				MyBase.Clear()
			End If
			dao = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateInventoryStockDAO()

			' The DAO fills Me directly, and the Boolean only reports the outcome. One of the two
			' instances may be Nothing here as long as the other is set. The CType only changes
			' the static type of Filter; the same object is passed.
			wasSuccesful = dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, CType(Filter, SD.LLBLGen.Pro.ORMSupportClasses.IPredicate), inventoryItemInstance, warehouseInstance, pageNumber, pageSize)
			Return wasSuccesful			

		End Function


        '''<summary>
        ''' Deletes all related entities in the database, directly using ONE Delete query in the database for related data according to a many-to-one relation. 
        '''</summary>
        '''<param name="inventoryItemInstance">Entity instance which is related to the entity which is to be deleted. Can be typed as IEntity</param>
        '''<param name="warehouseInstance">Entity instance which is related to the entity which is to be deleted. Can be typed as IEntity</param>
        '''<returns>Amount of deleted rows</returns>	
        Public Function DeleteMultiManyToOne(ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer			   
			' A new DAO is created on every call, and the delete goes straight to the database
			' inside this collection's Transaction, if one is set. This method does not touch the
			' entities already held in this collection.
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.InventoryStockDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateInventoryStockDAO()
			Return dao.DeleteMulti(MyBase.Transaction, inventoryItemInstance, warehouseInstance)
		End Function

        '''<summary>
        ''' Updates all related entities in the database, directly using ONE Update query in the database for related data according to a many-to-one relation. 
        '''</summary>
        '''<param name="entityWithNewValues">Entity with new values for entities related by the many-to-one relation in the InventoryStockEntity parameter.</param>
		'''<param name="inventoryItemInstance">Entity instance which is related to the entity which is to be updated. Can be typed as IEntity</param>
		'''<param name="warehouseInstance">Entity instance which is related to the entity which is to be updated. Can be typed as IEntity</param>
        '''<returns>Amount of updated rows</returns>	
        Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As EntityClasses.InventoryStockEntity, ByVal inventoryItemInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer			
			' The update is issued in the database through this collection's Transaction. Entities
			' already loaded in this collection are not changed by this method, so reload them to
			' see the new values.
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.InventoryStockDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateInventoryStockDAO()
            Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, inventoryItemInstance, warehouseInstance)
		End Function


		''<summary>
		''Gets a datatable which contains the resultset of the passed in filter. It will only contain the fields needed to load a InventoryStockEntity
		''</summary>
		''<param name="selectFilter">Filter to use. Can be null or empty.</param>
		''<param name="maxNumberOfItemsToReturn">Maximum nr of rows to return. Can be 0 to indicate that there's no limitation.</param>
		''<param name="sortClauses">Sort clauses, if any specified, empty or null otherwise.</param>
		''<returns>Datatable with the load set filled with data.</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As DataTable
			' Passing Nothing for relations adds no extra joins, and 0, 0 leaves paging off.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''<summary>
		''Gets a datatable which contains the resultset of the passed in filter. It will only contain the fields needed to load a InventoryStockEntity
		''</summary>
		''<param name="selectFilter">Filter to use. Can be null or empty.</param>
		''<param name="maxNumberOfItemsToReturn">Maximum nr of rows to return. Can be 0 to indicate that there's no limitation.</param>
		''<param name="sortClauses">Sort clauses, if any specified, empty or null otherwise.</param>
		''<param name="relations">Extra user supplied relations to use.</param>
		''<returns>Datatable with the load set filled with data.</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''<summary>
		''Gets a datatable which contains the resultset of the passed in filter. It will only contain the fields needed to load a InventoryStockEntity
		''</summary>
		''<param name="selectFilter">Filter to use. Can be null or empty.</param>
		''<param name="maxNumberOfItemsToReturn">Maximum nr of rows to return. Can be 0 to indicate that there's no limitation.</param>
		''<param name="sortClauses">Sort clauses, if any specified, empty or null otherwise.</param>
		''<param name="relations">Extra user supplied relations to use.</param>
		''<param name="pageNumber">Page number to retrieve</param>
		''<param name="pageSize">Page size of the page to retrieve</param>
		''<returns>Datatable with the load set filled with data.</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' This method is Shared, so there is no collection instance and no transaction to
			' pass. The DAO call gets no transaction argument, so it cannot take part in a
			' transaction opened on a collection.
			Dim dao as LORLETO.MelvoLor.DAL.DaoClasses.InventoryStockDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateInventoryStockDAO()
			' The DAO takes the limit and sort before the filter, which differs from this method's
			' parameter order. Keep that order when editing the call.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		''<summary>
		''Retrieves in this InventoryStockCollection object all InventoryStockEntity objects with a specified scalar value.
		''</summary>
		''<param name="fieldIndex">The field of which the value should match in the retrieved entities.</param>
		''<param name="aggregateToApply">The aggregatedFunction to apply to the field defined in fieldIndex</param>
		''<returns>Scalar value requested. Nothing in case of a NULL value</returns>
		Public Function GetScalar( _
		ByVal fieldIndex As InventoryStockFieldIndex, _
		ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			Return GetScalar( _
				fieldIndex, _
				Nothing, _
				aggregateToApply, _
				Nothing, _
				Nothing, _
				Nothing)
		End Function

		''<summary>
		''Retrieves in this InventoryStockCollection object all InventoryStockEntity objects with a specified scalar value.
		''</summary>
		''<param name="fieldIndex">The field of which the value should match in the retrieved entities.</param>
		''<param name="expressionToExecute">An ExpressionToExecute to apply to the aggregate.</param>
		''<param name="aggregateToApply">The aggregatedFunction to apply to the field defined in fieldIndex</param>
		''<returns>Scalar value requested. Nothing in case of a NULL value</returns>
		Public Function GetScalar( _
		ByVal fieldIndex As InventoryStockFieldIndex, _
		ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, _
		ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			Return GetScalar( _
				fieldIndex, _
				expressionToExecute, _
				aggregateToApply, _
				Nothing, _
				Nothing, _
				Nothing)
		End Function

		''<summary>
		''Retrieves in this InventoryStockCollection object all InventoryStockEntity objects with a specified scalar value.
		''</summary>
		''<param name="fieldIndex">The field of which the value should match in the retrieved entities.</param>
		''<param name="expressionToExecute">An ExpressionToExecute to apply to the aggregate.</param>
		''<param name="aggregateToApply">The aggregatedFunction to apply to the field defined in fieldIndex</param>
		''<param name="Filter">Extra filter to limit the resultset of InventoryStockCollection</param>
		''<returns>Scalar value requested. Nothing in case of a NULL value</returns>
		Public Function GetScalar( _
		ByVal fieldIndex As InventoryStockFieldIndex, _
		ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, _
		ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, _
		ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Object
			Return GetScalar( _
				fieldIndex, _
				expressionToExecute, _
				aggregateToApply, _
				Filter, _
				Nothing, _
				Nothing)
		End Function

		''<summary>
		''Retrieves in this InventoryStockCollection object all InventoryStockEntity objects with a specified scalar value.
		''</summary>
		''<param name="fieldIndex">The field of which the value should match in the retrieved entities.</param>
		''<param name="expressionToExecute">An ExpressionToExecute to apply to the aggregate.</param>
		''<param name="aggregateToApply">The aggregatedFunction to apply to the field defined in fieldIndex</param>
		''<param name="Filter">Extra filter to limit the resultset of InventoryStockCollection</param>
		''<param name="groupByClause">GroupBy clauses, if any.</param>
		''<returns>Scalar value requested. Nothing in case of a NULL value</returns>
		Public Function GetScalar( _
		ByVal fieldIndex As InventoryStockFieldIndex, _
		ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, _
		ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, _
		ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, _
		ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
			Return GetScalar( _
				fieldIndex, _
				expressionToExecute, _
				aggregateToApply, _
				Filter, _
				Nothing, _
				groupByClause)
		End Function

		''<summary>
		''Retrieves in this InventoryStockCollection object all InventoryStockEntity objects with a specified scalar value.
		''</summary>
		''<param name="fieldIndex">The field of which the value should match in the retrieved entities.</param>
		''<param name="expressionToExecute">An ExpressionToExecute to apply to the aggregate.</param>
		''<param name="aggregateToApply">The aggregatedFunction to apply to the field defined in fieldIndex</param>
		''<param name="Filter">Extra filter to limit the resultset of InventoryStockCollection</param>
		''<param name="relations">Extra relations to join.</param>
		''<param name="groupByClause">GroupBy clauses, if any.</param>
		''<returns>Scalar value requested. Nothing in case of a NULL value</returns>
		Public Overridable Function GetScalar( _
		ByVal fieldIndex As InventoryStockFieldIndex, _
		ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, _
		ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, _
		ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, _
		ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, _
		ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object

			' One slot is enough because the query selects exactly one value. The query is built
			' from this single field, so the field index, expression and aggregate set below fully
			' define what is returned.
			Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.EntityFields = New SD.LLBLGen.Pro.ORMSupportClasses.EntityFields(1)

			fields(0) = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldFactory.Create(fieldIndex)
			' The created field keeps any expression it already carries when expressionToExecute
			' is Nothing. A non-Nothing argument always replaces it. So passing Nothing never
			' strips a preset expression, and a field without one simply stays without.
			If(fields(0).ExpressionToApply Is Nothing OrElse Not expressionToExecute Is Nothing) Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' The aggregate follows the same rule: AggregateFunction.None from the caller leaves a
			' preset aggregate in place. For example, a field created with Sum and called with
			' None still sums, while the same field called with Max returns the maximum instead.
			If(fields(0).AggregateFunctionToApply = SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None OrElse aggregateToApply<> SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None) Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao as LORLETO.MelvoLor.DAL.DaoClasses.InventoryStockDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateInventoryStockDAO()
			' MyBase.Transaction is passed along, so when the collection has a transaction open,
			' the aggregate runs in that same unit of work as the collection's other calls.
			Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
		End Function


		''<summary>Returns a new IDao instance of the generated DAO class for the type of entity this collection is used for.</summary>
		''<returns>A new IDao instance of the generated Dao class for the type of entity this collection is used for.</returns>
		Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
			' This must return the InventoryStock DAO, because the base class uses the DAO it gets
			' here for its own fetches.
			Return LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateInventoryStockDAO()
		End Function

		''<summary>Returns a new ITransaction instance</summary>
		''<returns>A new ITransaction instance</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
			' Transactions created for this collection get the caller's isolation level and name
			' unchanged.
			Return new LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

#End Region
	End Class
End Namespace
