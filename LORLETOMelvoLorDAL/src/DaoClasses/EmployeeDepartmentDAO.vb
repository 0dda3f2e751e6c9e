Imports System
Imports System.Data
Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace DaoClasses
	''' <summary>Generic DAO for Entity EmployeeDepartmentEntity which apart from the methods in DaoBase also have methods to fetch entities of type EmployeeDepartmentEntity based on a relation to that entity.</summary>
	Public Class EmployeeDepartmentDAO
		Inherits DaoBase

		#Region "Class Property Declarations"
		''' <summary>CTor</summary>
		Public Sub New()
			' Binds this DAO to the Access query engine, so all SQL built here uses the Access
			' dialect. The entity name string comes from the same enum member the factory is built
			' for, and the two must stay in step. InheritanceHierarchyType.None means rows are
			' never resolved to subtypes.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance, new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, EntityType.EmployeeDepartmentEntity.ToString(), new EmployeeDepartmentEntityFactory())
		End Sub

		''' <summary>CTor. Generally not useful for this class. Use the overload without the type parameter.</summary>
		Friend Sub New(inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
			' Passes every argument on unchanged. The caller is responsible for a query engine,
			' entity name and factory that agree with each other, since nothing here checks them.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
		#End Region

		#Region "Class Method Overrides"
		''' <summary>Retrieves EmployeeDepartmentEntity rows as a DataTable, using the passed in filter, relations, sort clauses and paging settings.</summary>
		''' <remarks>When no paging is required, set pageNumber and pageSize to 0. If no sort clauses are specified, the order of rows returned is undefined.</remarks>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, there is no limit on the amount of items returned</param>
		''' <param name="sortClauses">The sort specification to apply on the resultset, or Nothing if sorting of the resultset isn't necessary/desired.</param>
		''' <param name="selectFilter">A predicate expression which should be used as the filter for the where clause. </param>
		''' <param name="relations">The set of relations to walk to construct to total query.</param>
		''' <param name="pageNumber">Page number of the dataset which is requested. It limits the number of elements returned to those that are on the page requested based on the objects per page passed using the pageSize
		''' parameter.</param>
		''' <param name="pageSize">Page size of the dataset to return, i.e. the number of elements that will be  returned on 1 page. pageNumber and pageSize can be used to retrieve portions of data instead of all data at once,
		''' so it's possible to retrieve the data in smaller chunks.</param>
		''' <returns>requested list of elements returned as DataTable object containing DataRow objects</returns>
		Public Overridable Function GetMultiAsDataTable( maxNumberOfItemsToReturn As Long,  sortClauses As ISortExpression,  selectFilter As IPredicate,  relations As IRelationCollection,  pageNumber As Integer,  pageSize As Integer) As DataTable
			' Filter, relations, sort and paging go to the base class as given. The no-limit and
			' no-paging rules stated above apply here in the same way.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		#End Region


		#Region "Custom DAO code"
		''' <summary>Retrieves in the calling EmployeeDepartmentCollection object of Type EmployeeDepartmentEntity instances that are related to the passed in instance of accountInstance by using the EmployeeEntityUsingStrEmployeeDepartmentId relation.</summary>
		''' <param name="containingTransaction">The transaction to use to execute this query, or Nothing if no transaction is to be used.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, there is no limit on the amount of items returned</param>
		''' <param name="sortClauses">The sort specification for the query to execute. Pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory for the EmployeeDepartmentCollection to fill/prefetch related entities</param>
		''' <param name="accountInstance">AccountEntity instance for which the related entities have to be retrieved</param>
		''' <param name="pageNumber">Page number of the dataset which is requested. It limits the number of elements returned to those that are on the page requested based on the objects per page passed using the pageSize
		''' parameter.</param>
		''' <param name="pageSize">Page size of the dataset to return, i.e. the number of elements that will be  returned on 1 page. pageNumber and pageSize can be used to retrieve portions of data instead of all data at once,
		''' so it's possible to retrieve the data in smaller chunks.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountCollectionViaEmployee____(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, accountInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDepartmentEntity)	
			Dim relations As new RelationCollection()
			' The employee table is joined under the alias "Employee_", and the next relation
			' starts from that same alias. Both strings must change together, or the second join
			' loses its start table.
			relations.Add(EmployeeDepartmentEntityBase.Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "Employee_")
			' Joins each employee to an account through the social security account column only.
			' The account side gets an empty alias so that the unaliased account field in the
			' filter below binds to this join. Giving it an alias would leave the filter pointing
			' at a table that is not in the query.
			relations.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrSocialSecurityAccountId, "Employee_", string.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = new PredicateExpression()
			' No value is passed, so the comparison value comes from the field of accountInstance
			' itself. The index is positional: it picks the field at position 1 of whatever entity
			' is passed, so passing another entity type, or reordering the account fields, changes
			' what is compared. A Nothing accountInstance fails here, before any query runs.
			selectFilter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

			' With pageNumber and pageSize both 0, nothing is paged. With pageSize 20 and
			' pageNumber 3, rows 41 to 60 of the result come back. Without sortClauses the row
			' order is undefined, so the same page can hold different departments from one call to
			' the next.
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling EmployeeDepartmentCollection object of Type EmployeeDepartmentEntity instances that are related to the passed in instance of accountInstance by using the EmployeeEntityUsingStrEmployeeDepartmentId relation.</summary>
		''' <param name="containingTransaction">The transaction to use to execute this query, or Nothing if no transaction is to be used.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, there is no limit on the amount of items returned</param>
		''' <param name="sortClauses">The sort specification for the query to execute. Pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory for the EmployeeDepartmentCollection to fill/prefetch related entities</param>
		''' <param name="accountInstance">AccountEntity instance for which the related entities have to be retrieved</param>
		''' <param name="prefetchPathToUse">The path defining which relations to prefetch. Pass Nothing if no prefetch path needs to be used or no entities have to be prefetched recursively.</param>
		''' <returns>true if the query succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountCollectionViaEmployee____(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, accountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDepartmentEntity)	
			Dim relations As new RelationCollection()
			' Same alias rule as the paged overload: this string and the start alias on the next
			' line must stay equal.
			relations.Add(EmployeeDepartmentEntityBase.Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "Employee_")
			' Social security account column, as in the paged overload. The empty end alias keeps
			' the account filter bound to this join.
			relations.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrSocialSecurityAccountId, "Employee_", string.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = new PredicateExpression()
			' Position 1 of the passed entity is used, and its own value is the comparison value.
			' This must be the same field the paged overload uses, or the two overloads return
			' different departments for the same account.
			selectFilter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

			' This overload takes no paging. Every matching department, up to
			' maxNumberOfItemsToReturn, is loaded, and the prefetch path then applies to all of
			' them.
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling EmployeeDepartmentCollection object of Type EmployeeDepartmentEntity instances that are related to the passed in instance of accountInstance by using the EmployeeEntityUsingStrEmployeeDepartmentId relation.</summary>
		''' <param name="containingTransaction">The transaction to use to execute this query, or Nothing if no transaction is to be used.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, there is no limit on the amount of items returned</param>
		''' <param name="sortClauses">The sort specification for the query to execute. Pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory for the EmployeeDepartmentCollection to fill/prefetch related entities</param>
		''' <param name="accountInstance">AccountEntity instance for which the related entities have to be retrieved</param>
		''' <param name="pageNumber">Page number of the dataset which is requested. It limits the number of elements returned to those that are on the page requested based on the objects per page passed using the pageSize
		''' parameter.</param>
		''' <param name="pageSize">Page size of the dataset to return, i.e. the number of elements that will be  returned on 1 page. pageNumber and pageSize can be used to retrieve portions of data instead of all data at once,
		''' so it's possible to retrieve the data in smaller chunks.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountCollectionViaEmployee__(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, accountInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDepartmentEntity)	
			Dim relations As new RelationCollection()
			' Same "Employee_" alias as the next relation; the two must match.
			relations.Add(EmployeeDepartmentEntityBase.Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "Employee_")
			' This variant follows the loan account column. The number of trailing underscores in
			' the method name is the only thing that tells the account overloads apart.
			relations.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrLoanAccountId, "Employee_", string.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = new PredicateExpression()
			' Positional field 1 of the passed entity, compared with its own value. This index
			' must stay the same across all account variants.
			selectFilter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

			' A pageNumber of 0 with a pageSize of 0 returns every match. Otherwise only the
			' requested page comes back, and it is stable only when sortClauses is given.
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling EmployeeDepartmentCollection object of Type EmployeeDepartmentEntity instances that are related to the passed in instance of accountInstance by using the EmployeeEntityUsingStrEmployeeDepartmentId relation.</summary>
		''' <param name="containingTransaction">The transaction to use to execute this query, or Nothing if no transaction is to be used.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, there is no limit on the amount of items returned</param>
		''' <param name="sortClauses">The sort specification for the query to execute. Pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory for the EmployeeDepartmentCollection to fill/prefetch related entities</param>
		''' <param name="accountInstance">AccountEntity instance for which the related entities have to be retrieved</param>
		''' <param name="prefetchPathToUse">The path defining which relations to prefetch. Pass Nothing if no prefetch path needs to be used or no entities have to be prefetched recursively.</param>
		''' <returns>true if the query succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountCollectionViaEmployee__(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, accountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDepartmentEntity)	
			Dim relations As new RelationCollection()
			' Alias shared with the next relation as its start entity.
			relations.Add(EmployeeDepartmentEntityBase.Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "Employee_")
			' Loan account column, matching the paged overload with the same name.
			relations.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrLoanAccountId, "Employee_", string.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = new PredicateExpression()
			' Same positional field as in every account variant. A Nothing accountInstance throws
			' here.
			selectFilter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

			' No paging in this overload, so the whole match set is fetched before the prefetch
			' path runs.
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling EmployeeDepartmentCollection object of Type EmployeeDepartmentEntity instances that are related to the passed in instance of accountInstance by using the EmployeeEntityUsingStrEmployeeDepartmentId relation.</summary>
		''' <param name="containingTransaction">The transaction to use to execute this query, or Nothing if no transaction is to be used.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, there is no limit on the amount of items returned</param>
		''' <param name="sortClauses">The sort specification for the query to execute. Pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory for the EmployeeDepartmentCollection to fill/prefetch related entities</param>
		''' <param name="accountInstance">AccountEntity instance for which the related entities have to be retrieved</param>
		''' <param name="pageNumber">Page number of the dataset which is requested. It limits the number of elements returned to those that are on the page requested based on the objects per page passed using the pageSize
		''' parameter.</param>
		''' <param name="pageSize">Page size of the dataset to return, i.e. the number of elements that will be  returned on 1 page. pageNumber and pageSize can be used to retrieve portions of data instead of all data at once,
		''' so it's possible to retrieve the data in smaller chunks.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountCollectionViaEmployee___(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, accountInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDepartmentEntity)	
			Dim relations As new RelationCollection()
			' Alias shared with the next relation; rename both or neither.
			relations.Add(EmployeeDepartmentEntityBase.Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "Employee_")
			' This variant follows the salary account column.
			relations.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrSalaryAccountId, "Employee_", string.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = new PredicateExpression()
			' Positional field 1 of the passed account, compared with its current value.
			selectFilter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

			' Paging and the item limit are applied by the base class. Passing 0 for pageNumber
			' and pageSize turns paging off.
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling EmployeeDepartmentCollection object of Type EmployeeDepartmentEntity instances that are related to the passed in instance of accountInstance by using the EmployeeEntityUsingStrEmployeeDepartmentId relation.</summary>
		''' <param name="containingTransaction">The transaction to use to execute this query, or Nothing if no transaction is to be used.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, there is no limit on the amount of items returned</param>
		''' <param name="sortClauses">The sort specification for the query to execute. Pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory for the EmployeeDepartmentCollection to fill/prefetch related entities</param>
		''' <param name="accountInstance">AccountEntity instance for which the related entities have to be retrieved</param>
		''' <param name="prefetchPathToUse">The path defining which relations to prefetch. Pass Nothing if no prefetch path needs to be used or no entities have to be prefetched recursively.</param>
		''' <returns>true if the query succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountCollectionViaEmployee___(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, accountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDepartmentEntity)	
			Dim relations As new RelationCollection()
			' Alias shared with the next relation's start entity.
			relations.Add(EmployeeDepartmentEntityBase.Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "Employee_")
			' Salary account column, as in the paged overload of the same name.
			relations.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrSalaryAccountId, "Employee_", string.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = new PredicateExpression()
			' Same positional account field as in the paged overload.
			selectFilter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

			' All matches are fetched, then prefetched; there is no paging here.
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling EmployeeDepartmentCollection object of Type EmployeeDepartmentEntity instances that are related to the passed in instance of accountInstance by using the EmployeeEntityUsingStrEmployeeDepartmentId relation.</summary>
		''' <param name="containingTransaction">The transaction to use to execute this query, or Nothing if no transaction is to be used.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, there is no limit on the amount of items returned</param>
		''' <param name="sortClauses">The sort specification for the query to execute. Pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory for the EmployeeDepartmentCollection to fill/prefetch related entities</param>
		''' <param name="accountInstance">AccountEntity instance for which the related entities have to be retrieved</param>
		''' <param name="pageNumber">Page number of the dataset which is requested. It limits the number of elements returned to those that are on the page requested based on the objects per page passed using the pageSize
		''' parameter.</param>
		''' <param name="pageSize">Page size of the dataset to return, i.e. the number of elements that will be  returned on 1 page. pageNumber and pageSize can be used to retrieve portions of data instead of all data at once,
		''' so it's possible to retrieve the data in smaller chunks.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountCollectionViaEmployee_(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, accountInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDepartmentEntity)	
			Dim relations As new RelationCollection()
			' Alias shared with the next relation's start entity.
			relations.Add(EmployeeDepartmentEntityBase.Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "Employee_")
			' This variant follows the leave allowance account column.
			relations.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrLeaveAllowanceAccountId, "Employee_", string.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = new PredicateExpression()
			' Positional field 1 of the passed account, compared with its current value.
			selectFilter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

			' A pageNumber and pageSize of 0 return all matches, capped only by
			' maxNumberOfItemsToReturn when it is not 0.
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling EmployeeDepartmentCollection object of Type EmployeeDepartmentEntity instances that are related to the passed in instance of accountInstance by using the EmployeeEntityUsingStrEmployeeDepartmentId relation.</summary>
		''' <param name="containingTransaction">The transaction to use to execute this query, or Nothing if no transaction is to be used.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, there is no limit on the amount of items returned</param>
		''' <param name="sortClauses">The sort specification for the query to execute. Pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory for the EmployeeDepartmentCollection to fill/prefetch related entities</param>
		''' <param name="accountInstance">AccountEntity instance for which the related entities have to be retrieved</param>
		''' <param name="prefetchPathToUse">The path defining which relations to prefetch. Pass Nothing if no prefetch path needs to be used or no entities have to be prefetched recursively.</param>
		''' <returns>true if the query succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountCollectionViaEmployee_(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, accountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDepartmentEntity)	
			Dim relations As new RelationCollection()
			' Alias shared with the next relation's start entity.
			relations.Add(EmployeeDepartmentEntityBase.Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "Employee_")
			' Leave allowance account column, as in the paged overload of the same name.
			relations.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrLeaveAllowanceAccountId, "Employee_", string.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = new PredicateExpression()
			' Same positional account field as in the paged overload.
			selectFilter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

			' Unpaged, so the prefetch path runs over every match.
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling EmployeeDepartmentCollection object of Type EmployeeDepartmentEntity instances that are related to the passed in instance of accountInstance by using the EmployeeEntityUsingStrEmployeeDepartmentId relation.</summary>
		''' <param name="containingTransaction">The transaction to use to execute this query, or Nothing if no transaction is to be used.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, there is no limit on the amount of items returned</param>
		''' <param name="sortClauses">The sort specification for the query to execute. Pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory for the EmployeeDepartmentCollection to fill/prefetch related entities</param>
		''' <param name="accountInstance">AccountEntity instance for which the related entities have to be retrieved</param>
		''' <param name="pageNumber">Page number of the dataset which is requested. It limits the number of elements returned to those that are on the page requested based on the objects per page passed using the pageSize
		''' parameter.</param>
		''' <param name="pageSize">Page size of the dataset to return, i.e. the number of elements that will be  returned on 1 page. pageNumber and pageSize can be used to retrieve portions of data instead of all data at once,
		''' so it's possible to retrieve the data in smaller chunks.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountCollectionViaEmployee(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, accountInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDepartmentEntity)	
			Dim relations As new RelationCollection()
			' Alias shared with the next relation's start entity.
			relations.Add(EmployeeDepartmentEntityBase.Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "Employee_")
			' The variant without underscores follows the indemnity allowance account column, not
			' a general account link.
			relations.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrIndemnityAllowanceAccountId, "Employee_", string.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = new PredicateExpression()
			' Positional field 1 of the passed account, compared with its current value.
			selectFilter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

			' Paging and the item limit are applied by the base class. Without sortClauses, page
			' boundaries are not stable.
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling EmployeeDepartmentCollection object of Type EmployeeDepartmentEntity instances that are related to the passed in instance of accountInstance by using the EmployeeEntityUsingStrEmployeeDepartmentId relation.</summary>
		''' <param name="containingTransaction">The transaction to use to execute this query, or Nothing if no transaction is to be used.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, there is no limit on the amount of items returned</param>
		''' <param name="sortClauses">The sort specification for the query to execute. Pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory for the EmployeeDepartmentCollection to fill/prefetch related entities</param>
		''' <param name="accountInstance">AccountEntity instance for which the related entities have to be retrieved</param>
		''' <param name="prefetchPathToUse">The path defining which relations to prefetch. Pass Nothing if no prefetch path needs to be used or no entities have to be prefetched recursively.</param>
		''' <returns>true if the query succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountCollectionViaEmployee(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, accountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDepartmentEntity)	
			Dim relations As new RelationCollection()
			' Alias shared with the next relation's start entity.
			relations.Add(EmployeeDepartmentEntityBase.Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "Employee_")
			' Indemnity allowance account column, as in the paged overload of the same name.
			relations.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrIndemnityAllowanceAccountId, "Employee_", string.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = new PredicateExpression()
			' Same positional account field as in the paged overload.
			selectFilter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

			' Unpaged, so the prefetch path runs over every match.
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves in the calling EmployeeDepartmentCollection object of Type EmployeeDepartmentEntity instances that are related to the passed in instance of employeeJobTitleInstance by using the EmployeeEntityUsingStrEmployeeDepartmentId relation.</summary>
		''' <param name="containingTransaction">The transaction to use to execute this query, or Nothing if no transaction is to be used.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, there is no limit on the amount of items returned</param>
		''' <param name="sortClauses">The sort specification for the query to execute. Pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory for the EmployeeDepartmentCollection to fill/prefetch related entities</param>
		''' <param name="employeeJobTitleInstance">EmployeeJobTitleEntity instance for which the related entities have to be retrieved</param>
		''' <param name="pageNumber">Page number of the dataset which is requested. It limits the number of elements returned to those that are on the page requested based on the objects per page passed using the pageSize
		''' parameter.</param>
		''' <param name="pageSize">Page size of the dataset to return, i.e. the number of elements that will be  returned on 1 page. pageNumber and pageSize can be used to retrieve portions of data instead of all data at once,
		''' so it's possible to retrieve the data in smaller chunks.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingEmployeeJobTitleCollectionViaEmployee(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, employeeJobTitleInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDepartmentEntity)	
			Dim relations As new RelationCollection()
			' Alias shared with the next relation's start entity.
			relations.Add(EmployeeDepartmentEntityBase.Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "Employee_")
			' Joins each employee to its job title. The empty end alias lets the unaliased job
			' title field in the filter bind to this join.
			relations.Add(EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", string.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = new PredicateExpression()
			' This uses position 2, not 1, because the index belongs to the job title entity's own
			' field order. Copying the account index here would compare a different field. A
			' Nothing employeeJobTitleInstance fails before the query runs.
			selectFilter.Add(New FieldCompareValuePredicate(employeeJobTitleInstance.Fields(2), ComparisonOperator.Equal))

			' A pageNumber and pageSize of 0 return every department with at least one employee
			' holding this job title. With pageSize 10 and pageNumber 2, rows 11 to 20 come back.
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling EmployeeDepartmentCollection object of Type EmployeeDepartmentEntity instances that are related to the passed in instance of employeeJobTitleInstance by using the EmployeeEntityUsingStrEmployeeDepartmentId relation.</summary>
		''' <param name="containingTransaction">The transaction to use to execute this query, or Nothing if no transaction is to be used.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, there is no limit on the amount of items returned</param>
		''' <param name="sortClauses">The sort specification for the query to execute. Pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory for the EmployeeDepartmentCollection to fill/prefetch related entities</param>
		''' <param name="employeeJobTitleInstance">EmployeeJobTitleEntity instance for which the related entities have to be retrieved</param>
		''' <param name="prefetchPathToUse">The path defining which relations to prefetch. Pass Nothing if no prefetch path needs to be used or no entities have to be prefetched recursively.</param>
		''' <returns>true if the query succeeded, false otherwise</returns>
		Public Function GetMultiUsingEmployeeJobTitleCollectionViaEmployee(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, employeeJobTitleInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDepartmentEntity)	
			Dim relations As new RelationCollection()
			' Alias shared with the next relation's start entity.
			relations.Add(EmployeeDepartmentEntityBase.Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "Employee_")
			' Job title join, as in the paged overload of the same name.
			relations.Add(EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", string.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = new PredicateExpression()
			' Position 2 of the job title entity, compared with its own value. It must stay the
			' same as in the paged overload.
			selectFilter.Add(New FieldCompareValuePredicate(employeeJobTitleInstance.Fields(2), ComparisonOperator.Equal))

			' Unpaged, so the prefetch path runs over every matching department.
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function


		''' <summary>Retrieves in the calling EmployeeDepartmentCollection object of Type EmployeeDepartmentEntity instances that are related to the passed in instance of employeeNationalityInstance by using the EmployeeEntityUsingStrEmployeeDepartmentId relation.</summary>
		''' <param name="containingTransaction">The transaction to use to execute this query, or Nothing if no transaction is to be used.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, there is no limit on the amount of items returned</param>
		''' <param name="sortClauses">The sort specification for the query to execute. Pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory for the EmployeeDepartmentCollection to fill/prefetch related entities</param>
		''' <param name="employeeNationalityInstance">EmployeeNationalityEntity instance for which the related entities have to be retrieved</param>
		''' <param name="pageNumber">Page number of the dataset which is requested. It limits the number of elements returned to those that are on the page requested based on the objects per page passed using the pageSize
		''' parameter.</param>
		''' <param name="pageSize">Page size of the dataset to return, i.e. the number of elements that will be  returned on 1 page. pageNumber and pageSize can be used to retrieve portions of data instead of all data at once,
		''' so it's possible to retrieve the data in smaller chunks.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingEmployeeNationalityCollectionViaEmployee(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, employeeNationalityInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDepartmentEntity)	
			Dim relations As new RelationCollection()
			' Alias shared with the next relation's start entity.
			relations.Add(EmployeeDepartmentEntityBase.Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "Employee_")
			' Joins each employee to its nationality. The empty end alias lets the unaliased
			' nationality field in the filter bind to this join.
			relations.Add(EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", string.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = new PredicateExpression()
			' Position 2 of the nationality entity's field order, compared with that field's
			' current value. A Nothing employeeNationalityInstance fails here, before any query
			' runs.
			selectFilter.Add(New FieldCompareValuePredicate(employeeNationalityInstance.Fields(2), ComparisonOperator.Equal))

			' Paging and the item limit are applied by the base class. Pass 0 for both paging
			' values to get all matches.
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling EmployeeDepartmentCollection object of Type EmployeeDepartmentEntity instances that are related to the passed in instance of employeeNationalityInstance by using the EmployeeEntityUsingStrEmployeeDepartmentId relation.</summary>
		''' <param name="containingTransaction">The transaction to use to execute this query, or Nothing if no transaction is to be used.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, there is no limit on the amount of items returned</param>
		''' <param name="sortClauses">The sort specification for the query to execute. Pass Nothing if no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory for the EmployeeDepartmentCollection to fill/prefetch related entities</param>
		''' <param name="employeeNationalityInstance">EmployeeNationalityEntity instance for which the related entities have to be retrieved</param>
		''' <param name="prefetchPathToUse">The path defining which relations to prefetch. Pass Nothing if no prefetch path needs to be used or no entities have to be prefetched recursively.</param>
		''' <returns>true if the query succeeded, false otherwise</returns>
		Public Function GetMultiUsingEmployeeNationalityCollectionViaEmployee(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, employeeNationalityInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDepartmentEntity)	
			Dim relations As new RelationCollection()
			' Alias shared with the next relation's start entity.
			relations.Add(EmployeeDepartmentEntityBase.Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "Employee_")
			' Nationality join, as in the paged overload of the same name.
			relations.Add(EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", string.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = new PredicateExpression()
			' Same positional nationality field as in the paged overload.
			selectFilter.Add(New FieldCompareValuePredicate(employeeNationalityInstance.Fields(2), ComparisonOperator.Equal))

			' Unpaged, so the prefetch path runs over every matching department.
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		#End Region

		#Region "Custom Methods"
		''' <summary>Determines the database connection to use, taking the passed in transaction into account.</summary>
		''' <param name="transactionToUse">The TransactionToUse instance if there's a valid transaction running</param>
		''' <returns>The connection to use</returns>
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As ITransaction) As IDbConnection
			' The base class calls this hook for every query. The rule for picking a connection
			' lives in DbUtils, so a change there changes this DAO as well.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates the data adapter used to fill a DataTable with entities of this DAO's type.</summary>
		''' <returns>A new data adapter</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			' The adapter fills the DataTable in GetMultiAsDataTable. It has to come from the same
			' provider as the connection returned above, because ADO.NET adapters and connections
			' of different providers cannot be mixed.
			Return DbUtils.CreateDataAdapter()
		End Function
		#End Region
	End Class
End Namespace
