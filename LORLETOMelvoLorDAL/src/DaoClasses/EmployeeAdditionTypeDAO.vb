Namespace DaoClasses
''' <summary>Generic DAO implementation for the EmployeeAdditionTypeEntity object.</summary>
Public Class EmployeeAdditionTypeDAO
	Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase
	''' <summary>
	''' Binds this DAO to the Access query engine and to the EmployeeAdditionTypeEntity name and
	''' factory. The name string and the factory must describe the same entity.
	''' </summary>
	Public Sub New()
		MyBase.New( LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance(), new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "EmployeeAdditionTypeEntity", new LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeAdditionTypeEntityFactory())
	End Sub
	
	''' <summary>
	''' Lets code in this assembly supply its own inheritance provider, query engine, entity name
	''' and factory instead of the defaults above.
	''' </summary>
	Friend Sub New( inheritanceInfoProviderToUse As  SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, typeOfInheritance As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType, entityName as String, entityFactory as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
		MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
	End Sub
				
			
	''' <summary>Retrieves in the calling EmployeeAdditionTypeCollection object all EmployeeAdditionTypeEntity objects which fit on the predicate expression Filter. Containing transaction is transactionToUse. Filter can be null, in which case all rows are queries.</summary>
	''' <returns>true if the load succeeded, false otherwise</returns>
	Public Overloads Function GetMulti(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
		' The factory is stored on the instance, so it stays in effect for later calls on this
		' same DAO.
		Me.EntityFactoryToUse = entityFactoryToUse
		Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeAdditionTypeEntity)
		' Only the account instance can restrict the fetch here. Passing Nothing leaves the
		' foreign-key filter empty.
		Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Me.CreateFilterUsingForeignKeys(accountInstance, fieldsToReturn)
		If Not Filter Is Nothing Then
			' The caller's filter is joined with AND, so it narrows the result and cannot widen
			' it.
			selectFilter.AddWithAnd(Filter)
		End If

		Return Me.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
	End Function

	''' <summary>Retrieves in a datatable all EmployeeAdditionTypeEntity objects which fit on the specified predicate expression selectFilter. Only the fields specified in the DataTable object are retrieved, if the entity in the collection is empty. Relations are used to join related entities to the resultset.</summary>
	''' <returns>A DataTable with the resultset.</returns>
	Public Overridable Overloads Function GetMultiAsDataTable(maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
		' Nothing is added to the caller's filter here. A filter that names fields of another
		' entity therefore needs the matching relation in relations, or the query refers to a
		' table that was never joined.
		Return Me.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
	End Function


	''' <summary>Retrieves in the calling EmployeeAdditionTypeCollection object all EmployeeAdditionTypeEntity objects which are related via a relation of type 'many-to-many' with the passed in EntityInstance, using the relation between the EmployeeAdditionTypeEntity and the CurrencyEntity via the related entity EmployeeAdditionEntity. The EntityInstance should be of a type CurrencyEntity. 
	''' This function could be used to get all related entities of a many-to-many relationship from either side. </summary>
	''' <param name="containingTransaction">Transaction which will contain the fetch query</param>
	''' <param name="collectionToFill">Collection to be filled with the entities retrieved by the DAO.</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Specify 0 (zero) to allow unlimited results to be returned.</param>
	''' <param name="sortClauses">Order by clauses. Specify null or Nothing if you want to retrieve the entities without sorting. To specify more than one sort expressions, use SortExpression instances and add them to each other, e.g. SortExpression1 + SortExpression2</param>
	''' <param name="entityFactoryToUse">The factory to use to generate necessary entities</param>
	''' <returns>true if the fetch succeeded, false otherwise. Contained entities are available through the collectionToFill parameter.</returns>
	Public Overloads Function GetMultiUsingCurrencyCollectionViaEmployeeAddition(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
		' Joins EmployeeAdditionType to EmployeeAddition and then to Currency. It keeps the
		' addition types that an EmployeeAddition row links to the given currency.
		Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeAdditionTypeEntity)
		Dim relations as SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = new SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
		' The alias EmployeeAddition_ names the middle table. The next relation must reuse exactly
		' this alias so that both joins meet on the same EmployeeAddition instance.
		relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeAdditionTypeEntityBase.Relations.EmployeeAdditionEntityUsingStrEmployeeAdditionTypeId, "EmployeeAddition_")
		' The far side gets an empty alias, so Currency is joined without one. The filter field
		' taken from currencyInstance refers to the table in that same unaliased way.
		relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeAdditionEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeAddition_", string.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
		Dim selectFilter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
		' No compare value is passed, so the value comes from the field itself: whatever
		' currencyInstance holds at field position 1. There is no Nothing check here, unlike
		' CreateFilterUsingForeignKeys, so a Nothing currencyInstance throws
		' NullReferenceException.
		selectFilter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(currencyInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
		' This is the paging overload. The fetch goes through the base class with the relations
		' built above.
		return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
	End Function

	''' <summary>Retrieves in the calling EmployeeAdditionTypeCollection object all EmployeeAdditionTypeEntity objects which are related via a relation of type 'many-to-many' with the passed in EntityInstance, using the relation between the EmployeeAdditionTypeEntity and the CurrencyEntity via the related entity EmployeeAdditionEntity. The EntityInstance should be of a type CurrencyEntity. 
	''' This function could be used to get all related entities of a many-to-many relationship from either side. </summary>
	''' <param name="containingTransaction">Transaction which will contain the fetch query</param>
	''' <param name="collectionToFill">Collection to be filled with the entities retrieved by the DAO.</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Specify 0 (zero) to allow unlimited results to be returned.</param>
	''' <param name="sortClauses">Order by clauses. Specify null or Nothing if you want to retrieve the entities without sorting. To specify more than one sort expressions, use SortExpression instances and add them to each other, e.g. SortExpression1 + SortExpression2</param>
	''' <param name="entityFactoryToUse">The factory to use to generate necessary entities</param>
	''' <param name="prefetchPathToUse">IPrefetchPath implementation which contains the paths to prefetch when the objects are fetched.</param>
	''' <returns>true if the fetch succeeded, false otherwise. Contained entities are available through the collectionToFill parameter, and if prefetched, the related entities are available through the prefetchPathToUse specified instance.</returns>
	Public Overloads Function GetMultiUsingCurrencyCollectionViaEmployeeAddition(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Builds the same join and filter as the paging overload, but takes a prefetch path
		' instead of paging values.
		Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeAdditionTypeEntity)
		Dim relations as SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = new SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
		relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeAdditionTypeEntityBase.Relations.EmployeeAdditionEntityUsingStrEmployeeAdditionTypeId, "EmployeeAddition_")
		relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeAdditionEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeAddition_", string.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
		Dim selectFilter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
		' The value is read from field position 1 of currencyInstance, which must not be Nothing.
		selectFilter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(currencyInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
		' Resolves to an inherited GetMulti overload that takes a prefetch path. This class's own
		' GetMulti needs an account instance and paging values instead.
		return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in the calling EmployeeAdditionTypeCollection object all EmployeeAdditionTypeEntity objects which are related via a relation of type 'many-to-many' with the passed in EntityInstance, using the relation between the EmployeeAdditionTypeEntity and the EmployeeEntity via the related entity EmployeeAdditionEntity. The EntityInstance should be of a type EmployeeEntity. 
	''' This function could be used to get all related entities of a many-to-many relationship from either side. </summary>
	''' <param name="containingTransaction">Transaction which will contain the fetch query</param>
	''' <param name="collectionToFill">Collection to be filled with the entities retrieved by the DAO.</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Specify 0 (zero) to allow unlimited results to be returned.</param>
	''' <param name="sortClauses">Order by clauses. Specify null or Nothing if you want to retrieve the entities without sorting. To specify more than one sort expressions, use SortExpression instances and add them to each other, e.g. SortExpression1 + SortExpression2</param>
	''' <param name="entityFactoryToUse">The factory to use to generate necessary entities</param>
	''' <returns>true if the fetch succeeded, false otherwise. Contained entities are available through the collectionToFill parameter.</returns>
	Public Overloads Function GetMultiUsingEmployeeCollectionViaEmployeeAddition(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
		' Returns the addition types that some EmployeeAddition row links to the given employee.
		' The join path matches the currency variant up to the last relation.
		Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeAdditionTypeEntity)
		Dim relations as SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = new SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
		relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeAdditionTypeEntityBase.Relations.EmployeeAdditionEntityUsingStrEmployeeAdditionTypeId, "EmployeeAddition_")
		' Only this relation differs from the currency variant. Its start alias must still match
		' the EmployeeAddition_ alias used just above.
		relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeAdditionEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeAddition_", string.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
		Dim selectFilter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
		' The value is read from field position 1 of employeeInstance. If employeeInstance is
		' Nothing, the access throws NullReferenceException.
		selectFilter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeeInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
		' This is the paging overload. It uses the base fetch with the employee join.
		return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
	End Function

	''' <summary>Retrieves in the calling EmployeeAdditionTypeCollection object all EmployeeAdditionTypeEntity objects which are related via a relation of type 'many-to-many' with the passed in EntityInstance, using the relation between the EmployeeAdditionTypeEntity and the EmployeeEntity via the related entity EmployeeAdditionEntity. The EntityInstance should be of a type EmployeeEntity. 
	''' This function could be used to get all related entities of a many-to-many relationship from either side. </summary>
	''' <param name="containingTransaction">Transaction which will contain the fetch query</param>
	''' <param name="collectionToFill">Collection to be filled with the entities retrieved by the DAO.</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Specify 0 (zero) to allow unlimited results to be returned.</param>
	''' <param name="sortClauses">Order by clauses. Specify null or Nothing if you want to retrieve the entities without sorting. To specify more than one sort expressions, use SortExpression instances and add them to each other, e.g. SortExpression1 + SortExpression2</param>
	''' <param name="entityFactoryToUse">The factory to use to generate necessary entities</param>
	''' <param name="prefetchPathToUse">IPrefetchPath implementation which contains the paths to prefetch when the objects are fetched.</param>
	''' <returns>true if the fetch succeeded, false otherwise. Contained entities are available through the collectionToFill parameter, and if prefetched, the related entities are available through the prefetchPathToUse specified instance.</returns>
	Public Overloads Function GetMultiUsingEmployeeCollectionViaEmployeeAddition(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Builds the same join and filter as the employee paging overload, but takes a prefetch
		' path instead of paging values.
		Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeAdditionTypeEntity)
		Dim relations as SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = new SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
		relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeAdditionTypeEntityBase.Relations.EmployeeAdditionEntityUsingStrEmployeeAdditionTypeId, "EmployeeAddition_")
		relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeAdditionEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeAddition_", string.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
		Dim selectFilter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
		' The value is read from field position 1 of employeeInstance, which must not be Nothing.
		selectFilter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeeInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
		' Resolves to the inherited prefetch-path overload, for the same reason as in the currency
		' variant.
		return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
	End Function

	''' <summary>Deletes entities from the persistent storage, using a predicate expression to determine which entities to delete.</summary>
	''' <param name="containingTransaction">The transaction the deletion has to take place in.</param>
	''' <returns>Amount of deleted rows.</returns>
	Public Overloads Function DeleteMulti(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
		Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeAdditionTypeEntity)

		' When accountInstance is Nothing the filter is empty. Nothing then restricts the delete,
		' so every EmployeeAdditionType row is removed.
		Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Me.CreateFilterUsingForeignKeys(accountInstance, fieldsToReturn)
		Return MyBase.DeleteMulti(containingTransaction, selectFilter)
	End Function


	''' <summary>Updates entities, using the values in the passed entity entityWithNewValues as the new values for the entity to update. Predicate expression filter is used to determine which entities to update.</summary>
	''' <param name="entityWithNewValues">Entity with new values for the entities to update, specified by filter.</param>
	''' <param name="containingTransaction">Transaction which will contain the update query(ies)</param>
	''' <returns>Amount of updated rows.</returns>
	Public Overloads Function UpdateMulti(entityWithNewValues As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
		Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeAdditionTypeEntity)
		' When accountInstance is Nothing the filter is empty, so every EmployeeAdditionType row
		' receives the new values.
		Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Me.CreateFilterUsingForeignKeys(accountInstance, fieldsToReturn)
		Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, selectFilter)
	End Function

	''' <summary>Determines the database connection to use. By default it will use the default catalog name for the connection. Foreign catalog names specified in the queries and/or entity mapping will be used as the object model specifies</summary>
	''' <param name="transactionToUse">The transaction to use.</param>
	''' <returns>The IDbConnection instance to use for the query. </returns>
	Protected Overrides Function DetermineConnectionToUse(transactionToUse As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction) As System.Data.IDbConnection
		' Delegated so that every DAO resolves its connection, with or without a transaction,
		' through the one shared DbUtils routine.
		Return  LORLETO.MelvoLor.DAL.HelperClasses.DbUtils.DetermineConnectionToUse(transactionToUse)
	End function


	''' <summary>Will instantiate an empty DataAdapter object and return it to the caller.</summary>
	''' <returns>IDataAdapter implementation, an empty DataAdapter.</returns>
	Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
		Return LORLETO.MelvoLor.DAL.HelperClasses.DbUtils.CreateDataAdapter()
	End Function

	''' <summary>Creates the filter predicate expression using the passed in related entity instances.</summary>
	''' <param name="accountInstance">AccountEntity instance to create the filter for.</param>
	''' <param name="fieldsToReturn">Fields to return in resultset</param>
	''' <returns>Ready to use expression.</returns>
	Private Function CreateFilterUsingForeignKeys(accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields) As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
		' Only the account instance can restrict here, so the expression holds at most one
		' condition.
		Dim toReturn as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			If Not accountInstance Is Nothing Then
				' The index picks a field by its position in the set that EntityFieldsFactory
				' creates, so it must follow that order. CType throws InvalidCastException when
				' accountInstance is not an AccountEntity.
				toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(5), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, (CType(accountInstance,LORLETO.MelvoLor.DAL.EntityClasses.AccountEntity).StrAccountId)))
			End If
		' When accountInstance is Nothing, an empty expression is returned and the query built
		' from it has no restriction.
		Return toReturn
	End Function

	End Class
End Namespace
