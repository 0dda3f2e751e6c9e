Imports System
Imports System.Data

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access

Namespace DaoClasses
	''' <summary>DAO class for table 'BenefitType'. Generated code.</summary>
	Public Class BenefitTypeDAO
		Inherits DaoBase

		''' <summary>CTor</summary>
		Public Sub New()
			' Wires the shared inheritance info provider, a new Access query engine, no
			' inheritance hierarchy and the benefit type factory. This DAO therefore only builds
			' plain BenefitTypeEntity objects.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New DynamicQueryEngine(), InheritanceHierarchyType.None, "BenefitTypeEntity", New BenefitTypeEntityFactory())
		End Sub


		''' <summary>CTor</summary>
		''' <param name="inheritanceInfoProviderToUse">InheritanceInfoProvider object to inject into this DAO.</param>
		''' <param name="dqeToUse">DynamicQueryEngine to use for this DAO.</param>
		''' <param name="typeOfInheritance">Type of inheritance this DAO deals with.</param>
		''' <param name="entityName">The name of the entity this DAO deals with</param>
		''' <param name="entityFactory">The factory instance to call to produce new entity objects.</param>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, _
														ByVal dqeToUse As DynamicQueryEngineBase, _
														ByVal typeOfInheritance As InheritanceHierarchyType, _
														ByVal entityName As String, _
														ByVal entityFactory as IEntityFactory)
			' This overload lets code in the same assembly inject a different provider, query
			' engine or factory. It runs no checks of its own.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub


		''' <summary>Fetches all entities from the persistent storage</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. This is used for performance and security reasons, so a query will only return the number of items you think will maximally be returned. Use 0 to specify no limit.</param>
		''' <param name="sortClauses">The sort clauses which represent the order by parameters which will be used to sort the entity collection</param>
		''' <param name="selectFilter">Predicate expression which holds the user-defined filter in the query.</param>
		''' <param name="relations">The set of relations to walk to construct to total query.</param>
		''' <param name="pageNumber">The page number to retrieve. </param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <remarks>The query will be executed as-is.</remarks>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Long, _
															ByVal sortClauses As ISortExpression, _
															ByVal selectFilter As IPredicate, _
															ByVal relations As IRelationCollection, _
															ByVal pageNumber As Integer, _
															ByVal pageSize As Integer) As DataTable
			' Hands everything through unchanged. A maxNumberOfItemsToReturn of 0 means no limit,
			' and relations and filter are applied as given.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>
		''' Retrieves in the calling BenefitTypeCollection object all BenefitTypeEntity objects which are related to the passed in CurrencyEntity object through the relations defined in this  and its inheritance hierarchy.</summary>
		''' <param name="containingTransaction">A transaction object necessary to use this method inside a transaction.</param>
		''' <param name="collectionToFill">Collection to add the fetched Entities to. This collection is not cleared first.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. This is used for performance and security reasons, so a query will only return the number of items you think will maximally be returned. Use 0 to specify no limit.</param>
		''' <param name="sortClauses">The ORDER BY clauses to sort the returned results by. If no sorting is required, specify Nothing. If paging is used, results will be sorted by the primary key field of the entity to return, thus filterClauses should specify a sort expression.</param>
		''' <param name="entityFactoryToUse">The factory to use to produce the fetched entities.</param>
		''' <param name="currencyInstance">CurrencyEntity instance to be used as a filter in this get</param>
		''' <param name="pageNumber">The page number to retrieve. </param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingCurrencyCollectionViaEmployeeBenefitsCalculation(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BenefitTypeEntity)
			Dim relations As RelationCollection = Nothing
			Dim selectFilter As IPredicateExpression = Nothing
			relations = New RelationCollection()
			' The end alias "EmployeeBenefitsCalculation_" names the calculation table in this
			' join. The next relation must start from exactly the same alias, or the two joins no
			' longer chain through one calculation row.
			relations.Add(BenefitTypeEntityBase.Relations.EmployeeBenefitsCalculationEntityUsingIntBenefitTypeId, "EmployeeBenefitsCalculation_")
			' The calculation table is the start entity here, under the shared alias. The currency
			' side gets an empty alias, so the filter field below, which carries no alias, binds
			' to it. Benefit types reach a currency only through calculation rows, so a type with
			' none for that currency is not returned.
			relations.Add(EmployeeBenefitsCalculationEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeBenefitsCalculation_", String.Empty, JoinHint.None)
			selectFilter = New PredicateExpression()
			' Field index 1 of the passed entity is compared with that field's current value, so
			' the instance must be populated before the call. If currencyInstance is Nothing, the
			' call fails with a NullReferenceException before any query runs.
			selectFilter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' This is the paged overload. The sort clauses decide which rows land on a given page,
			' so pass them whenever pageSize is used.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Retrieves in the calling BenefitTypeCollection object all BenefitTypeEntity objects which are related to the passed in CurrencyEntity object through the relations defined in this  and its inheritance hierarchy.</summary>
		''' <param name="containingTransaction">A transaction object necessary to use this method inside a transaction.</param>
		''' <param name="collectionToFill">Collection to add the fetched Entities to. This collection is not cleared first.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. This is used for performance and security reasons, so a query will only return the number of items you think will maximally be returned. Use 0 to specify no limit.</param>
		''' <param name="sortClauses">The ORDER BY clauses to sort the returned results by. If no sorting is required, specify Nothing. If paging is used, results will be sorted by the primary key field of the entity to return, thus filterClauses should specify a sort expression.</param>
		''' <param name="entityFactoryToUse">The factory to use to produce the fetched entities.</param>
		''' <param name="currencyInstance">CurrencyEntity instance to be used as a filter in this get</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for prefetching</param>
		Public Function GetMultiUsingCurrencyCollectionViaEmployeeBenefitsCalculation(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BenefitTypeEntity)
			Dim relations As RelationCollection = Nothing
			Dim selectFilter As IPredicateExpression = Nothing
			relations = New RelationCollection()
			relations.Add(BenefitTypeEntityBase.Relations.EmployeeBenefitsCalculationEntityUsingIntBenefitTypeId, "EmployeeBenefitsCalculation_")
			' Uses the same alias pairing as the paged overload. Both methods must keep the same
			' join shape so that the paged and prefetching calls return the same set.
			relations.Add(EmployeeBenefitsCalculationEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeBenefitsCalculation_", String.Empty, JoinHint.None)
			selectFilter = New PredicateExpression()
			' Same rule as the paged overload: index 1 of a filled currency instance, and Nothing
			' fails before the query.
			selectFilter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' Applies no paging. Every match up to maxNumberOfItemsToReturn is added, and the
			' prefetch path loads related entities for those rows.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function


		''' <summary>
		''' Retrieves in the calling BenefitTypeCollection object all BenefitTypeEntity objects which are related to the passed in EmployeeEntity object through the relations defined in this  and its inheritance hierarchy.</summary>
		''' <param name="containingTransaction">A transaction object necessary to use this method inside a transaction.</param>
		''' <param name="collectionToFill">Collection to add the fetched Entities to. This collection is not cleared first.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. This is used for performance and security reasons, so a query will only return the number of items you think will maximally be returned. Use 0 to specify no limit.</param>
		''' <param name="sortClauses">The ORDER BY clauses to sort the returned results by. If no sorting is required, specify Nothing. If paging is used, results will be sorted by the primary key field of the entity to return, thus filterClauses should specify a sort expression.</param>
		''' <param name="entityFactoryToUse">The factory to use to produce the fetched entities.</param>
		''' <param name="employeeInstance">EmployeeEntity instance to be used as a filter in this get</param>
		''' <param name="pageNumber">The page number to retrieve. </param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiUsingEmployeeCollectionViaEmployeeBenefitsCalculation(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BenefitTypeEntity)
			Dim relations As RelationCollection = Nothing
			Dim selectFilter As IPredicateExpression = Nothing
			relations = New RelationCollection()
			relations.Add(BenefitTypeEntityBase.Relations.EmployeeBenefitsCalculationEntityUsingIntBenefitTypeId, "EmployeeBenefitsCalculation_")
			' Same chain as the currency variant, but it ends at the employee entity through the
			' employee id relation. The calculation alias must match the one in the relation above
			' it.
			relations.Add(EmployeeBenefitsCalculationEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeBenefitsCalculation_", String.Empty, JoinHint.None)
			selectFilter = New PredicateExpression()
			' The filter uses field index 1 of the employee instance at its current value. A
			' Nothing employeeInstance fails here before any query.
			selectFilter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))

			' If one employee has several calculation rows for the same benefit type, the join
			' yields that type more than once. The collection is not cleared, so earlier contents
			' stay alongside the new rows.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Retrieves in the calling BenefitTypeCollection object all BenefitTypeEntity objects which are related to the passed in EmployeeEntity object through the relations defined in this  and its inheritance hierarchy.</summary>
		''' <param name="containingTransaction">A transaction object necessary to use this method inside a transaction.</param>
		''' <param name="collectionToFill">Collection to add the fetched Entities to. This collection is not cleared first.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. This is used for performance and security reasons, so a query will only return the number of items you think will maximally be returned. Use 0 to specify no limit.</param>
		''' <param name="sortClauses">The ORDER BY clauses to sort the returned results by. If no sorting is required, specify Nothing. If paging is used, results will be sorted by the primary key field of the entity to return, thus filterClauses should specify a sort expression.</param>
		''' <param name="entityFactoryToUse">The factory to use to produce the fetched entities.</param>
		''' <param name="employeeInstance">EmployeeEntity instance to be used as a filter in this get</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for prefetching</param>
		Public Function GetMultiUsingEmployeeCollectionViaEmployeeBenefitsCalculation(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BenefitTypeEntity)
			Dim relations As RelationCollection = Nothing
			Dim selectFilter As IPredicateExpression = Nothing
			relations = New RelationCollection()
			' Must stay identical to the paged employee overload so that both overloads filter the
			' same way.
			relations.Add(BenefitTypeEntityBase.Relations.EmployeeBenefitsCalculationEntityUsingIntBenefitTypeId, "EmployeeBenefitsCalculation_")
			relations.Add(EmployeeBenefitsCalculationEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeBenefitsCalculation_", String.Empty, JoinHint.None)
			selectFilter = New PredicateExpression()
			' This shares the field-index and Nothing rules of the paged employee overload.
			selectFilter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))

			' This variant skips paging and prefetches along prefetchPathToUse instead.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function


		''' <summary>Determines the connection to use for the given transaction.</summary>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' Connection choice is left to DbUtils, so a fetch given a transaction works against
			' what DbUtils returns for that transaction.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a new DbDataAdapter object which is not assigned to anything yet.</summary>
		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			' Adapter creation is also left to DbUtils. This method returns a new adapter and does
			' not configure it.
			Return DbUtils.CreateDataAdapter()
		End Function


	End Class
End Namespace
