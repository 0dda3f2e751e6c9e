Namespace DaoClasses
''' <summary>Class which is used to execute the specific (quite minimal) code of WithdrawalEntity objects. More functionality is available in the generic DAO class: DAOBase. 
''' </summary>
''' <remarks>This class is in the DAO namespace of the project as it is customized for this project, as opposed to the generic classes which are not directly exposed to the developer.</remarks>
Public Class WithdrawalDAO
	Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase
	''' <summary>CTor</summary>
	Public Sub New()
		' Binds this DAO to WithdrawalEntity with the Access query engine and no inheritance
		' hierarchy, so fetched rows are always built as plain Withdrawal entities by
		' WithdrawalEntityFactory.
		MyBase.New(LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "WithdrawalEntity", New LORLETO.MelvoLor.DAL.FactoryClasses.WithdrawalEntityFactory())
	End Sub

	''' <summary>CTor</summary>
	''' <param name="inheritanceInfoProviderToUse">The inheritance info provider to use.</param>
	''' <param name="dqeToUse">The dynamic query engine to use.</param>
	''' <param name="typeOfInheritance">The type of inheritance.</param>
	''' <param name="entityName">The name of the entity this DAO instance is used for</param>
	''' <param name="entityFactory">The factory to use when creating new entity instances</param>
	Friend Sub New(ByVal inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, ByVal dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, ByVal typeOfInheritance As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
		' Lets a caller inside the DAL supply another engine, provider or factory; the public
		' constructor is the fixed Withdrawal setup.
		MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
	End Sub


	''' <summary>Retrieves in the given EntityCollection all entity objects using the relations specified in <i>Filter</i>. If the type of the entity has subtypes, entities of these subtypes are returned as well. 
	''' </summary>
	''' <param name="containingTransaction">The transaction object to use for executing this action.</param>
	''' <param name="collectionToFill">EntityCollection to fill with the entities fetched. When the call completes, this collection will be filled with the resultset</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects will be returned.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset, pass Nothing to leave the resultset unsorted.</param>
	''' <param name="entityFactoryToUse">The entity factory to use to generate new entity objects, which will make up the returned EntityCollection upon completion.</param>
	''' <param name="Filter">Optional filter criteria. If null, all entities will really be returned.</param>
	''' <param name="accountChequeInstance">Entity instance which is related to this entity over the relation which field 'Withdrawal.StrChequeId' -> 'AccountCheque.StrChequeId' maps to as a m:1 many-to-one relation, toward the related entity. </param>
	''' <param name="bankAccountInstance">Entity instance which is related to this entity over the relation which field 'Withdrawal.StrBankAccountId' -> 'BankAccount.StrBankAccountId' maps to as a m:1 many-to-one relation, toward the related entity. </param>
	''' <param name="cashAccountInstance">Entity instance which is related to this entity over the relation which field 'Withdrawal.StrCashAccountId' -> 'CashAccount.StrCashAccountId' maps to as a m:1 many-to-one relation, toward the related entity. </param>
	''' <param name="payeeInstance">Entity instance which is related to this entity over the relation which field 'Withdrawal.StrPayeeId' -> 'Payee.StrPayeeId' maps to as a m:1 many-to-one relation, toward the related entity. </param>
	''' <param name="paymentTypeInstance">Entity instance which is related to this entity over the relation which field 'Withdrawal.IntPaymentTypeId' -> 'PaymentType.IntPaymentTypeId' maps to as a m:1 many-to-one relation, toward the related entity. </param>
	''' <param name="pageNumber">The page number to retrieve when page based fetching is used.</param>
	''' <param name="pageSize">The page size of a page when page based fetching is used.</param>
	''' <returns>true if succeeded, false otherwise</returns>
	Public Overloads Function [GetMulti](ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Set before the fetch so the base class builds the collection's entities with the
		' caller's factory; the value stays on this DAO instance for later calls too.
		Me.EntityFactoryToUse = entityFactoryToUse
		' A fresh fields object per call; the foreign-key predicates below hold references to its
		' fields, so they are not shared between calls.
		Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WithdrawalEntity)
		' Each related instance that is not Nothing adds one equality test; with all five Nothing
		' the expression is empty and restricts no rows on its own.
		Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys(accountChequeInstance, bankAccountInstance, cashAccountInstance, payeeInstance, paymentTypeInstance, fields)
		If Filter IsNot Nothing Then
			' Joined with AND, so the caller's Filter can only narrow the foreign-key match, never
			' widen it.
			selectFilter.AddWithAnd(Filter)
		End If
		' Only the combined filter restricts the fetch; the three Nothing arguments supply no
		' extra inputs. Paging and the item limit pass through unchanged, and a limit of 0 returns
		' every match.
		Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
	End Function

	''' <summary>Retrieves in a DataTable all entity objects which have the predicate expression 'selectfilter' true. Only fields specified in 'fieldsInResultset' will be read in the DataTable. </summary>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all objects will be returned.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset, pass Nothing to leave the resultset unsorted.</param>
	''' <param name="selectFilter">Predicate expression which has to evaluate to true when an object has to be selected.</param>
	''' <param name="relations">The relations to walk.</param>
	''' <param name="pageNumber">The page number to retrieve when page based fetching is used.</param>
	''' <param name="pageSize">The page size of a page when page based fetching is used.</param>
	''' <returns>the datatable with the values read.</returns>
	Public Overridable Overloads Function [GetMultiAsDataTable](ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
		' No foreign-key filter is built here; only the given selectFilter and relations decide
		' which rows appear in the DataTable.
		Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
	End Function


	''' <summary>
	''' <br/><br/>	''' Deletes entities, of type 'WithdrawalEntity' using the filter specified in 'selectFilter'. This filter is a filter which is applied to relations which can be specified directly. This overload is typically used to delete related entities. An example is: 'Delete all OrderDetailEntity objects related to a particular OrderEntity object'. This method will perform the delete in one step: it deletes all entities matching the filter without the need to fetch entities first. 
	''' Example:
	''' <code>
	'''  Dim someOrder as New OrderEntity(X)
	'''  Dim myDao as IOrderDetailEntityDAO = DAOFactory.CreateOrderDetailDAO()
	'''  myDao.DeleteMulti(1, someOrder, Nothing, Nothing, Nothing)
	''' </code>
	''' This call will delete all OrderDetailEntity instances which are related to <i>someOrder</i> by virtue of the relation specified. 
	''' ''' 
	''' </summary>
	''' <param name="containingTransaction">Transaction object to use in this DAO call.</param>
	''' <param name="accountChequeInstance">Parameter to filter on a relation between 'Withdrawal' and 'AccountCheque'.</param>
	''' <param name="bankAccountInstance">Parameter to filter on a relation between 'Withdrawal' and 'BankAccount'.</param>
	''' <param name="cashAccountInstance">Parameter to filter on a relation between 'Withdrawal' and 'CashAccount'.</param>
	''' <param name="payeeInstance">Parameter to filter on a relation between 'Withdrawal' and 'Payee'.</param>
	''' <param name="paymentTypeInstance">Parameter to filter on a relation between 'Withdrawal' and 'PaymentType'.</param>
	''' <returns>Amount of deleted entities</returns>
	Public Overloads Function [DeleteMulti](ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
		' Rows are deleted in the database without being fetched first, so no entity objects are
		' loaded or touched.
		Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
		Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WithdrawalEntity)
		' If every instance is Nothing the filter is empty and places no restriction on which
		' Withdrawal rows are deleted.
		selectFilter = CreateFilterUsingForeignKeys(accountChequeInstance, bankAccountInstance, cashAccountInstance, payeeInstance, paymentTypeInstance, fields)
		' Several non-Nothing instances must all match, because the predicates are combined with
		' AND; the count returned is the number of rows removed.
		Return MyBase.DeleteMulti(containingTransaction, selectFilter)
	End Function

	''' <summary>
	''' <br/><br/>	''' Updates entities, of type 'WithdrawalEntity', using the filter specified in 'selectFilter'. The field values to update to are in 'updateValues'. This filter is a filter which is applied to relations which can be specified directly. This overload is typically used to update related entities. An example is: 'Set the productid to X for all OrderDetailEntity objects related to a particular OrderEntity object'. This method will perform the update in one step: it updates all entities matching the filter without the need to fetch entities first. 
	''' Example:
	''' <code>
	'''  Dim someOrder as New OrderEntity(10)
	'''  Dim updateValues as New OrderDetailEntity()
	'''  'set the productid to 10
	'''  updateValues.ProductId = 10
	'''  Dim myDao as IOrderDetailEntityDAO = DAOFactory.CreateOrderDetailDAO()
	'''  myDao.UpdateMulti(updateValues, Nothing, someOrder, Nothing,Nothing,Nothing,Nothing)
	''' </code>
	''' This call will perform: 'UPDATE OrderDetail SET ProductID = 10 WHERE OrderID = 10'
	''' ''' 
	''' </summary>
	''' <param name="accountChequeInstance">Parameter to filter on a relation between 'Withdrawal' and 'AccountCheque'.</param>
	''' <param name="bankAccountInstance">Parameter to filter on a relation between 'Withdrawal' and 'BankAccount'.</param>
	''' <param name="cashAccountInstance">Parameter to filter on a relation between 'Withdrawal' and 'CashAccount'.</param>
	''' <param name="payeeInstance">Parameter to filter on a relation between 'Withdrawal' and 'Payee'.</param>
	''' <param name="paymentTypeInstance">Parameter to filter on a relation between 'Withdrawal' and 'PaymentType'.</param>
	''' <param name="containingTransaction">Transaction object to use in this DAO call.</param>
	''' <param name="entityWithNewValues">Entity which contains only the new values to update with in the fields which are to be updated.</param>
	''' <returns>Amount of updated entities</returns>
	Public Overloads Function [UpdateMulti](ByVal entityWithNewValues As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
		' Same filter rules as DeleteMulti: Nothing instances are skipped, the rest are combined
		' with AND.
		Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WithdrawalEntity)
		' With all five instances Nothing the filter is empty and restricts no rows, so the update
		' applies to every Withdrawal row.
		Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = CreateFilterUsingForeignKeys(accountChequeInstance, bankAccountInstance, cashAccountInstance, payeeInstance, paymentTypeInstance, fields)
		' Only the fields set in entityWithNewValues are written; the returned count is the number
		' of rows changed.
		Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, selectFilter)
	End Function

	''' <summary>Determines which connection to use, the connection from the transaction or a new connection from the connection pool.</summary>
	''' <param name="transactionToUse">Transaction to use, can be Nothing.</param>
	Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction) As System.Data.IDbConnection
		' The connection rule lives in DbUtils: the transaction's connection when one is given,
		' otherwise a new one from the pool.
		Return LORLETO.MelvoLor.DAL.HelperClasses.DbUtils.DetermineConnectionToUse(transactionToUse)
	End Function

	''' <summary>Creates a new DbDataAdapter object and returns it.</summary>
	Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
		' The adapter comes from DbUtils so it matches the provider behind the connections used
		' here.
		Return LORLETO.MelvoLor.DAL.HelperClasses.DbUtils.CreateDataAdapter()
	End Function

	''' <summary>Creates a predicate filter (SQL WHERE clause) which contains field-value pairs to filter on based on the PK values in the entity passed to it. Used by UpdateMulti() and DeleteMulti() in this class.</summary>
	''' <param name="fieldsToReturn">the fields of the entity</param>
	''' <param name="accountChequeInstance">Instance of an entity of type 'AccountChequeEntity' to extract the foreign key field values from</param>
	''' <param name="bankAccountInstance">Instance of an entity of type 'BankAccountEntity' to extract the foreign key field values from</param>
	''' <param name="cashAccountInstance">Instance of an entity of type 'CashAccountEntity' to extract the foreign key field values from</param>
	''' <param name="payeeInstance">Instance of an entity of type 'PayeeEntity' to extract the foreign key field values from</param>
	''' <param name="paymentTypeInstance">Instance of an entity of type 'PaymentTypeEntity' to extract the foreign key field values from</param>
	''' <returns>Filter (Predicate Expression) usable in the SelectMulti and related routines, build which corresponds to FK values taken from the passed entities.</returns>
	Private Function CreateFilterUsingForeignKeys(ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields) As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
		' Predicates added with Add are combined with AND, so a row must match every supplied
		' instance.
		Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
		' A Nothing instance adds no predicate, so passing Nothing means not filtering on that
		' relation rather than matching a null key.
		If accountChequeInstance IsNot Nothing Then
			' The index picks the Withdrawal field compared with the cheque's StrChequeId and
			' relies on the field order of the fields object; if that order changed, the filter
			' would test another column. The CType throws InvalidCastException when the instance
			' is not an AccountChequeEntity.
			toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(9), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(accountChequeInstance, LORLETO.MelvoLor.DAL.EntityClasses.AccountChequeEntity).StrChequeId))
		End If
		If bankAccountInstance IsNot Nothing Then
			' The index picks the Withdrawal field compared with StrBankAccountId; the instance
			' must be a BankAccountEntity or the cast throws.
			toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(12), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(bankAccountInstance, LORLETO.MelvoLor.DAL.EntityClasses.BankAccountEntity).StrBankAccountId))
		End If
		If cashAccountInstance IsNot Nothing Then
			' The index picks the Withdrawal field compared with StrCashAccountId; the instance
			' must be a CashAccountEntity or the cast throws.
			toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(13), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(cashAccountInstance, LORLETO.MelvoLor.DAL.EntityClasses.CashAccountEntity).StrCashAccountId))
		End If
		If payeeInstance IsNot Nothing Then
			' The index picks the Withdrawal field compared with StrPayeeId; the instance must be
			' a PayeeEntity or the cast throws.
			toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(8), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(payeeInstance, LORLETO.MelvoLor.DAL.EntityClasses.PayeeEntity).StrPayeeId))
		End If
		If paymentTypeInstance IsNot Nothing Then
			' The index picks the Withdrawal field compared with the integer IntPaymentTypeId; the
			' instance must be a PaymentTypeEntity or the cast throws.
			toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, CType(paymentTypeInstance, LORLETO.MelvoLor.DAL.EntityClasses.PaymentTypeEntity).IntPaymentTypeId))
		End If
		' A new expression on every call; callers such as GetMulti may add further predicates to
		' it without touching other calls.
		Return toReturn
	End Function
End Class
End Namespace
