Namespace CollectionClasses
	''<summary>
	''Collection class for Journal entities.
	''</summary>
	<Serializable()> _
	Public Class JournalCollection
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.JournalEntity)

		''<summary>CTor</summary>
		Public Sub New()
			MyBase.New(New LORLETO.MelvoLor.DAL.FactoryClasses.JournalEntityFactory())
		End Sub

		''<summary>CTor</summary>
		''<param name="initialContents">The initial elements of this collection.</param>
		Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of LORLETO.MelvoLor.DAL.EntityClasses.JournalEntity))
			MyBase.New(New LORLETO.MelvoLor.DAL.FactoryClasses.JournalEntityFactory())
			MyBase.AddRange(initialContents)
		End Sub

		''<summary>CTor</summary>
		''<param name="entityFactoryToUse">If type JournalCollection is concrete, an instance of it. If type JournalCollection is abstract, an instance of a concrete type deriving from it.</param>
		Public Sub New(ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' This constructor lets a subtype supply a factory for a derived entity type instead
			' of JournalEntityFactory.
			MyBase.New(entityFactoryToUse)
		End Sub

		''<summary>CTor. Must be present for binary deserialization, but can be empty, as its content is initialized in the ISerializable constructor</summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' Binary deserialization of an ISerializable type looks for this constructor
			' signature, and the base restores the contents. Removing it would break
			' deserialization.
			MyBase.New(info, context)
		End Sub

#Region "Custom Methods"
		''<summary> Adds to this collection all related entities of all entities in this collection, through a many to one relation. Uses a specific filter to filter the returned JournalCollection objects.</summary>
		''<param name="currencyInstance">Entity instance which is related to the entities which are to be retrieved. Can be typed as IEntity</param>
		''<remarks>Uses base Filter and if needed, matching prefetch paths so that a minimal query for each call can be used. Collection isn't limited in size (no TOP clause, all entities are returned)</remarks>
		''<returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' Passing 0, 0 for the page arguments leaves paging off. The limit and sort come from
			' the collection's MaxNumberOfItemsToReturn and SortClauses.
			Return GetMultiManyToOne(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function

		''<summary> Adds to this collection all related entities of all entities in this collection, through a many to one relation. Uses a specific filter to filter the returned JournalCollection objects.</summary>
		''<param name="currencyInstance">Entity instance which is related to the entities which are to be retrieved. Can be typed as IEntity</param>
		''<param name="Filter">Extra filter to limit the resultset of JournalCollection</param>
		''<remarks>Uses base Filter and if needed, matching prefetch paths so that a minimal query for each call can be used. Collection isn't limited in size (no TOP clause, all entities are returned)</remarks>
		''<returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
			Return GetMultiManyToOne(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function

		''<summary> Adds to this collection all related entities of all entities in this collection, through a many to one relation. Uses a specific filter to filter the returned JournalCollection objects.</summary>
		''<param name="currencyInstance">Entity instance which is related to the entities which are to be retrieved. Can be typed as IEntity</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''<param name="sortClauses">Extra user supplied sort clauses to sort to use instead of the default sorting specified in the query.</param>
		''<param name="Filter">Extra filter to limit the resultset of JournalCollection</param>
		''<remarks>Uses base Filter and if needed, matching prefetch paths so that a minimal query for each call can be used.</remarks>
		''<returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
			' This overload also leaves paging off. Use the six-argument version to fetch a single
			' page.
			Return GetMultiManyToOne(currencyInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''<summary> Adds to this collection all related entities of all entities in this collection, through a many to one relation. Uses a specific filter to filter the returned JournalCollection objects.</summary>
		''<param name="currencyInstance">Entity instance which is related to the entities which are to be retrieved. Can be typed as IEntity</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''<param name="sortClauses">Extra user supplied sort clauses to sort to use instead of the default sorting specified in the query.</param>
		''<param name="Filter">Extra filter to limit the resultset of JournalCollection</param>
		''<remarks>Uses base Filter and if needed, matching prefetch paths so that a minimal query for each call can be used.</remarks>
		''<Param name="pageNumber">Page number to retrieve.</param>
		''<Param name="pageSize">Page size of the page to retrieve.</param>
		''<returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToOne(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.JournalDAO = Nothing
			Dim wasSuccesful As Boolean = False
			' wasSuccesful is reused as a flag meaning a currency instance was supplied. It is
			' overwritten with the DAO's result further down.
			wasSuccesful = wasSuccesful Or (Not currencyInstance Is Nothing)
			' Without a currency instance there is no relation to follow, so the call falls back
			' to the base GetMulti with only Filter, the limit, the sort and the page. This branch
			' returns before the clear check below.
			If(Not wasSuccesful) Then		
				Return GetMulti(CType(Filter, SD.LLBLGen.Pro.ORMSupportClasses.IPredicate), maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' When SuppressClearInGetMulti is set, fetched entities are added to the current
			' contents instead of replacing them.
			If(Not MyBase.SuppressClearInGetMulti) Then
				MyBase.Clear()
			End If
			dao = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateJournalDAO()

			' The DAO fills Me directly, and currencyInstance is never Nothing at this point.
			wasSuccesful = dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, currencyInstance, pageNumber, pageSize)
			Return wasSuccesful			

		End Function


        '''<summary>
        ''' Deletes all related entities in the database, directly using ONE Delete query in the database for related data according to a many-to-one relation. 
        '''</summary>
        '''<param name="currencyInstance">Entity instance which is related to the entity which is to be deleted. Can be typed as IEntity</param>
        '''<returns>Amount of deleted rows</returns>	
        Public Function DeleteMultiManyToOne(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer			   
			' A new DAO is created per call, and the delete runs directly in the database within
			' this collection's Transaction, if one is set. This method leaves the entities held
			' in this collection as they are.
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.JournalDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateJournalDAO()
			Return dao.DeleteMulti(MyBase.Transaction, currencyInstance)
		End Function

        '''<summary>
        ''' Updates all related entities in the database, directly using ONE Update query in the database for related data according to a many-to-one relation. 
        '''</summary>
        '''<param name="entityWithNewValues">Entity with new values for entities related by the many-to-one relation in the JournalEntity parameter.</param>
		'''<param name="currencyInstance">Entity instance which is related to the entity which is to be updated. Can be typed as IEntity</param>
        '''<returns>Amount of updated rows</returns>	
        Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As EntityClasses.JournalEntity, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer			
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.JournalDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateJournalDAO()
            ' The update is issued in one database call within this collection's Transaction.
            ' Entities already loaded in this collection are not changed here, so reload them to
            ' see the new values.
            Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, currencyInstance)
		End Function

		''<summary> Adds to this collection all related entities of all entities in this collection, through a many-to-many relation with the relations specified in the parameters. Uses a specific filter to filter the returned AccountCollection objects.</summary>
		''<param name="accountInstance">Extra filter to limit the resultset of AccountCollection</param>
		''<remarks>hit for EmptyEntity, (No filter isn't allowed, uses only MaxNumberOfItemsToReturn), or no prefetch path possible. The persistent storage is not modified. If the collection was empty to begin with, the collection will contain all entities in the persistent storage related to the contents of this collection by the relations specified in the parameters relations in the persistent storage</remarks>
		''<returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountCollectionViaJournalDetail(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' With no page arguments this passes 0, 0, so paging stays off. The limit and sort
			' come from the collection's MaxNumberOfItemsToReturn and SortClauses.
			Return GetMultiManyToManyUsingAccountCollectionViaJournalDetail(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''<summary> Adds to this collection all related entities of all entities in this collection, through a many-to-many relation with the relations specified in the parameters. Uses a specific filter to filter the returned AccountCollection objects.</summary>
		''<param name="accountInstance">Extra filter to limit the resultset of AccountCollection</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''<param name="sortClauses">Extra user supplied sort clauses to sort to use instead of the default sorting specified in the query.</param>
		''<returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountCollectionViaJournalDetail(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			' This overload also leaves paging off, using the caller's limit and sort.
			Return GetMultiManyToManyUsingAccountCollectionViaJournalDetail(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''<summary> Adds to this collection all related entities of all entities in this collection, through a many-to-many relation with the relations specified in the parameters. Uses a specific filter to filter the returned AccountCollection objects.</summary>
		''<param name="accountInstance">Extra filter to limit the resultset of AccountCollection</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''<param name="sortClauses">Extra user supplied sort clauses to sort to use instead of the default sorting specified in the query.</param>
		''<remarks>hit for EmptyEntity, (No filter isn't allowed, uses only MaxNumberOfItemsToReturn), or no prefetch path possible. The persistent storage is not modified. If the collection was empty to begin with, the collection will contain all entities in the persistent storage related to the contents of this collection by the relations specified in the parameters relations in the persistent storage</remarks>
		''<param name="pageNumber">Page number to retrieve</param>
		''<param name="pageSize">Page size to use</param>
		''<returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingAccountCollectionViaJournalDetail(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Unlike GetMultiManyToOne, there is no fallback when accountInstance is Nothing.
			' After the optional clear, the call always goes to the DAO.
			If(Not MyBase.SuppressClearInGetMulti) Then
				MyBase.Clear()
			End If
		
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.JournalDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateJournalDAO()
			' The link from Journal to Account runs through JournalDetail, as the method name
			' says. The DAO fills Me in place, and the Boolean only reports the outcome. Paging
			' arguments are passed through unchanged.
			Return dao.GetMultiUsingAccountCollectionViaJournalDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, pageNumber, pageSize)
			
		End Function

		''<summary> Adds to this collection all related entities of all entities in this collection, through a many-to-many relation with the relations specified in the parameters.</summary>
		''<param name="accountInstance">Extra filter to limit the resultset of AccountCollection</param>
		''<param name="prefetchPathToUse">The prefetch path which contains the entities to retrieve. Can be Nothing for an empty path.</param>
		''<remarks>hit for EmptyEntity, (No filter isn't allowed, uses only MaxNumberOfItemsToReturn), or no prefetch path possible. The persistent storage is not modified. If the collection was empty to begin with, the collection will contain all entities in the persistent storage related to the contents of this collection by the relations specified in the parameters relations in the persistent storage</remarks>
		''<returns>true if succeeded, false otherwise</returns>				
		Public Function GetMultiManyToManyUsingAccountCollectionViaJournalDetail(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' This variant takes a prefetch path instead of page arguments, so it never pages. The
			' limit and sort fall back to the collection's own properties.
			Return GetMultiManyToManyUsingAccountCollectionViaJournalDetail(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''<summary> Adds to this collection all related entities of all entities in this collection, through a many-to-many relation with the relations specified in the parameters.</summary>
		''<param name="accountInstance">Extra filter to limit the resultset of AccountCollection</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''<param name="sortClauses">Extra user supplied sort clauses to sort to use instead of the default sorting specified in the query.</param>
		''<param name="prefetchPathToUse">The prefetch path which contains the entities to retrieve. Can be Nothing for an empty path.</param>
		''<remarks>hit for EmptyEntity, (No filter isn't allowed, uses only MaxNumberOfItemsToReturn), or no prefetch path possible. The persistent storage is not modified. If the collection was empty to begin with, the collection will contain all entities in the persistent storage related to the contents of this collection by the relations specified in the parameters relations in the persistent storage</remarks>
		''<returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaJournalDetail(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
				' When SuppressClearInGetMulti is set, the results are added to the current
				' contents instead of replacing them. The same rule applies to every fetch method
				' in this class.
				If(Not MyBase.SuppressClearInGetMulti) Then
				MyBase.Clear()
			End If
		
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.JournalDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateJournalDAO()
			' prefetchPathToUse may be Nothing, in which case only Journal entities are loaded,
			' with no related entities fetched alongside them.
			Return dao.GetMultiUsingAccountCollectionViaJournalDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, prefetchPathToUse)
		End Function


		''<summary>
		''Gets a datatable which contains the resultset of the passed in filter. It will only contain the fields needed to load a JournalEntity
		''</summary>
		''<param name="selectFilter">Filter to use. Can be null or empty.</param>
		''<param name="maxNumberOfItemsToReturn">Maximum nr of rows to return. Can be 0 to indicate that there's no limitation.</param>
		''<param name="sortClauses">Sort clauses, if any specified, empty or null otherwise.</param>
		''<returns>Datatable with the load set filled with data.</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As DataTable
			' Passing Nothing for relations adds no joins, and 0, 0 leaves paging off.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''<summary>
		''Gets a datatable which contains the resultset of the passed in filter. It will only contain the fields needed to load a JournalEntity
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
		''Gets a datatable which contains the resultset of the passed in filter. It will only contain the fields needed to load a JournalEntity
		''</summary>
		''<param name="selectFilter">Filter to use. Can be null or empty.</param>
		''<param name="maxNumberOfItemsToReturn">Maximum nr of rows to return. Can be 0 to indicate that there's no limitation.</param>
		''<param name="sortClauses">Sort clauses, if any specified, empty or null otherwise.</param>
		''<param name="relations">Extra user supplied relations to use.</param>
		''<param name="pageNumber">Page number to retrieve</param>
		''<param name="pageSize">Page size of the page to retrieve</param>
		''<returns>Datatable with the load set filled with data.</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' This method is Shared, so no collection transaction exists and the DAO call receives
			' none. The query therefore cannot join a transaction opened on a collection.
			Dim dao as LORLETO.MelvoLor.DAL.DaoClasses.JournalDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateJournalDAO()
			' The DAO takes the limit and sort before the filter, which differs from this method's
			' parameter order. Keep that order when editing the call.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''<summary>
		''Retrieves in this JournalCollection object all JournalEntity objects with a specified scalar value.
		''</summary>
		''<param name="fieldIndex">The field of which the value should match in the retrieved entities.</param>
		''<param name="aggregateToApply">The aggregatedFunction to apply to the field defined in fieldIndex</param>
		''<returns>Scalar value requested. Nothing in case of a NULL value</returns>
		Public Function GetScalar( _
		ByVal fieldIndex As JournalFieldIndex, _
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
		''Retrieves in this JournalCollection object all JournalEntity objects with a specified scalar value.
		''</summary>
		''<param name="fieldIndex">The field of which the value should match in the retrieved entities.</param>
		''<param name="expressionToExecute">An ExpressionToExecute to apply to the aggregate.</param>
		''<param name="aggregateToApply">The aggregatedFunction to apply to the field defined in fieldIndex</param>
		''<returns>Scalar value requested. Nothing in case of a NULL value</returns>
		Public Function GetScalar( _
		ByVal fieldIndex As JournalFieldIndex, _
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
		''Retrieves in this JournalCollection object all JournalEntity objects with a specified scalar value.
		''</summary>
		''<param name="fieldIndex">The field of which the value should match in the retrieved entities.</param>
		''<param name="expressionToExecute">An ExpressionToExecute to apply to the aggregate.</param>
		''<param name="aggregateToApply">The aggregatedFunction to apply to the field defined in fieldIndex</param>
		''<param name="Filter">Extra filter to limit the resultset of JournalCollection</param>
		''<returns>Scalar value requested. Nothing in case of a NULL value</returns>
		Public Function GetScalar( _
		ByVal fieldIndex As JournalFieldIndex, _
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
		''Retrieves in this JournalCollection object all JournalEntity objects with a specified scalar value.
		''</summary>
		''<param name="fieldIndex">The field of which the value should match in the retrieved entities.</param>
		''<param name="expressionToExecute">An ExpressionToExecute to apply to the aggregate.</param>
		''<param name="aggregateToApply">The aggregatedFunction to apply to the field defined in fieldIndex</param>
		''<param name="Filter">Extra filter to limit the resultset of JournalCollection</param>
		''<param name="groupByClause">GroupBy clauses, if any.</param>
		''<returns>Scalar value requested. Nothing in case of a NULL value</returns>
		Public Function GetScalar( _
		ByVal fieldIndex As JournalFieldIndex, _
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
		''Retrieves in this JournalCollection object all JournalEntity objects with a specified scalar value.
		''</summary>
		''<param name="fieldIndex">The field of which the value should match in the retrieved entities.</param>
		''<param name="expressionToExecute">An ExpressionToExecute to apply to the aggregate.</param>
		''<param name="aggregateToApply">The aggregatedFunction to apply to the field defined in fieldIndex</param>
		''<param name="Filter">Extra filter to limit the resultset of JournalCollection</param>
		''<param name="relations">Extra relations to join.</param>
		''<param name="groupByClause">GroupBy clauses, if any.</param>
		''<returns>Scalar value requested. Nothing in case of a NULL value</returns>
		Public Overridable Function GetScalar( _
		ByVal fieldIndex As JournalFieldIndex, _
		ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, _
		ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, _
		ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, _
		ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, _
		ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object

			' One slot is enough because exactly one value is selected. That single field, with
			' the expression and aggregate settled below, defines the whole query result.
			Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.EntityFields = New SD.LLBLGen.Pro.ORMSupportClasses.EntityFields(1)

			fields(0) = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldFactory.Create(fieldIndex)
			' The created field keeps any expression it already carries when expressionToExecute
			' is Nothing. A non-Nothing argument always replaces it, so passing Nothing never
			' removes a preset expression.
			If(fields(0).ExpressionToApply Is Nothing OrElse Not expressionToExecute Is Nothing) Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' AggregateFunction.None from the caller leaves a preset aggregate untouched, and any
			' other value overrides it. For example, a field preset with Count and called with
			' None still counts, while the same field called with Sum sums instead.
			If(fields(0).AggregateFunctionToApply = SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None OrElse aggregateToApply<> SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None) Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao as LORLETO.MelvoLor.DAL.DaoClasses.JournalDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateJournalDAO()
			' MyBase.Transaction is passed along, so an open transaction on this collection also
			' covers the aggregate query. Filter, relations and groupByClause may each be Nothing,
			' as the shorter overloads show.
			Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
		End Function


		''<summary>Returns a new IDao instance of the generated DAO class for the type of entity this collection is used for.</summary>
		''<returns>A new IDao instance of the generated Dao class for the type of entity this collection is used for.</returns>
		Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
			' This must return the Journal DAO, because the base class uses the DAO it gets here
			' for its own fetches.
			Return LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateJournalDAO()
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
