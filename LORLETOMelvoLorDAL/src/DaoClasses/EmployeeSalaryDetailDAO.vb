Imports System.Data.Common

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>
	''' Data-access class for entity 'EmployeeSalaryDetail'.
	''' </summary>
	Public Class EmployeeSalaryDetailDAO
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase
		''' <summary> CTor</summary>
		Public Sub New()
			' The entity name string and the factory must name the same entity, because the base
			' DAO uses the name on GetMulti calls and the factory to build the fetched objects.
			' The Access query engine fixes the SQL dialect. InheritanceHierarchyType.None means
			' no subtype rows are resolved.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "EmployeeSalaryDetailEntity", new EmployeeSalaryDetailEntityFactory())
		End Sub 
				
		''' <summary> CTor. Should only be called by Inheritance DAO implementations and unit tests. </summary>
		''' <param name="inheritanceInfoProviderToUse">InheritanceInfoProvider to use</param>
		''' <param name="dqeToUse">DynamicQueryEngine to use</param>
        ''' <param name="typeOfInheritance">The type of inheritance hierarchy</param>
        ''' <param name="entityName">the name of the entity the DAO is for (mainly used by inheritance daos, but also on GetMulti calls</param>
        ''' <param name="entityFactory">The entity factory to use as the prototype factory into the base DAO</param>
		Friend Sub New(inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
			' Every argument is handed to the base unchanged, so a caller here controls the query
			' engine, inheritance mode, entity name and factory itself.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub 
		
		''' <summary>Retrieves a filtered set of Entities in the form of an EntityCollection object. EntityCollection objects can be sorted and are traversable (they support IEnumerable). MaxNumberOfItemsToReturn specifies the maximum number of Entity objects to return. If there are more than "MaxNumberOfItemsToReturn" elements in the database which match the filter, only the first "MaxNumberOfItemsToReturn" objects will be retrieved.</summary>
		''' <param name="containingTransaction">Containing transaction if transacted execution is required, or null if not.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, or Nothing if no sorting is required.</param>
		''' <param name="collectionToFill">The collection object to fill with the entities retrieved. Will be cleared before the fill. Make sure that for the search action you want to perform, collectionToFill has the correct <see cref="IEntityFactory">entity factory</see></param>
		''' <param name="Filter">Filter to apply. If not specified, the entire set of not filtered elements will be retrieved.</param>
		''' <param name="accountChequeInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="bankAccountInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="cashAccountInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="currencyInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="employeeInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="employeeSalaryInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="paymentTypeInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="entityFactoryToUse">The factory to use, to create new entity objects or to clone entity collections.</param>
		''' <returns>true if the fetch succeeded, false otherwise.</returns>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity, ByVal employeeSalaryInstance As IEntity, ByVal paymentTypeInstance As IEntity, pageNumber as Integer, pageSize as Integer) As Boolean 
            ' The factory is set on the DAO instance rather than passed to the fetch. It therefore
            ' has to be assigned before PerformGetMultiAction runs, and it stays on this instance
            ' after the call returns.
            MyBase.EntityFactoryToUse = entityFactoryToUse 
            ' The foreign-key predicates must point at fields of EmployeeSalaryDetailEntity. This
            ' fresh fields object supplies them, so the filter is built against this entity's
            ' columns and not the related ones.
            dim fieldsToReturn as IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeSalaryDetailEntity)
            ' Each related instance that is not Nothing adds one equality predicate. When all
            ' seven are Nothing the expression is empty, and the related records do not narrow the
            ' fetch at all.
            dim filterUsedForFK as IPredicateExpression = CreateFilterUsingForeignKeys(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeeSalaryInstance, paymentTypeInstance, fieldsToReturn)
			' The caller's filter is appended to the foreign-key expression instead of replacing
			' it, so both sets of conditions must hold. A Nothing filter is skipped, so no empty
			' group is added.
			if not Filter is Nothing then
				filterUsedForFK.AddWithAnd(Filter)
			end if 
            ' The combined expression is the only selection criterion. Nothing is passed for the
            ' remaining optional base arguments, and sorting, the item limit and paging are
            ' forwarded exactly as the caller gave them.
            return PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterUsedForFK, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves all rows by executing a query created with the Dynamic Query Engine.  MaxNumberOfItemsToReturn specifies the maximum number of rows to return. If there are more than "MaxNumberOfItemsToReturn" elements in the database which match the filter, only the first "MaxNumberOfItemsToReturn" will be retrieved.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, or Nothing if no sorting is required.</param>
		''' <param name="selectFilter">Predicate to filter the retrieval on. If not specified, the entire set of not filtered elements will be retrieved.</param>
		''' <param name="relations">The set of relations and entities to join to form the set to retrieve the data from.</param>
		''' <returns>A datatable with the loaded data.</returns>
		Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' No foreign-key filter is built here. selectFilter and relations reach the base
			' exactly as supplied, so any join the filter needs must be in relations.
			return PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function 
		
		''' <summary>Deletes entities which matches filter in the persistent storage. </summary>
		''' <param name="containingTransaction">Containing transaction if action has to be performed transacted, or null if not.</param>
		''' <param name="accountChequeInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="bankAccountInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="cashAccountInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="currencyInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="employeeInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="employeeSalaryInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="paymentTypeInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <returns>The number of rows affected by the action.</returns>
		''' <remarks>The filter object is used as the WHERE part of the DELETE query sent to the database, therefore the filter can be filter on fields in the related entities of type collection. When the related entity specified is itself an inheritance hierarchy, the filter can also contain fields from those entities.</remarks>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity, ByVal employeeSalaryInstance As IEntity, ByVal paymentTypeInstance As IEntity) as Integer
			' The fields object is rebuilt on every call, so predicates from earlier calls never
			' carry over into this delete.
			dim fieldsToReturn as IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeSalaryDetailEntity)
            ' If every instance is Nothing the expression holds no predicates. The delete is then
            ' not narrowed by any related record.
            dim filterUsedForFK as IPredicateExpression = CreateFilterUsingForeignKeys(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeeSalaryInstance, paymentTypeInstance, fieldsToReturn)
			' The foreign-key expression is the whole WHERE part of the DELETE. This overload has
			' no way to add further conditions.
			return MyBase.DeleteMulti(containingTransaction, filterUsedForFK)
		End Function
		
		''' <summary>Updates entities which have been changed and which match the filter passed directly into the persistent storage. </summary>
		''' <param name="entityWithNewValues">An entity which holds the new values which should be used in the update action on the persistent storage. The fields which should be updated are marked as changed.</param>
		''' <param name="containingTransaction">Containing transaction if action has to be performed transacted, or null if not.</param>
		''' <param name="accountChequeInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="bankAccountInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="cashAccountInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="currencyInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="employeeInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="employeeSalaryInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="paymentTypeInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <returns>The number of rows affected by the action.</returns>
		''' <remarks>Any entity which has been changed and which is fetched by the filter specified will be saved. Entities which are not changed but which are fetched by the filter will not be saved. The action is always a set-based action, so all entities which should be saved have to be fetched in the same action in the same table. Therefore, if the filter contains fields from related tables (e.g. Customer.CompanyName = "A") and entitywithnewvalues contains changes in fields of those related tables, no update will take place if those related entities weren't fetched in the same action on the same table. </remarks>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity, ByVal employeeSalaryInstance As IEntity, ByVal paymentTypeInstance As IEntity) as Integer
			' The field set is rebuilt per call so the filter refers only to EmployeeSalaryDetail
			' columns.
			dim fieldsToReturn as IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeSalaryDetailEntity)
            ' The same rule as DeleteMulti applies: with all instances Nothing, no related record
            ' limits which rows are updated.
            dim filterUsedForFK as IPredicateExpression = CreateFilterUsingForeignKeys(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeeSalaryInstance, paymentTypeInstance, fieldsToReturn)

			' Only the fields marked as changed on entityWithNewValues are written, and they go to
			' every row the foreign-key expression matches.
			return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filterUsedForFK)
		End Function

	
		''' <summary>Determines the connection to use for the given transaction.</summary>
		''' <param name="transactionToUse">Transaction object to use.</param>
		''' <returns>The connection to use.</returns>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection 
			' Connection choice is delegated to DbUtils so every DAO resolves it the same way. The
			' transaction, or Nothing, is passed on unchanged.
			return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a new DbDataAdapter object and returns it</summary>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter 
			' The adapter comes from DbUtils so it matches the connection type DbUtils hands out.
			return DbUtils.CreateDataAdapter()
		End Function
		
		''' <summary>Creates a new predicate expression which is to be used as a filter on the fields of the entities which are related to the entity for which this DAO was created. (so not on this entity itself). </summary>
		''' <param name="accountChequeInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="bankAccountInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="cashAccountInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="currencyInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="employeeInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="employeeSalaryInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="paymentTypeInstance">Instance to use as a filter for this optional related field. Can point to a member of a inheritance hierarchy.</param>
		''' <param name="fieldsToReturn">IEntityFields object which holds the fields of this entity used to build the filter.</param>
		''' <returns>A predicate expression to use as a filter</returns>
		Private Function CreateFilterUsingForeignKeys(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity, ByVal employeeSalaryInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			' Create resultset filter
			Dim toReturn As IPredicateExpression = New PredicateExpression()

			' DirectCast throws InvalidCastException unless the instance is an AccountChequeEntity
			' or a subtype of it. Passing an entity of the wrong type fails here rather than
			' filtering on a wrong key.
			If Not (accountChequeInstance Is Nothing)Then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(EmployeeSalaryDetailFieldIndex.StrChequeId), ComparisonOperator.Equal, DirectCast(accountChequeInstance, AccountChequeEntity).StrChequeId))
			End If
			' Predicates added with Add are joined with AND, so each extra instance narrows the
			' result further. For example, an employee and a currency together match only rows
			' carrying both keys.
			if not (bankAccountInstance is Nothing)then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(EmployeeSalaryDetailFieldIndex.StrBankAccountId), ComparisonOperator.Equal, DirectCast(bankAccountInstance, BankAccountEntity).StrBankAccountId))
			end if	
			' The comparison uses the key value the instance holds when the filter is built, so
			' the key must already be set on the passed entity.
			if not (cashAccountInstance is Nothing)then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(EmployeeSalaryDetailFieldIndex.StrCashAccountId), ComparisonOperator.Equal, DirectCast(cashAccountInstance, CashAccountEntity).StrCashAccountId))
			end if	
			' Like the other checks, this compares one foreign-key column of this entity to the
			' related entity's key with Equal, and no join is needed.
			if not (currencyInstance is Nothing)then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(EmployeeSalaryDetailFieldIndex.StrCurrencyId), ComparisonOperator.Equal, DirectCast(currencyInstance, CurrencyEntity).StrCurrencyId))
			end if	
			' An employee instance matches rows whose StrEmployeeId equals that employee's key.
			' The cast fails for any other entity type.
			if not (employeeInstance is Nothing)then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(EmployeeSalaryDetailFieldIndex.StrEmployeeId), ComparisonOperator.Equal, DirectCast(employeeInstance, EmployeeEntity).StrEmployeeId))
			end if	
			' The salary header filter is independent of the employee filter. Passing both keeps
			' only rows satisfying each.
			if not (employeeSalaryInstance is Nothing)then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(EmployeeSalaryDetailFieldIndex.StrEmployeeSalaryId), ComparisonOperator.Equal, DirectCast(employeeSalaryInstance, EmployeeSalaryEntity).StrEmployeeSalaryId))
			end if	
			' Unlike the other string keys, this key is the integer IntPaymentTypeId, so the
			' compared value comes from an integer property.
			if not (paymentTypeInstance is Nothing)then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(EmployeeSalaryDetailFieldIndex.IntPaymentTypeId), ComparisonOperator.Equal, DirectCast(paymentTypeInstance, PaymentTypeEntity).IntPaymentTypeId))
			end if	
			' The returned expression may be empty. Callers either append a filter to it or use it
			' as is.
			return toReturn
		End Function

	End Class
End Namespace
