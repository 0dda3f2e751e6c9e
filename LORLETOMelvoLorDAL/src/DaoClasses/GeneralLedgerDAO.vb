Imports System.Data.Common

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>
	''' Data-access class for entity 'GeneralLedger'.
	''' </summary>
	Public Class GeneralLedgerDAO
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase
		''' <summary> CTor</summary>
		Public Sub New()
			' "GeneralLedgerEntity" and GeneralLedgerEntityFactory must name the same entity,
			' because the base DAO relies on both. The Access engine sets the SQL dialect, and
			' None means no subtypes are resolved.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "GeneralLedgerEntity", new GeneralLedgerEntityFactory())
		End Sub 
				
		''' <summary> CTor. Should only be called by Inheritance DAO implementations and unit tests. </summary>
		''' <param name="inheritanceInfoProviderToUse">InheritanceInfoProvider to use</param>
		''' <param name="dqeToUse">DynamicQueryEngine to use</param>
        ''' <param name="typeOfInheritance">The type of inheritance hierarchy</param>
        ''' <param name="entityName">the name of the entity the DAO is for (mainly used by inheritance daos, but also on GetMulti calls</param>
        ''' <param name="entityFactory">The entity factory to use as the prototype factory into the base DAO</param>
		Friend Sub New(inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
			' The base receives every argument unchanged, so the caller controls the engine,
			' inheritance mode, name and factory.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub 
		
		''' <summary>Retrieves a filtered set of Entities in the form of an EntityCollection object. EntityCollection objects can be sorted and are traversable (they support IEnumerable). MaxNumberOfItemsToReturn specifies the maximum number of Entity objects to return. If there are more than "MaxNumberOfItemsToReturn" elements in the database which match the filter, only the first "MaxNumberOfItemsToReturn" objects will be retrieved.</summary>
		''' <param name="containingTransaction">Containing transaction if transacted execution is required, or null if not.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, or Nothing if no sorting is required.</param>
		''' <param name="collectionToFill">The collection object to fill with the entities retrieved. Will be cleared before the fill. Make sure that for the search action you want to perform, collectionToFill has the correct <see cref="IEntityFactory">entity factory</see></param>
		''' <param name="Filter">Filter to apply. If not specified, the entire set of not filtered elements will be retrieved.</param>
		''' <param name="accountInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="entityFactoryToUse">The factory to use, to create new entity objects or to clone entity collections.</param>
		''' <returns>true if the fetch succeeded, false otherwise.</returns>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal accountInstance As IEntity, pageNumber as Integer, pageSize as Integer) As Boolean 
            ' The factory is stored on the DAO instance, not passed to the fetch. It must be set
            ' before PerformGetMultiAction runs and remains on this instance afterwards.
            MyBase.EntityFactoryToUse = entityFactoryToUse 
            ' The account predicate must reference a GeneralLedger column. These freshly created
            ' fields provide it.
            dim fieldsToReturn as IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.GeneralLedgerEntity)
            ' When accountInstance is Nothing the expression is empty, and the fetch is not
            ' limited to any account.
            dim filterUsedForFK as IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, fieldsToReturn)
			' The caller's filter is appended, so rows must satisfy both it and the account match.
			' A Nothing filter is skipped.
			if not Filter is Nothing then
				filterUsedForFK.AddWithAnd(Filter)
			end if 
            ' The combined expression is the only selection. Nothing fills the remaining optional
            ' base arguments, and sort, limit and paging pass through.
            return PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterUsedForFK, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves all rows by executing a query created with the Dynamic Query Engine.  MaxNumberOfItemsToReturn specifies the maximum number of rows to return. If there are more than "MaxNumberOfItemsToReturn" elements in the database which match the filter, only the first "MaxNumberOfItemsToReturn" will be retrieved.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, or Nothing if no sorting is required.</param>
		''' <param name="selectFilter">Predicate to filter the retrieval on. If not specified, the entire set of not filtered elements will be retrieved.</param>
		''' <param name="relations">The set of relations and entities to join to form the set to retrieve the data from.</param>
		''' <returns>A datatable with the loaded data.</returns>
		Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' No account filter is applied here. selectFilter and relations are used exactly as
			' supplied.
			return PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function 
		
		''' <summary>Deletes entities which matches filter in the persistent storage. </summary>
		''' <param name="containingTransaction">Containing transaction if action has to be performed transacted, or null if not.</param>
		''' <param name="accountInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <returns>The number of rows affected by the action.</returns>
		''' <remarks>The filter object is used as the WHERE part of the DELETE query sent to the database, therefore the filter can be filter on fields in the related entities of type collection. When the related entity specified is itself an inheritance hierarchy, the filter can also contain fields from those entities.</remarks>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity) as Integer
			' The fields object is rebuilt per call so the delete filter refers only to
			' GeneralLedger columns.
			dim fieldsToReturn as IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.GeneralLedgerEntity)
            ' With accountInstance Nothing the expression has no predicates, so no account narrows
            ' the delete.
            dim filterUsedForFK as IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, fieldsToReturn)
			' The account expression is the entire WHERE part of the DELETE, and this overload
			' cannot add more conditions.
			return MyBase.DeleteMulti(containingTransaction, filterUsedForFK)
		End Function
		
		''' <summary>Updates entities which have been changed and which match the filter passed directly into the persistent storage. </summary>
		''' <param name="entityWithNewValues">An entity which holds the new values which should be used in the update action on the persistent storage. The fields which should be updated are marked as changed.</param>
		''' <param name="containingTransaction">Containing transaction if action has to be performed transacted, or null if not.</param>
		''' <param name="accountInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <returns>The number of rows affected by the action.</returns>
		''' <remarks>Any entity which has been changed and which is fetched by the filter specified will be saved. Entities which are not changed but which are fetched by the filter will not be saved. The action is always a set-based action, so all entities which should be saved have to be fetched in the same action in the same table. Therefore, if the filter contains fields from related tables (e.g. Customer.CompanyName = "A") and entitywithnewvalues contains changes in fields of those related tables, no update will take place if those related entities weren't fetched in the same action on the same table. </remarks>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity) as Integer
			' The fields are built fresh so the update filter targets GeneralLedger columns only.
			dim fieldsToReturn as IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.GeneralLedgerEntity)
            ' As in DeleteMulti, a Nothing account leaves the expression empty, so no account
            ' limits which rows are updated.
            dim filterUsedForFK as IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, fieldsToReturn)

			' Only the fields marked as changed on entityWithNewValues are written, to every row
			' the account expression matches.
			return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filterUsedForFK)
		End Function

	
		''' <summary>Determines the connection to use for the given transaction.</summary>
		''' <param name="transactionToUse">Transaction object to use.</param>
		''' <returns>The connection to use.</returns>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection 
			' Connection choice is delegated to DbUtils like the other DAOs, with the transaction
			' forwarded unchanged.
			return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a new DbDataAdapter object and returns it</summary>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter 
			' The adapter comes from DbUtils so it matches the connection type it returns.
			return DbUtils.CreateDataAdapter()
		End Function
		
		''' <summary>Creates a new predicate expression which is to be used as a filter on the fields of the entities which are related to the entity for which this DAO was created. (so not on this entity itself). </summary>
		''' <param name="accountInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="fieldsToReturn">IEntityFields object which holds the fields of this entity used to build the filter.</param>
		''' <returns>A predicate expression to use as a filter</returns>
		Private Function CreateFilterUsingForeignKeys(ByVal accountInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			' Create resultset filter
			Dim toReturn As IPredicateExpression = New PredicateExpression()

			' DirectCast throws InvalidCastException unless the instance is an AccountEntity or a
			' subtype. The comparison uses StrAccountId as held on that instance when the filter
			' is built.
			If Not (accountInstance Is Nothing)Then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(GeneralLedgerFieldIndex.StrAccountId), ComparisonOperator.Equal, DirectCast(accountInstance, AccountEntity).StrAccountId))
			End If
			' The returned expression holds at most one predicate and is empty when no account was
			' given.
			return toReturn
		End Function

	End Class
End Namespace
