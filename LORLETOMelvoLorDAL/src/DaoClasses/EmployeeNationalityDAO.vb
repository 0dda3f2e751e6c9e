Namespace DaoClasses
	''' <summary>
	''' DAO class for the table "EmployeeNationality". Used for generated entities only. 
	''' </summary>
	Public Class EmployeeNationalityDAO
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase

		''' <summary> 
		''' General CTor. 
		''' </summary>
		Public Sub New()
			' The entity name string and the factory must both describe EmployeeNationalityEntity,
			' because the base class builds every fetched entity with this factory. The Access
			' query engine means all SQL built by this DAO uses the Access dialect.
			' InheritanceHierarchyType.None marks the entity as outside any inheritance hierarchy,
			' so no subtype filtering is added to its queries.
			MyBase.New(LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance, New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "EmployeeNationalityEntity", New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeNationalityEntityFactory())
		End Sub
		
		''' <summary> 
		''' Constructor for framework internal usage only. DO NOT USE! In very special occasions, a connection to the persistent storage is required
		''' for execution of other, non-entity bound queries. If that's the case, them a custom Dao is developed with a special CTor which calls
		''' this CTor with the connection string to use for the created Dao.
		''' </summary>
		''' <param name="inheritanceInfoProviderToUse">Inheritance info provider instance to use.</param>
		''' <param name="dqeToUse">DynamicQueryEngine object to use.</param>
		''' <param name="typeOfInheritance">Type of the inheritance.</param>
		''' <param name="entityName">Name of the entity.</param>
		''' <param name="entityFactory">The entity factory.</param>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, ByVal dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, ByVal typeOfInheritance As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' All five values are passed to the base class unchanged. The caller alone decides
			' which query engine, factory and entity name the created DAO uses.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary> Fetches the contents of this DAO using the passed in filter, sort clauses and relations</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses"> The order by specifications for the sorting, i.e. PersonFieldIndex.Name Desc</param>
		''' <param name="selectFilter">Predicate to use as the select filter.</param>
		''' <param name="relations">The set of relations to walk to create the necessary joins.</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>Filled datatable with projected data.</returns>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As System.Data.DataTable	
			' The result is a plain DataTable with no entity objects. Paging and the
			' maxNumberOfItemsToReturn cap are both handed to the base action, which applies them
			' together.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function	

		


		''' <summary> Retrieves in the calling EmployeeNationalityCollection object all EmployeeNationalityEntity objects which are related 
		''' via a relation of type 'n:1' with the passed in AccountEntity.</summary>
		''' <remarks>Exists To: Employee - EmployeeNationality - Account</remarks>
		''' <param name="containingTransaction">The transaction in the context of which this method is called. Can be Nothing for no transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the entitites</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses. Can be Nothing, is optional. If not present, no sorting will be done. The sort clauses take effect on the matching elements, not on the client side (caller)</param>
		''' <param name="entityFactoryToUse">The entity factory to use for materialization of the elements, if the result isn't returned as a DataTable. Can't be Nothing.</param>
		''' <param name="accountInstance">AccountEntity instance to be used as a filter in the relation</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This relation doesn't produce any sort of prefetch functionality and should therefore not be used for it. This overload
		''' doesn't offer a prefetch path; the result is paged with pageNumber and pageSize.</remarks>
		Public Function GetMultiUsingAccountCollectionViaEmployee____(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Nothing
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = Nothing
			Dim fieldsInResultSet As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields


			fieldsInResultSet = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeNationalityEntity)

			relations = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' This walks from the nationality to every employee that references it through
			' StrEmployeeNationalityId. The join yields one row per such employee, so a
			' nationality held by several matching employees is matched once for each of them.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeNationalityEntityBase.Relations.EmployeeEntityUsingStrEmployeeNationalityId, "Employee_")
			' The start alias "Employee_" must match the alias given to Employee on the line
			' above. That way both joins go through the same employee row; a different alias would
			' join a second, unrelated copy of Employee. The Account side keeps the empty alias
			' because the filter below is built from a field of the passed instance, and that
			' field carries no alias. It can therefore only bind to an unaliased Account in this
			' join. This overload joins on StrSocialSecurityAccountId. The ViaEmployee overloads
			' differ from each other only by trailing underscores in their names, so choose one by
			' the account column it joins, not by its name.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.AccountEntityUsingStrSocialSecurityAccountId, "Employee_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			selectFilter = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The compared value is whatever the passed instance holds in its field at index 1
			' when this line runs, so fill that field before calling. The index is a position in
			' the Account field list: reordering that entity's fields would change which column is
			' compared, with no compile error. Passing Nothing as accountInstance throws here,
			' before any query is sent.
			selectFilter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' The paged overload of the base GetMulti receives pageNumber and pageSize together
			' with the maxNumberOfItemsToReturn cap. No prefetch path can be given on this route.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary> Retrieves in the calling EmployeeNationalityCollection object all EmployeeNationalityEntity objects which are related 
		''' via a relation of type 'n:1' with the passed in AccountEntity. This function can both be used to retrieve the pure entity objects, but be also
		''' used to retrieve entity objects with prefetch of related entities. See the predicate based GetMulti() with a prefetchPath for more info.</summary>
		''' <remarks>Exists To: Employee - EmployeeNationality - Account; Account - Employee - EmployeeNationality</remarks>
		''' <param name="containingTransaction">The transaction in the context of which this method is called. Can be Nothing for no transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the entitites</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses. Can be Nothing, is optional. If not present, no sorting will be done. The sort clauses take effect on the matching elements, not on the client side (caller)</param>
		''' <param name="entityFactoryToUse">The entity factory to use for materialization of the elements, if the result isn't returned as a DataTable. Can't be Nothing.</param>
		''' <param name="accountInstance">AccountEntity instance to be used as a filter in the relation</param>
		''' <param name="prefetchPathToUse">Prefetch path to be used. The main entity to fetch will be EmployeeNationalityEntity.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This overload will not produce paged result (it will ignore paging elements in the passed in relations collection). This overload is
		''' designed as it doesn't offer page support, therefore no paging will take place.</remarks>
		Public Function GetMultiUsingAccountCollectionViaEmployee____(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Nothing
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = Nothing
			Dim fieldsInResultSet As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields


			fieldsInResultSet = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeNationalityEntity)

			relations = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeNationalityEntityBase.Relations.EmployeeEntityUsingStrEmployeeNationalityId, "Employee_")
			' This is the same two-step walk as the paged social security overload: the
			' nationality leads to "Employee_", which leads to the unaliased Account through
			' StrSocialSecurityAccountId. Both calls must keep the same alias, or the account
			' filter would apply to an employee unrelated to the nationality.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.AccountEntityUsingStrSocialSecurityAccountId, "Employee_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			selectFilter = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The value comes from accountInstance field index 1 at call time, as in the paged
			' overload. It must be filled before the call, and Nothing throws here.
			selectFilter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' No paging values reach the base call. The prefetch path is applied to the
			' nationalities this filter returns, so it sees exactly the set the join and filter
			' produce.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function


		''' <summary> Retrieves in the calling EmployeeNationalityCollection object all EmployeeNationalityEntity objects which are related 
		''' via a relation of type 'n:1' with the passed in AccountEntity.</summary>
		''' <remarks>Exists To: Employee - EmployeeNationality - Account</remarks>
		''' <param name="containingTransaction">The transaction in the context of which this method is called. Can be Nothing for no transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the entitites</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses. Can be Nothing, is optional. If not present, no sorting will be done. The sort clauses take effect on the matching elements, not on the client side (caller)</param>
		''' <param name="entityFactoryToUse">The entity factory to use for materialization of the elements, if the result isn't returned as a DataTable. Can't be Nothing.</param>
		''' <param name="accountInstance">AccountEntity instance to be used as a filter in the relation</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This relation doesn't produce any sort of prefetch functionality and should therefore not be used for it. This overload
		''' doesn't offer a prefetch path; the result is paged with pageNumber and pageSize.</remarks>
		Public Function GetMultiUsingAccountCollectionViaEmployee__(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Nothing
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = Nothing
			Dim fieldsInResultSet As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields


			fieldsInResultSet = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeNationalityEntity)

			relations = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeNationalityEntityBase.Relations.EmployeeEntityUsingStrEmployeeNationalityId, "Employee_")
			' This overload joins Employee to Account on StrLoanAccountId, and that is its only
			' difference from the other account overloads. The alias "Employee_" has to stay
			' identical to the one on the line above so the loan account belongs to the same
			' employee that holds the nationality.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.AccountEntityUsingStrLoanAccountId, "Employee_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			selectFilter = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Index 1 of the passed Account instance supplies the compared value. The instance
			' needs that field filled, and a Nothing instance throws before the query is built.
			selectFilter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' The paged base call. pageNumber and pageSize are forwarded without any check, so
			' whatever range rules the base class applies also hold here.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary> Retrieves in the calling EmployeeNationalityCollection object all EmployeeNationalityEntity objects which are related 
		''' via a relation of type 'n:1' with the passed in AccountEntity. This function can both be used to retrieve the pure entity objects, but be also
		''' used to retrieve entity objects with prefetch of related entities. See the predicate based GetMulti() with a prefetchPath for more info.</summary>
		''' <remarks>Exists To: Employee - EmployeeNationality - Account; Account - Employee - EmployeeNationality</remarks>
		''' <param name="containingTransaction">The transaction in the context of which this method is called. Can be Nothing for no transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the entitites</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses. Can be Nothing, is optional. If not present, no sorting will be done. The sort clauses take effect on the matching elements, not on the client side (caller)</param>
		''' <param name="entityFactoryToUse">The entity factory to use for materialization of the elements, if the result isn't returned as a DataTable. Can't be Nothing.</param>
		''' <param name="accountInstance">AccountEntity instance to be used as a filter in the relation</param>
		''' <param name="prefetchPathToUse">Prefetch path to be used. The main entity to fetch will be EmployeeNationalityEntity.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This overload will not produce paged result (it will ignore paging elements in the passed in relations collection). This overload is
		''' designed as it doesn't offer page support, therefore no paging will take place.</remarks>
		Public Function GetMultiUsingAccountCollectionViaEmployee__(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Nothing
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = Nothing
			Dim fieldsInResultSet As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields


			fieldsInResultSet = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeNationalityEntity)

			relations = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeNationalityEntityBase.Relations.EmployeeEntityUsingStrEmployeeNationalityId, "Employee_")
			' This is the loan account walk again: StrLoanAccountId joins the aliased employee to
			' the unaliased Account. The filter below can only reach that unaliased Account.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.AccountEntityUsingStrLoanAccountId, "Employee_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			selectFilter = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Same filter rule as the paged loan overload: field index 1 of accountInstance, read
			' when this line runs.
			selectFilter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' The prefetch variant. Paging is not available on this path, so the full matching set
			' is loaded, limited only by maxNumberOfItemsToReturn.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function


		''' <summary> Retrieves in the calling EmployeeNationalityCollection object all EmployeeNationalityEntity objects which are related 
		''' via a relation of type 'n:1' with the passed in AccountEntity.</summary>
		''' <remarks>Exists To: Employee - EmployeeNationality - Account</remarks>
		''' <param name="containingTransaction">The transaction in the context of which this method is called. Can be Nothing for no transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the entitites</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses. Can be Nothing, is optional. If not present, no sorting will be done. The sort clauses take effect on the matching elements, not on the client side (caller)</param>
		''' <param name="entityFactoryToUse">The entity factory to use for materialization of the elements, if the result isn't returned as a DataTable. Can't be Nothing.</param>
		''' <param name="accountInstance">AccountEntity instance to be used as a filter in the relation</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This relation doesn't produce any sort of prefetch functionality and should therefore not be used for it. This overload
		''' doesn't offer a prefetch path; the result is paged with pageNumber and pageSize.</remarks>
		Public Function GetMultiUsingAccountCollectionViaEmployee___(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Nothing
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = Nothing
			Dim fieldsInResultSet As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields


			fieldsInResultSet = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeNationalityEntity)

			relations = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeNationalityEntityBase.Relations.EmployeeEntityUsingStrEmployeeNationalityId, "Employee_")
			' This overload joins on StrSalaryAccountId. Because the relation is the only part
			' that tells it apart from the other account overloads, check the joined column when
			' choosing among names that differ only in underscores.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.AccountEntityUsingStrSalaryAccountId, "Employee_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			selectFilter = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The compared value is accountInstance field index 1. That field belongs to the
			' Account entity and is unrelated to which Employee column was joined above: the same
			' index serves all five account relations.
			selectFilter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' Paged fetch. The filter and relations are built fresh on each call, so nothing
			' carries over between calls on the same DAO.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary> Retrieves in the calling EmployeeNationalityCollection object all EmployeeNationalityEntity objects which are related 
		''' via a relation of type 'n:1' with the passed in AccountEntity. This function can both be used to retrieve the pure entity objects, but be also
		''' used to retrieve entity objects with prefetch of related entities. See the predicate based GetMulti() with a prefetchPath for more info.</summary>
		''' <remarks>Exists To: Employee - EmployeeNationality - Account; Account - Employee - EmployeeNationality</remarks>
		''' <param name="containingTransaction">The transaction in the context of which this method is called. Can be Nothing for no transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the entitites</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses. Can be Nothing, is optional. If not present, no sorting will be done. The sort clauses take effect on the matching elements, not on the client side (caller)</param>
		''' <param name="entityFactoryToUse">The entity factory to use for materialization of the elements, if the result isn't returned as a DataTable. Can't be Nothing.</param>
		''' <param name="accountInstance">AccountEntity instance to be used as a filter in the relation</param>
		''' <param name="prefetchPathToUse">Prefetch path to be used. The main entity to fetch will be EmployeeNationalityEntity.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This overload will not produce paged result (it will ignore paging elements in the passed in relations collection). This overload is
		''' designed as it doesn't offer page support, therefore no paging will take place.</remarks>
		Public Function GetMultiUsingAccountCollectionViaEmployee___(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Nothing
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = Nothing
			Dim fieldsInResultSet As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields


			fieldsInResultSet = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeNationalityEntity)

			relations = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeNationalityEntityBase.Relations.EmployeeEntityUsingStrEmployeeNationalityId, "Employee_")
			' This is the salary account walk for the prefetch variant. The alias "Employee_" ties
			' this join to the employee joined from the nationality on the line above.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.AccountEntityUsingStrSalaryAccountId, "Employee_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			selectFilter = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Field index 1 of accountInstance is read at call time, and a Nothing instance throws
			' here.
			selectFilter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' This call takes no page values, so the whole filtered set is fetched and then the
			' prefetch path is applied to it.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function


		''' <summary> Retrieves in the calling EmployeeNationalityCollection object all EmployeeNationalityEntity objects which are related 
		''' via a relation of type 'n:1' with the passed in AccountEntity.</summary>
		''' <remarks>Exists To: Employee - EmployeeNationality - Account</remarks>
		''' <param name="containingTransaction">The transaction in the context of which this method is called. Can be Nothing for no transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the entitites</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses. Can be Nothing, is optional. If not present, no sorting will be done. The sort clauses take effect on the matching elements, not on the client side (caller)</param>
		''' <param name="entityFactoryToUse">The entity factory to use for materialization of the elements, if the result isn't returned as a DataTable. Can't be Nothing.</param>
		''' <param name="accountInstance">AccountEntity instance to be used as a filter in the relation</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This relation doesn't produce any sort of prefetch functionality and should therefore not be used for it. This overload
		''' doesn't offer a prefetch path; the result is paged with pageNumber and pageSize.</remarks>
		Public Function GetMultiUsingAccountCollectionViaEmployee_(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Nothing
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = Nothing
			Dim fieldsInResultSet As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields


			fieldsInResultSet = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeNationalityEntity)

			relations = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeNationalityEntityBase.Relations.EmployeeEntityUsingStrEmployeeNationalityId, "Employee_")
			' This overload joins on StrLeaveAllowanceAccountId. The rest of the method is
			' identical to the other account overloads.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.AccountEntityUsingStrLeaveAllowanceAccountId, "Employee_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			selectFilter = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Account field index 1 supplies the value, so an Account instance with that field
			' unset cannot select the intended employees.
			selectFilter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' Paged fetch through the base GetMulti with the caller's page values passed on
			' unchanged.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary> Retrieves in the calling EmployeeNationalityCollection object all EmployeeNationalityEntity objects which are related 
		''' via a relation of type 'n:1' with the passed in AccountEntity. This function can both be used to retrieve the pure entity objects, but be also
		''' used to retrieve entity objects with prefetch of related entities. See the predicate based GetMulti() with a prefetchPath for more info.</summary>
		''' <remarks>Exists To: Employee - EmployeeNationality - Account; Account - Employee - EmployeeNationality</remarks>
		''' <param name="containingTransaction">The transaction in the context of which this method is called. Can be Nothing for no transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the entitites</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses. Can be Nothing, is optional. If not present, no sorting will be done. The sort clauses take effect on the matching elements, not on the client side (caller)</param>
		''' <param name="entityFactoryToUse">The entity factory to use for materialization of the elements, if the result isn't returned as a DataTable. Can't be Nothing.</param>
		''' <param name="accountInstance">AccountEntity instance to be used as a filter in the relation</param>
		''' <param name="prefetchPathToUse">Prefetch path to be used. The main entity to fetch will be EmployeeNationalityEntity.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This overload will not produce paged result (it will ignore paging elements in the passed in relations collection). This overload is
		''' designed as it doesn't offer page support, therefore no paging will take place.</remarks>
		Public Function GetMultiUsingAccountCollectionViaEmployee_(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Nothing
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = Nothing
			Dim fieldsInResultSet As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields


			fieldsInResultSet = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeNationalityEntity)

			relations = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeNationalityEntityBase.Relations.EmployeeEntityUsingStrEmployeeNationalityId, "Employee_")
			' This is the leave allowance account walk. The employee alias must match the line
			' above, and the Account end stays unaliased so the filter can bind to it.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.AccountEntityUsingStrLeaveAllowanceAccountId, "Employee_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			selectFilter = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The value is taken from index 1 of the passed Account instance when this line runs.
			selectFilter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' This is the prefetch variant without paging.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function


		''' <summary> Retrieves in the calling EmployeeNationalityCollection object all EmployeeNationalityEntity objects which are related 
		''' via a relation of type 'n:1' with the passed in AccountEntity.</summary>
		''' <remarks>Exists To: Employee - EmployeeNationality - Account</remarks>
		''' <param name="containingTransaction">The transaction in the context of which this method is called. Can be Nothing for no transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the entitites</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses. Can be Nothing, is optional. If not present, no sorting will be done. The sort clauses take effect on the matching elements, not on the client side (caller)</param>
		''' <param name="entityFactoryToUse">The entity factory to use for materialization of the elements, if the result isn't returned as a DataTable. Can't be Nothing.</param>
		''' <param name="accountInstance">AccountEntity instance to be used as a filter in the relation</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This relation doesn't produce any sort of prefetch functionality and should therefore not be used for it. This overload
		''' doesn't offer a prefetch path; the result is paged with pageNumber and pageSize.</remarks>
		Public Function GetMultiUsingAccountCollectionViaEmployee(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Nothing
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = Nothing
			Dim fieldsInResultSet As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields


			fieldsInResultSet = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeNationalityEntity)

			relations = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeNationalityEntityBase.Relations.EmployeeEntityUsingStrEmployeeNationalityId, "Employee_")
			' This overload joins on StrIndemnityAllowanceAccountId. It is the only account
			' overload whose name has no trailing underscore.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.AccountEntityUsingStrIndemnityAllowanceAccountId, "Employee_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			selectFilter = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Field index 1 of accountInstance is compared for equality, and Nothing throws here
			' before any query is sent.
			selectFilter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' Paged fetch with the caller's page values and item cap.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary> Retrieves in the calling EmployeeNationalityCollection object all EmployeeNationalityEntity objects which are related 
		''' via a relation of type 'n:1' with the passed in AccountEntity. This function can both be used to retrieve the pure entity objects, but be also
		''' used to retrieve entity objects with prefetch of related entities. See the predicate based GetMulti() with a prefetchPath for more info.</summary>
		''' <remarks>Exists To: Employee - EmployeeNationality - Account; Account - Employee - EmployeeNationality</remarks>
		''' <param name="containingTransaction">The transaction in the context of which this method is called. Can be Nothing for no transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the entitites</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses. Can be Nothing, is optional. If not present, no sorting will be done. The sort clauses take effect on the matching elements, not on the client side (caller)</param>
		''' <param name="entityFactoryToUse">The entity factory to use for materialization of the elements, if the result isn't returned as a DataTable. Can't be Nothing.</param>
		''' <param name="accountInstance">AccountEntity instance to be used as a filter in the relation</param>
		''' <param name="prefetchPathToUse">Prefetch path to be used. The main entity to fetch will be EmployeeNationalityEntity.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This overload will not produce paged result (it will ignore paging elements in the passed in relations collection). This overload is
		''' designed as it doesn't offer page support, therefore no paging will take place.</remarks>
		Public Function GetMultiUsingAccountCollectionViaEmployee(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Nothing
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = Nothing
			Dim fieldsInResultSet As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields


			fieldsInResultSet = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeNationalityEntity)

			relations = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeNationalityEntityBase.Relations.EmployeeEntityUsingStrEmployeeNationalityId, "Employee_")
			' This is the indemnity allowance account walk for the prefetch variant. The
			' "Employee_" alias keeps both joins on one employee row.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.AccountEntityUsingStrIndemnityAllowanceAccountId, "Employee_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			selectFilter = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The value comes from index 1 of accountInstance, read at call time.
			selectFilter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' This path has no paging. The prefetch path sees every nationality that passes the
			' filter, up to maxNumberOfItemsToReturn.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function


		''' <summary> Retrieves in the calling EmployeeNationalityCollection object all EmployeeNationalityEntity objects which are related 
		''' via a relation of type 'n:1' with the passed in EmployeeDepartmentEntity.</summary>
		''' <remarks>Exists To: Employee - EmployeeNationality - EmployeeDepartment</remarks>
		''' <param name="containingTransaction">The transaction in the context of which this method is called. Can be Nothing for no transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the entitites</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses. Can be Nothing, is optional. If not present, no sorting will be done. The sort clauses take effect on the matching elements, not on the client side (caller)</param>
		''' <param name="entityFactoryToUse">The entity factory to use for materialization of the elements, if the result isn't returned as a DataTable. Can't be Nothing.</param>
		''' <param name="employeeDepartmentInstance">EmployeeDepartmentEntity instance to be used as a filter in the relation</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This relation doesn't produce any sort of prefetch functionality and should therefore not be used for it. This overload
		''' doesn't offer a prefetch path; the result is paged with pageNumber and pageSize.</remarks>
		Public Function GetMultiUsingEmployeeDepartmentCollectionViaEmployee(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeDepartmentInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Nothing
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = Nothing
			Dim fieldsInResultSet As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields


			fieldsInResultSet = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeNationalityEntity)

			relations = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeNationalityEntityBase.Relations.EmployeeEntityUsingStrEmployeeNationalityId, "Employee_")
			' This joins the aliased employee to EmployeeDepartment through
			' StrEmployeeDepartmentId. The department end is unaliased for the same reason the
			' Account end is in the account overloads: the filter field below carries no alias.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			selectFilter = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Unlike the account overloads, this reads field index 2 of the passed department
			' instance. The index is positional in the EmployeeDepartment field list, so a change
			' to that entity's field order changes the compared column. Passing Nothing as
			' employeeDepartmentInstance throws here.
			selectFilter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeeDepartmentInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' Paged fetch. A nationality shared by several employees of the department is reached
			' once through each of those employees.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary> Retrieves in the calling EmployeeNationalityCollection object all EmployeeNationalityEntity objects which are related 
		''' via a relation of type 'n:1' with the passed in EmployeeDepartmentEntity.</summary>
		''' <remarks>Exists To: Employee - EmployeeNationality - EmployeeDepartment</remarks>
		''' <param name="containingTransaction">The transaction in the context of which this method is called. Can be Nothing for no transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the entitites</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses. Can be Nothing, is optional. If not present, no sorting will be done. The sort clauses take effect on the matching elements, not on the client side (caller)</param>
		''' <param name="entityFactoryToUse">The entity factory to use for materialization of the elements, if the result isn't returned as a DataTable. Can't be Nothing.</param>
		''' <param name="employeeDepartmentInstance">EmployeeDepartmentEntity instance to be used as a filter in the relation. This parameter is forwarded as-is to the Prefetch Path elements which use this instance as well.</param>
		''' <param name="prefetchPathToUse">Prefetch path to be used. The main entity to fetch will be EmployeeNationalityEntity.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This overload will not produce paged result (it will ignore paging elements in the passed in relations collection). This overload is
		''' designed as it doesn't offer page support, therefore no paging will take place.</remarks>
		Public Function GetMultiUsingEmployeeDepartmentCollectionViaEmployee(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeDepartmentInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Nothing
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = Nothing
			Dim fieldsInResultSet As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields


			fieldsInResultSet = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeNationalityEntity)

			relations = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeNationalityEntityBase.Relations.EmployeeEntityUsingStrEmployeeNationalityId, "Employee_")
			' This is the department walk for the prefetch variant, through
			' StrEmployeeDepartmentId. It uses the same alias pairing as the paged department
			' overload.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			selectFilter = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Field index 2 of employeeDepartmentInstance is read when this line runs, so that
			' field must be filled beforehand.
			selectFilter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeeDepartmentInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' The prefetch variant, with no paging.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function


		''' <summary> Retrieves in the calling EmployeeNationalityCollection object all EmployeeNationalityEntity objects which are related 
		''' via a relation of type 'n:1' with the passed in EmployeeJobTitleEntity.</summary>
		''' <remarks>Exists To: Employee - EmployeeNationality - EmployeeJobTitle</remarks>
		''' <param name="containingTransaction">The transaction in the context of which this method is called. Can be Nothing for no transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the entitites</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses. Can be Nothing, is optional. If not present, no sorting will be done. The sort clauses take effect on the matching elements, not on the client side (caller)</param>
		''' <param name="entityFactoryToUse">The entity factory to use for materialization of the elements, if the result isn't returned as a DataTable. Can't be Nothing.</param>
		''' <param name="employeeJobTitleInstance">EmployeeJobTitleEntity instance to be used as a filter in the relation</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This relation doesn't produce any sort of prefetch functionality and should therefore not be used for it. This overload
		''' doesn't offer a prefetch path; the result is paged with pageNumber and pageSize.</remarks>
		Public Function GetMultiUsingEmployeeJobTitleCollectionViaEmployee(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeJobTitleInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Nothing
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = Nothing
			Dim fieldsInResultSet As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields


			fieldsInResultSet = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeNationalityEntity)

			relations = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeNationalityEntityBase.Relations.EmployeeEntityUsingStrEmployeeNationalityId, "Employee_")
			' This joins the aliased employee to EmployeeJobTitle through StrEmployeeJobTitleId.
			' The job title end stays unaliased so the filter field can bind to it.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			selectFilter = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Field index 2 of the passed job title instance supplies the value. It is a position
			' in the EmployeeJobTitle field list, and a Nothing instance throws here.
			selectFilter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeeJobTitleInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' Paged fetch with the caller's page values and item cap.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary> Retrieves in the calling EmployeeNationalityCollection object all EmployeeNationalityEntity objects which are related 
		''' via a relation of type 'n:1' with the passed in EmployeeJobTitleEntity.</summary>
		''' <remarks>Exists To: Employee - EmployeeNationality - EmployeeJobTitle</remarks>
		''' <param name="containingTransaction">The transaction in the context of which this method is called. Can be Nothing for no transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the entitites</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses. Can be Nothing, is optional. If not present, no sorting will be done. The sort clauses take effect on the matching elements, not on the client side (caller)</param>
		''' <param name="entityFactoryToUse">The entity factory to use for materialization of the elements, if the result isn't returned as a DataTable. Can't be Nothing.</param>
		''' <param name="employeeJobTitleInstance">EmployeeJobTitleEntity instance to be used as a filter in the relation. This parameter is forwarded as-is to the Prefetch Path elements which use this instance as well.</param>
		''' <param name="prefetchPathToUse">Prefetch path to be used. The main entity to fetch will be EmployeeNationalityEntity.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		''' <remarks>This overload will not produce paged result (it will ignore paging elements in the passed in relations collection). This overload is
		''' designed as it doesn't offer page support, therefore no paging will take place.</remarks>
		Public Function GetMultiUsingEmployeeJobTitleCollectionViaEmployee(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeJobTitleInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Nothing
			Dim relations As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = Nothing
			Dim fieldsInResultSet As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields


			fieldsInResultSet = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeNationalityEntity)

			relations = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeNationalityEntityBase.Relations.EmployeeEntityUsingStrEmployeeNationalityId, "Employee_")
			' This is the job title walk for the prefetch variant. "Employee_" must match the
			' alias on the line above.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

			selectFilter = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Index 2 of employeeJobTitleInstance is read at call time.
			selectFilter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeeJobTitleInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

			' This path has no paging, and the prefetch path is applied to the filtered
			' nationalities.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>
		''' Every fetch in this DAO takes its connection from this override. The passed transaction,
		''' which may be Nothing, is handed to DbUtils, which decides the connection.
		''' </summary>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction) As System.Data.IDbConnection
			Return LORLETO.MelvoLor.DAL.HelperClasses.DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>
		''' DataTable fetches get their adapter from DbUtils, so this DAO creates no adapter of its
		''' own.
		''' </summary>
		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			Return LORLETO.MelvoLor.DAL.HelperClasses.DbUtils.CreateDataAdapter()
		End Function
	End Class
End Namespace
