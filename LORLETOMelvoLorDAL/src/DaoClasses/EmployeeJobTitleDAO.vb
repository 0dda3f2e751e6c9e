Namespace DaoClasses
	''<summary>DAO class for the table 'EmployeeJobTitle'. Will hold all custom code for this table. </summary>
	Public Class EmployeeJobTitleDAO
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase

		''<summary>CTor</summary>
		Public Sub New()
			' This public constructor ties the DAO to the Access dynamic query engine and the
			' EmployeeJobTitle entity factory. InheritanceHierarchyType.None marks the entity as
			' having no inheritance hierarchy. The entity name string is passed alongside the
			' factory and has to describe the same entity.
			MyBase.New(LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "EmployeeJobTitleEntity", New FactoryClasses.EmployeeJobTitleEntityFactory())
		End Sub

		''<summary>CTor</summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, ByVal dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, ByVal typeOfInheritance As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' This Friend constructor lets code inside this assembly supply its own inheritance
			' provider, query engine, entity name and factory, for example for a derived DAO.
			' Nothing here checks the arguments for consistency with each other.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		
		''<summary>
		''Retrieves in an efficient way only the information for the datagrid. Doesn't fetch in entity objects and is therefore much faster. The datatable which is returned
		''will contain all rows from the table in the database which satisfy the filter in selectfilter, and will only contain those columns in the resultset as defined in the 
		'', specifying the fieldset for the query. If one or more of the fields are part of an exclude field list in any of the related entities (directly or indirectly) related
		''to this entity, these fields will be skipped. Only the fields of this entity are taken into account.
		''</summary>
		''<param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''<param name="sortClauses">The order by specifications for the sorting, if any. Pass Null, to leave unsorted.</param>
		''<param name="selectFilter">Predicate to use as the filter for the query. If not specified or null, no filter predicate will be used.</param>
		''<param name="relations">The set of relations between other entities/collections and the desired entity to fetch, creating a join/prefetch path.</param>
		''<param name="pageNumber">The page number to retrieve</param>
		''<param name="pageSize">The pagesize of the page to retrieve</param>
		''<returns>a populated datatable with the resultset of the query.</returns>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' Everything is passed straight to the base action. No relations are added here, so a
			' selectFilter on fields of related entities works only if the caller supplies the
			' matching relations.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''<summary>'Social Security Accounts' relation is a m:1 relation between Employee entity and Account entity. This method retrieves, filters &amp; sorts a collection of EmployeeJobTitleEntity objects, based on the requirements specified. The EntityCollection object which is filled will directly contain the rows retrieved from the persistent storage.</summary>
		''<param name="containingTransaction">The transaction object to use for this operation (can be Nothing). A not-Nothing transaction object is used to read data and fill the passed in collectionToFill object. </param>
		''<param name="collectionToFill">The collection to be filled with the entity rows from the persistent storage</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of EmployeeJobTitleEntity objects to return by the Adapter with this retrieval query.</param>
		''<param name="sortClauses">The order by specifications for the sorting of the resultset when retrieved from the persistent storage, if any. Pass Nothing to leave unsorted.</param>
		''<param name="entityFactoryToUse">The entity factory to use for creating contained entity objects.</param>
		''<param name="accountInstance">Account instance to use as a filter for the EntityJobTitle objects to return</param>
		''<param name="pageNumber">The page number to retrieve</param>
		''<param name="pageSize">The pagesize of the page to retrieve</param>
		''<returns>true if the operation succeeded, false otherwise.</returns>
		Public Function GetMultiUsingAccountCollectionViaEmployee____(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeJobTitleEntity)
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Job titles reach accounts only through Employee, so a job title with no employees is
			' never returned here. A job title held by several employees that share the account
			' appears once per such employee in the joined rows.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "Employee_")
			' The second join starts from the alias "Employee_" given to the first join and ends
			' at Account with an empty alias. The start alias has to equal the first join's alias
			' exactly, or the two joins no longer chain through the same Employee table. The empty
			' end alias is what lets the unaliased filter field refer to this Account. Only the
			' social security account key of Employee is joined, so employees tied to the same
			' account through another role are not matched.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.AccountEntityUsingStrSocialSecurityAccountId, "Employee_", string.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The filter value is read from field index 1 of the passed Account instance. The
			' index is positional, not a field name, so a change in the Account entity's field
			' order makes this compare a different column without any error. accountInstance is
			' dereferenced here before any query runs, so Nothing ends in an exception rather than
			' an empty collection. The predicate field carries no alias, so it binds to the
			' Account table joined with the empty end alias on the line above.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the paged overload. pageNumber and pageSize go to the base GetMulti
			' unchanged, together with the relations, without which the filter on Account could
			' not be evaluated. The Boolean result comes straight from GetMulti, and the rows land
			' in collectionToFill.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''<summary>'Social Security Accounts' relation is a m:1 relation between Employee entity and Account entity.  This method retrieves, filters &amp; sorts a collection of EmployeeJobTitleEntity objects, based on the requirements specified. The EntityCollection object which is filled will directly contain the rows retrieved from the persistent storage.</summary>
		''<param name="containingTransaction">The transaction object to use for this operation (can be Nothing). A not-Nothing transaction object is used to read data and fill the passed in collectionToFill object. </param>
		''<param name="collectionToFill">The collection to be filled with the entity rows from the persistent storage</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of EmployeeJobTitleEntity objects to return by the Adapter with this retrieval query.</param>
		''<param name="sortClauses">The order by specifications for the sorting of the resultset when retrieved from the persistent storage, if any. Pass Nothing to leave unsorted.</param>
		''<param name="entityFactoryToUse">The entity factory to use for creating contained entity objects.</param>
		''<param name="accountInstance">Account instance to use as a filter for the EntityJobTitle objects to return</param>
		''<returns>true if the operation succeeded, false otherwise.</returns>
		Public Function GetMultiUsingAccountCollectionViaEmployee____(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeJobTitleEntity)
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "Employee_")
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.AccountEntityUsingStrSocialSecurityAccountId, "Employee_", string.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the prefetch overload. It has no paging parameters, and prefetchPathToUse
			' decides which related entities are loaded together with the job titles. Its
			' relations and filter must stay identical to the paged form above.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''<summary>'Loan Accounts' relation is a m:1 relation between Employee entity and Account entity. This method retrieves, filters &amp; sorts a collection of EmployeeJobTitleEntity objects, based on the requirements specified. The EntityCollection object which is filled will directly contain the rows retrieved from the persistent storage.</summary>
		''<param name="containingTransaction">The transaction object to use for this operation (can be Nothing). A not-Nothing transaction object is used to read data and fill the passed in collectionToFill object. </param>
		''<param name="collectionToFill">The collection to be filled with the entity rows from the persistent storage</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of EmployeeJobTitleEntity objects to return by the Adapter with this retrieval query.</param>
		''<param name="sortClauses">The order by specifications for the sorting of the resultset when retrieved from the persistent storage, if any. Pass Nothing to leave unsorted.</param>
		''<param name="entityFactoryToUse">The entity factory to use for creating contained entity objects.</param>
		''<param name="accountInstance">Account instance to use as a filter for the EntityJobTitle objects to return</param>
		''<param name="pageNumber">The page number to retrieve</param>
		''<param name="pageSize">The pagesize of the page to retrieve</param>
		''<returns>true if the operation succeeded, false otherwise.</returns>
		Public Function GetMultiUsingAccountCollectionViaEmployee__(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeJobTitleEntity)
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "Employee_")
			' This joins the loan account key of Employee. It is the only line that differs from
			' the social security variant, so the number of trailing underscores in the method
			' name is the only thing telling callers which account role is matched.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.AccountEntityUsingStrLoanAccountId, "Employee_", string.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The filter reads Account field index 1, the same position as in every other account
			' variant, and accountInstance must not be Nothing.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the paged loan variant. Paging is applied to the joined query, so page
			' boundaries count joined rows.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''<summary>'Loan Accounts' relation is a m:1 relation between Employee entity and Account entity.  This method retrieves, filters &amp; sorts a collection of EmployeeJobTitleEntity objects, based on the requirements specified. The EntityCollection object which is filled will directly contain the rows retrieved from the persistent storage.</summary>
		''<param name="containingTransaction">The transaction object to use for this operation (can be Nothing). A not-Nothing transaction object is used to read data and fill the passed in collectionToFill object. </param>
		''<param name="collectionToFill">The collection to be filled with the entity rows from the persistent storage</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of EmployeeJobTitleEntity objects to return by the Adapter with this retrieval query.</param>
		''<param name="sortClauses">The order by specifications for the sorting of the resultset when retrieved from the persistent storage, if any. Pass Nothing to leave unsorted.</param>
		''<param name="entityFactoryToUse">The entity factory to use for creating contained entity objects.</param>
		''<param name="accountInstance">Account instance to use as a filter for the EntityJobTitle objects to return</param>
		''<returns>true if the operation succeeded, false otherwise.</returns>
		Public Function GetMultiUsingAccountCollectionViaEmployee__(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeJobTitleEntity)
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "Employee_")
			' This uses the same loan account join as the paged overload. Both must change
			' together, or the two overloads return different sets for the same account.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.AccountEntityUsingStrLoanAccountId, "Employee_", string.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The filter reads Account field index 1, taken by position. Keep it in step with the
			' paged overload.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the prefetch loan variant. The prefetch path is applied to the job titles
			' that pass the loan account filter.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''<summary>'Salary Accounts' relation is a m:1 relation between Employee entity and Account entity. This method retrieves, filters &amp; sorts a collection of EmployeeJobTitleEntity objects, based on the requirements specified. The EntityCollection object which is filled will directly contain the rows retrieved from the persistent storage.</summary>
		''<param name="containingTransaction">The transaction object to use for this operation (can be Nothing). A not-Nothing transaction object is used to read data and fill the passed in collectionToFill object. </param>
		''<param name="collectionToFill">The collection to be filled with the entity rows from the persistent storage</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of EmployeeJobTitleEntity objects to return by the Adapter with this retrieval query.</param>
		''<param name="sortClauses">The order by specifications for the sorting of the resultset when retrieved from the persistent storage, if any. Pass Nothing to leave unsorted.</param>
		''<param name="entityFactoryToUse">The entity factory to use for creating contained entity objects.</param>
		''<param name="accountInstance">Account instance to use as a filter for the EntityJobTitle objects to return</param>
		''<param name="pageNumber">The page number to retrieve</param>
		''<param name="pageSize">The pagesize of the page to retrieve</param>
		''<returns>true if the operation succeeded, false otherwise.</returns>
		Public Function GetMultiUsingAccountCollectionViaEmployee___(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeJobTitleEntity)
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "Employee_")
			' This joins the salary account key of Employee. The "Employee_" start alias must
			' match the alias of the first join for the chain to hold.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.AccountEntityUsingStrSalaryAccountId, "Employee_", string.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The filter reads Account field index 1, taken by position, so it depends on the
			' Account field order.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the paged salary variant. It passes the paging values to GetMulti unchanged.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''<summary>'Salary Accounts' relation is a m:1 relation between Employee entity and Account entity.  This method retrieves, filters &amp; sorts a collection of EmployeeJobTitleEntity objects, based on the requirements specified. The EntityCollection object which is filled will directly contain the rows retrieved from the persistent storage.</summary>
		''<param name="containingTransaction">The transaction object to use for this operation (can be Nothing). A not-Nothing transaction object is used to read data and fill the passed in collectionToFill object. </param>
		''<param name="collectionToFill">The collection to be filled with the entity rows from the persistent storage</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of EmployeeJobTitleEntity objects to return by the Adapter with this retrieval query.</param>
		''<param name="sortClauses">The order by specifications for the sorting of the resultset when retrieved from the persistent storage, if any. Pass Nothing to leave unsorted.</param>
		''<param name="entityFactoryToUse">The entity factory to use for creating contained entity objects.</param>
		''<param name="accountInstance">Account instance to use as a filter for the EntityJobTitle objects to return</param>
		''<returns>true if the operation succeeded, false otherwise.</returns>
		Public Function GetMultiUsingAccountCollectionViaEmployee___(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeJobTitleEntity)
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "Employee_")
			' This uses the salary account join, the same as the paged form of this method name.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.AccountEntityUsingStrSalaryAccountId, "Employee_", string.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The filter reads Account field index 1, the same as the paged salary overload.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the prefetch salary variant. It does no paging.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''<summary>'Leave Allowance Accounts' relation is a m:1 relation between Employee entity and Account entity. This method retrieves, filters &amp; sorts a collection of EmployeeJobTitleEntity objects, based on the requirements specified. The EntityCollection object which is filled will directly contain the rows retrieved from the persistent storage.</summary>
		''<param name="containingTransaction">The transaction object to use for this operation (can be Nothing). A not-Nothing transaction object is used to read data and fill the passed in collectionToFill object. </param>
		''<param name="collectionToFill">The collection to be filled with the entity rows from the persistent storage</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of EmployeeJobTitleEntity objects to return by the Adapter with this retrieval query.</param>
		''<param name="sortClauses">The order by specifications for the sorting of the resultset when retrieved from the persistent storage, if any. Pass Nothing to leave unsorted.</param>
		''<param name="entityFactoryToUse">The entity factory to use for creating contained entity objects.</param>
		''<param name="accountInstance">Account instance to use as a filter for the EntityJobTitle objects to return</param>
		''<param name="pageNumber">The page number to retrieve</param>
		''<param name="pageSize">The pagesize of the page to retrieve</param>
		''<returns>true if the operation succeeded, false otherwise.</returns>
		Public Function GetMultiUsingAccountCollectionViaEmployee_(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeJobTitleEntity)
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "Employee_")
			' This joins the leave allowance account key of Employee. The method name has a single
			' trailing underscore and must not be confused with the other account variants.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.AccountEntityUsingStrLeaveAllowanceAccountId, "Employee_", string.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The filter reads Account field index 1, taken by position. accountInstance must not
			' be Nothing.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the paged leave allowance variant. It passes the paging values to GetMulti
			' unchanged.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''<summary>'Leave Allowance Accounts' relation is a m:1 relation between Employee entity and Account entity.  This method retrieves, filters &amp; sorts a collection of EmployeeJobTitleEntity objects, based on the requirements specified. The EntityCollection object which is filled will directly contain the rows retrieved from the persistent storage.</summary>
		''<param name="containingTransaction">The transaction object to use for this operation (can be Nothing). A not-Nothing transaction object is used to read data and fill the passed in collectionToFill object. </param>
		''<param name="collectionToFill">The collection to be filled with the entity rows from the persistent storage</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of EmployeeJobTitleEntity objects to return by the Adapter with this retrieval query.</param>
		''<param name="sortClauses">The order by specifications for the sorting of the resultset when retrieved from the persistent storage, if any. Pass Nothing to leave unsorted.</param>
		''<param name="entityFactoryToUse">The entity factory to use for creating contained entity objects.</param>
		''<param name="accountInstance">Account instance to use as a filter for the EntityJobTitle objects to return</param>
		''<returns>true if the operation succeeded, false otherwise.</returns>
		Public Function GetMultiUsingAccountCollectionViaEmployee_(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeJobTitleEntity)
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "Employee_")
			' This uses the leave allowance join, the same as the paged form above.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.AccountEntityUsingStrLeaveAllowanceAccountId, "Employee_", string.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The filter reads Account field index 1, the same as the paged leave allowance
			' overload.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the prefetch leave allowance variant. It does no paging.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''<summary>'Indemnity Accounts' relation is a m:1 relation between Employee entity and Account entity. This method retrieves, filters &amp; sorts a collection of EmployeeJobTitleEntity objects, based on the requirements specified. The EntityCollection object which is filled will directly contain the rows retrieved from the persistent storage.</summary>
		''<param name="containingTransaction">The transaction object to use for this operation (can be Nothing). A not-Nothing transaction object is used to read data and fill the passed in collectionToFill object. </param>
		''<param name="collectionToFill">The collection to be filled with the entity rows from the persistent storage</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of EmployeeJobTitleEntity objects to return by the Adapter with this retrieval query.</param>
		''<param name="sortClauses">The order by specifications for the sorting of the resultset when retrieved from the persistent storage, if any. Pass Nothing to leave unsorted.</param>
		''<param name="entityFactoryToUse">The entity factory to use for creating contained entity objects.</param>
		''<param name="accountInstance">Account instance to use as a filter for the EntityJobTitle objects to return</param>
		''<param name="pageNumber">The page number to retrieve</param>
		''<param name="pageSize">The pagesize of the page to retrieve</param>
		''<returns>true if the operation succeeded, false otherwise.</returns>
		Public Function GetMultiUsingAccountCollectionViaEmployee(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeJobTitleEntity)
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "Employee_")
			' This joins the indemnity allowance account key of Employee. The method name without
			' a suffix belongs to this relation, not to a general account lookup.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.AccountEntityUsingStrIndemnityAllowanceAccountId, "Employee_", string.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The filter reads Account field index 1, taken by position. accountInstance must not
			' be Nothing.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the paged indemnity variant. It passes the paging values to GetMulti
			' unchanged.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''<summary>'Indemnity Accounts' relation is a m:1 relation between Employee entity and Account entity.  This method retrieves, filters &amp; sorts a collection of EmployeeJobTitleEntity objects, based on the requirements specified. The EntityCollection object which is filled will directly contain the rows retrieved from the persistent storage.</summary>
		''<param name="containingTransaction">The transaction object to use for this operation (can be Nothing). A not-Nothing transaction object is used to read data and fill the passed in collectionToFill object. </param>
		''<param name="collectionToFill">The collection to be filled with the entity rows from the persistent storage</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of EmployeeJobTitleEntity objects to return by the Adapter with this retrieval query.</param>
		''<param name="sortClauses">The order by specifications for the sorting of the resultset when retrieved from the persistent storage, if any. Pass Nothing to leave unsorted.</param>
		''<param name="entityFactoryToUse">The entity factory to use for creating contained entity objects.</param>
		''<param name="accountInstance">Account instance to use as a filter for the EntityJobTitle objects to return</param>
		''<returns>true if the operation succeeded, false otherwise.</returns>
		Public Function GetMultiUsingAccountCollectionViaEmployee(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeJobTitleEntity)
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "Employee_")
			' This uses the indemnity allowance join, the same as the paged form above.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.AccountEntityUsingStrIndemnityAllowanceAccountId, "Employee_", string.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The filter reads Account field index 1, the same as the paged indemnity overload.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(accountInstance.Fields(1), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the prefetch indemnity variant. It does no paging.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''<summary>'Employee Departments' relation is a m:1 relation between Employee entity and EmployeeDepartment entity. This method retrieves, filters &amp; sorts a collection of EmployeeJobTitleEntity objects, based on the requirements specified. The EntityCollection object which is filled will directly contain the rows retrieved from the persistent storage.</summary>
		''<param name="containingTransaction">The transaction object to use for this operation (can be Nothing). A not-Nothing transaction object is used to read data and fill the passed in collectionToFill object. </param>
		''<param name="collectionToFill">The collection to be filled with the entity rows from the persistent storage</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of EmployeeJobTitleEntity objects to return by the Adapter with this retrieval query.</param>
		''<param name="sortClauses">The order by specifications for the sorting of the resultset when retrieved from the persistent storage, if any. Pass Nothing to leave unsorted.</param>
		''<param name="entityFactoryToUse">The entity factory to use for creating contained entity objects.</param>
		''<param name="employeeDepartmentInstance">EmployeeDepartment instance to use as a filter for the EntityJobTitle objects to return</param>
		''<param name="pageNumber">The page number to retrieve</param>
		''<param name="pageSize">The pagesize of the page to retrieve</param>
		''<returns>true if the operation succeeded, false otherwise.</returns>
		Public Function GetMultiUsingEmployeeDepartmentCollectionViaEmployee(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeDepartmentInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeJobTitleEntity)
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "Employee_")
			' This joins Employee to EmployeeDepartment through the department key, starting from
			' the "Employee_" alias. The empty end alias lets the unaliased filter field refer to
			' this department.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", string.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Unlike the account methods, the filter value comes from field index 2 of the
			' EmployeeDepartment instance. The index is positional, so a change in that entity's
			' field order silently moves the filter to another column. employeeDepartmentInstance
			' must not be Nothing, because it is dereferenced before the query runs.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeeDepartmentInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the paged department variant. The result and the filled collection come from
			' GetMulti.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''<summary>'Employee Departments' relation is a m:1 relation between Employee entity and EmployeeDepartment entity. This method retrieves, filters &amp; sorts a collection of EmployeeJobTitleEntity objects, based on the requirements specified. The EntityCollection object which is filled will directly contain the rows retrieved from the persistent storage.</summary>
		''<param name="containingTransaction">The transaction object to use for this operation (can be Nothing). A not-Nothing transaction object is used to read data and fill the passed in collectionToFill object. </param>
		''<param name="collectionToFill">The collection to be filled with the entity rows from the persistent storage</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of EmployeeJobTitleEntity objects to return by the Adapter with this retrieval query.</param>
		''<param name="sortClauses">The order by specifications for the sorting of the resultset when retrieved from the persistent storage, if any. Pass Nothing to leave unsorted.</param>
		''<param name="entityFactoryToUse">The entity factory to use for creating contained entity objects.</param>
		''<param name="employeeDepartmentInstance">EmployeeDepartment instance to use as a filter for the EntityJobTitle objects to return</param>
		''<returns>true if the operation succeeded, false otherwise.</returns>
		Public Function GetMultiUsingEmployeeDepartmentCollectionViaEmployee(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeDepartmentInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeJobTitleEntity)
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "Employee_")
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", string.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The filter reads EmployeeDepartment field index 2, the same as the paged department
			' overload. The index differs from the account methods.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeeDepartmentInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the prefetch department variant. It does no paging.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''<summary>'Employee Nationalities' relation is a m:1 relation between Employee entity and EmployeeNationality entity. This method retrieves, filters &amp; sorts a collection of EmployeeJobTitleEntity objects, based on the requirements specified. The EntityCollection object which is filled will directly contain the rows retrieved from the persistent storage.</summary>
		''<param name="containingTransaction">The transaction object to use for this operation (can be Nothing). A not-Nothing transaction object is used to read data and fill the passed in collectionToFill object. </param>
		''<param name="collectionToFill">The collection to be filled with the entity rows from the persistent storage</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of EmployeeJobTitleEntity objects to return by the Adapter with this retrieval query.</param>
		''<param name="sortClauses">The order by specifications for the sorting of the resultset when retrieved from the persistent storage, if any. Pass Nothing to leave unsorted.</param>
		''<param name="entityFactoryToUse">The entity factory to use for creating contained entity objects.</param>
		''<param name="employeeNationalityInstance">EmployeeNationality instance to use as a filter for the EntityJobTitle objects to return</param>
		''<param name="pageNumber">The page number to retrieve</param>
		''<param name="pageSize">The pagesize of the page to retrieve</param>
		''<returns>true if the operation succeeded, false otherwise.</returns>
		Public Function GetMultiUsingEmployeeNationalityCollectionViaEmployee(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeNationalityInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeJobTitleEntity)
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "Employee_")
			' This joins Employee to EmployeeNationality through the nationality key, chained from
			' the "Employee_" alias. The empty end alias is what the filter field below binds to.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", string.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The filter value comes from field index 2 of the EmployeeNationality instance, by
			' position and not by name. Reordering that entity's fields changes what is compared.
			' employeeNationalityInstance must not be Nothing.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeeNationalityInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the paged nationality variant. The result and the filled collection come
			' from GetMulti.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''<summary>'Employee Nationalities' relation is a m:1 relation between Employee entity and EmployeeNationality entity. This method retrieves, filters &amp; sorts a collection of EmployeeJobTitleEntity objects, based on the requirements specified. The EntityCollection object which is filled will directly contain the rows retrieved from the persistent storage.</summary>
		''<param name="containingTransaction">The transaction object to use for this operation (can be Nothing). A not-Nothing transaction object is used to read data and fill the passed in collectionToFill object. </param>
		''<param name="collectionToFill">The collection to be filled with the entity rows from the persistent storage</param>
		''<param name="maxNumberOfItemsToReturn">The maximum number of EmployeeJobTitleEntity objects to return by the Adapter with this retrieval query.</param>
		''<param name="sortClauses">The order by specifications for the sorting of the resultset when retrieved from the persistent storage, if any. Pass Nothing to leave unsorted.</param>
		''<param name="entityFactoryToUse">The entity factory to use for creating contained entity objects.</param>
		''<param name="employeeNationalityInstance">EmployeeNationality instance to use as a filter for the EntityJobTitle objects to return</param>
		''<returns>true if the operation succeeded, false otherwise.</returns>
		Public Function GetMultiUsingEmployeeNationalityCollectionViaEmployee(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal employeeNationalityInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim entityFields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeJobTitleEntity)
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "Employee_")
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", string.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The filter reads EmployeeNationality field index 2, the same as the paged
			' nationality overload.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(employeeNationalityInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the prefetch nationality variant. It does no paging.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		#Region "Custom DAO code"

		''' <summary>
		''' Connection choice for every fetch in this DAO is delegated to the shared DbUtils helper,
		''' with the transaction as given, which may be Nothing.
		''' </summary>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction) As System.Data.IDbConnection
			Return LORLETO.MelvoLor.DAL.HelperClasses.DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function
		
		''' <summary>
		''' Data adapters also come from the shared DbUtils helper, so this DAO builds adapters the
		''' same way as its connections.
		''' </summary>
		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			Return LORLETO.MelvoLor.DAL.HelperClasses.DbUtils.CreateDataAdapter()
		End Function

		#End Region

	End Class

End Namespace
