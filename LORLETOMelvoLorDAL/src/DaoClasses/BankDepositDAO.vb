Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace DaoClasses
	''' <summary>
	''' General DAO class for the BankDeposit entity. It will perform database oriented actions for a entity of type <see cref="BankDepositEntity"/>.<br/><br/>
	''' All CRUD methods for entities of type <see cref="BankDepositEntity"/> are routed through this class.
	''' </summary>
	Public Class BankDepositDAO
		inherits DaoBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The parameterless constructor fixes this DAO to the Access query engine, to no
			' inheritance hierarchy and to the entity name "BankDepositEntity" with its factory.
			' The name and the factory must describe the same entity.
			MyBase.New(LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance(), _
						   New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), _
						   SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, _
						   "BankDepositEntity", _
						   New LORLETO.MelvoLor.DAL.FactoryClasses.BankDepositEntityFactory())
		End Sub


		''' <summary>CTor</summary>
		''' <param name="inheritanceInfoProviderToUse">Inheritance info provider to use.</param>
		''' <param name="dqeToUse">DQE to use.</param>
		''' <param name="typeOfInheritance"></param>
		''' <param name="entityName"></param>
		''' <param name="entityFactory"></param>
		Friend Sub New(inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' Friend, so only code in this assembly can replace the engine, the inheritance
			' provider or the factory. The arguments reach the base class unchanged.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary>Retrieves in the calling BankDepositCollection object all BankDepositEntity objects, using a relation of type 'n:1'</summary>
		''' <param name="containingTransaction">The transaction in which the action should run or Null</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved by this method.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Used for perf. optimizations by e.g. TOP in MSSQL. When not specified ( 0 ), the value is not used to limit the amount of rows returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset of the query on more than one field, and on fields in sub types as well. If not specified, no sorting is produced</param>
		''' <param name="entityFactoryToUse">The factory of the type of entity collection to create. Single entity factories as BankDepositEntityFactory.Instance can be provided here as well.</param>
		''' <param name="Filter">Optional filter predicate. Null can be specified to indicate no filtering is desired.</param>
		''' <param name="bankAccountInstance">Entity instance which is used as a foreign key constraint for this relation.</param>
		''' <param name="currencyInstance">Entity instance which is used as a foreign key constraint for this relation.</param>
		''' <param name="pageNumber">Fetch only the page with number PageNumber, where pages have a size (= number of elements per page) of PageSize. First page has pagenumber 1. If PageNumber is larger than the last page, the last page is returned.</param>
		''' <param name="pageSize">Page size of the page to return. See pageNumber.</param>
		''' <returns>True if the query succeeded, false otherwise</returns>
		Public Function GetMulti(containingTransaction as SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill as SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			dim filterBucket			as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Nothing
			dim fieldsToUse				as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = Nothing
			' No relations are passed on, so the fetch has no joins and Filter can only use fields
			' of the BankDeposit table.
			dim relations				as IRelationCollection = Nothing
			' The factory is stored on this DAO instance and stays there after the call, because
			' nothing here resets it.
			Me.EntityFactoryToUse = entityFactoryToUse
			
			' Create entityfields object to hold the fields of the entity to read
			fieldsToUse = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankDepositEntity)
			' Create filter to use, using all the FK's in this entity
			filterBucket = CreateFilterUsingForeignKeys(bankAccountInstance, currencyInstance, fieldsToUse)
			' if a filter was specified, append it.
			if Filter IsNot Nothing Then
				' Filter is joined with AND to the FK conditions. For example, bankAccountInstance
				' alone plus a Filter selects deposits with that StrBankAccountId that also
				' satisfy Filter.
				filterBucket.AddWithAnd(Filter)
			end if
			' Use base class fetch logic
			return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterBucket, relations, Nothing, Nothing, pageNumber, pageSize)
		End Function
		
		''' <summary>Creates a new DataTable object and loads it with the entities of type 'BankDeposit' which match the filter.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Used for perf. optimizations by e.g. TOP in MSSQL. When not specified ( 0 ), the value is not used to limit the amount of rows returned.</param>
		''' <param name="sortClauses">Specifies the sort clauses to sort the resultset of the query on more than one field, and on fields in sub types as well. If null or empty, no sorting is produced.</param>
		''' <param name="selectFilter">The filter to filter out entities which should not be returned</param>
		''' <param name="relations">The relations to walk, which will be translated into joins</param>
		''' <param name="pageNumber">Fetch only the page with number PageNumber, where pages have a size (= number of elements per page) of PageSize. First page has pagenumber 1. If PageNumber is larger than the last page, the last page is returned.</param>
		''' <param name="pageSize">Page size of the page to return. See pageNumber.</param>
		''' <returns>A DataTable instance containing the Entity fields as columns and the matching rows as the resultset of the passed in filter. Unique rows only: a row is only in the result set once, even though it can be found multiple times in the normal resultset. </returns>
		Public Overridable Function GetMultiAsDataTable( maxNumberOfItemsToReturn As Int64, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, relations as SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' This path takes no FK instances and does not touch EntityFactoryToUse. Joins exist
			' only if the caller supplies relations.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		
		''' <summary>Retrieves all EntityCollection objects of type 'PaymentType' which are related to entities in the referenced collection through the relation with RelationId 'PaymentTypeEntityUsingIntPaymentTypeId'. </summary>
		''' <param name="containingTransaction">The transaction in which the action should run or Null</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved by this method.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Used for perf. optimizations by e.g. TOP in MSSQL. When not specified ( 0 ), the value is not used to limit the amount of rows returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset of the query on more than one field, and on fields in sub types as well. If not specified, no sorting is produced</param>
		''' <param name="entityFactoryToUse">The factory of the type of entity collection to create. Single entity factories as BankDepositEntityFactory.Instance can be provided here as well.</param>
		''' <param name="paymentTypeInstance">Entity instance which is used as a foreign key constraint for this relation.</param>
		''' <param name="pageNumber">Fetch only the page with number PageNumber, where pages have a size (= number of elements per page) of PageSize. First page has pagenumber 1. If PageNumber is larger than the last page, the last page is returned.</param>
		''' <param name="pageSize">Page size of the page to return. See pageNumber.</param>
		''' <returns>True if the query succeeded, false otherwise</returns>
		Public Function GetMultiUsingPaymentTypeCollectionViaBankDepositDetail(containingTransaction as SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill as SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, paymentTypeInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			' Create filter to use, using any FK and PK
			dim fieldsToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankDepositEntity)

			' Create a relation collection and add a relation to correctly join this entity with the target entity. 
			dim relations as new SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' The join path runs BankDeposit, then BankDepositDetail, then PaymentType, so
			' deposits are selected through their detail lines. The detail table is given the
			' alias "BankDepositDetail_".
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.BankDepositEntityBase.Relations.BankDepositDetailEntityUsingStrBankDepositId, "BankDepositDetail_")
			' The start alias repeats "BankDepositDetail_" so this join continues from the same
			' detail table joined above. If the two strings differ, the chain no longer connects.
			' PaymentType is joined with an empty alias and JoinHint.None, so no hint overrides
			' the relation's own join.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.BankDepositDetailEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "BankDepositDetail_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			
			' Create a filter for the fields returned
			dim filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()

			' Only the first field of paymentTypeInstance is compared. No value is passed to the
			' predicate, so the comparison uses the current value held in that field object.
			' paymentTypeInstance must not be Nothing, because reading Fields would then throw
			' NullReferenceException. No bank account or currency condition is added. The factory
			' goes straight to the base GetMulti instead of being stored on the DAO. With
			' pageNumber 3 and pageSize 20, rows 41 to 60 are returned.
			filter.Add(new SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
		
			' Use base class fetch logic
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		
		''' <summary>Retrieves all EntityCollection objects of type 'PaymentType' which are related to entities in the referenced collection through the relation with RelationId 'PaymentTypeEntityUsingIntPaymentTypeId'. </summary>
		''' <param name="containingTransaction">The transaction in which the action should run or Null</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved by this method.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Used for perf. optimizations by e.g. TOP in MSSQL. When not specified ( 0 ), the value is not used to limit the amount of rows returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset of the query on more than one field, and on fields in sub types as well. If not specified, no sorting is produced</param>
		''' <param name="entityFactoryToUse">The factory of the type of entity collection to create. Single entity factories as BankDepositEntityFactory.Instance can be provided here as well.</param>
		''' <param name="paymentTypeInstance">Entity instance which is used as a foreign key constraint for this relation.</param>
		''' <param name="prefetchPathToUse">Optional path to follow during the fetch, so the specified entity relations will be included in the resultset.</param>
		''' <returns>True if the query succeeded, false otherwise</returns>
		Public Function GetMultiUsingPaymentTypeCollectionViaBankDepositDetail(containingTransaction as SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill as SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, paymentTypeInstance as SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' Create filter to use, using any FK and PK
			dim fieldsToUse as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankDepositEntity)

			' Create a relation collection and add a relation to correctly join this entity with the target entity. 
			dim relations as new SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' This overload builds the same joins and filter as the paging overload, with a
			' prefetch path instead of paging. The two must change together, or they select
			' different deposits for the same payment type.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.BankDepositEntityBase.Relations.BankDepositDetailEntityUsingStrBankDepositId, "BankDepositDetail_")
			' The same alias rule applies here: the start alias must equal the alias given to
			' BankDepositDetail on the previous line.
			relations.Add(LORLETO.MelvoLor.DAL.EntityClasses.BankDepositDetailEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "BankDepositDetail_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			
			' Create a filter for the fields returned
			dim filter as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()

			' paymentTypeInstance must not be Nothing here either. Its first field's current value
			' is the only condition.
			filter.Add(new SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))
		
			' Use base class fetch logic
			return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

				
		''' <summary>Removes entities in the database which are in the foreign key constraint.</summary>
		''' <param name="containingTransaction">The transaction in which the action should run or Null</param>
		''' <param name="bankAccountInstance">Entity instance which is used as a filter for an FK constraint</param>
		''' <param name="currencyInstance">Entity instance which is used as a filter for an FK constraint</param>
		''' <returns>amount of rows affected</returns>
		Public Function DeleteMulti( containingTransaction as SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) as Integer
			dim fieldsToUse		as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = Nothing
			' Deposits can be removed only by bank account and currency. There is no payment type
			' parameter on this path.
			dim filter			as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			
			fieldsToUse = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankDepositEntity)
			' Each instance given adds an equality test. When both are Nothing, the delete filter
			' holds no condition.
			filter = CreateFilterUsingForeignKeys(bankAccountInstance, currencyInstance, fieldsToUse) 
			return MyBase.DeleteMulti(containingTransaction, filter)		
		End Function
				
		''' <summary>Updates entities directly in the persistent storage, without reading the entities first. Any entity object in memory of the entities to update are not updated accordingly.</summary>
		''' <param name="entityWithNewValues">Entity of the type of the entities to update, containing the new field values. All fields with changed values are used in the update query</param>
		''' <param name="containingTransaction">The transaction in which the action should run</param>
		''' <param name="bankAccountInstance">Entity instance which is used as filter for the update action.</param>
		''' <param name="currencyInstance">Entity instance which is used as filter for the update action.</param>
		''' <returns>amount of rows affected</returns>
		Public Function UpdateMulti(entityWithNewValues As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, containingTransaction as SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) as Integer
			' Unlike DeleteMulti, the entity with the new values comes first and the transaction
			' second.
			dim filter			as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			dim fieldsToUse		as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = Nothing
			
			fieldsToUse = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankDepositEntity)
			' Which rows change depends only on the two FK instances. Fields that have not changed
			' on entityWithNewValues are not written.
			filter = CreateFilterUsingForeignKeys(bankAccountInstance, currencyInstance, fieldsToUse) 
			return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filter)
		End Function

		''' <summary>
		''' Gets a connection for the actionname specified in the action parameter, with the information found in the ITransaction object if a ITransaction object is passed. 
		''' </summary>
		''' <param name="transactionToUse">ITransaction to use for the retrieval of the IDbConnection to use for action.</param>
		''' <returns>ready to use IDbConnection reference</returns>
		''' <remarks>With the transaction to use, the connection is fetched from the ITransaction reference passed in.</remarks>
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction) As IDbConnection
			' Delegating to DbUtils keeps connection lookup identical across the deposit DAO
			' classes.
			return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>
		''' Creates the DbDataAdapter instance for the currently active database type.
		''' </summary>
		''' <returns>Ready to use DbDataAdapter</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			' The adapter type is chosen in DbUtils, in one place for all these DAOs.
			return DbUtils.CreateDataAdapter()
		end function 

		''' <summary>
		''' Creates a predicate expression which should be used in the filter of a DB call, which contains the relevant FK fields of the 
		''' entity instances passed as well, so the filter will filter on the FK's as well
		''' </summary>
		''' <param name="bankAccountInstance">Entity instance for FK field, which will be used for filtering</param>
		''' <param name="currencyInstance">Entity instance for FK field, which will be used for filtering</param>
		''' <param name="fieldsToReturn">The entity fields to return.</param>
		''' <returns>ready to use predicate expression</returns>
		Private Function CreateFilterUsingForeignKeys(bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields) as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			' The expression starts empty and gains one AND-joined equality predicate for each
			' instance that is not Nothing. For example, only currencyInstance set gives
			' StrCurrencyId = that currency's ID.
			dim filter			as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			
			' add a filter based on values in bankAccountInstance.
			if (bankAccountInstance IsNot Nothing) Then
				' The instance must be a BankAccountEntity, or CType throws InvalidCastException.
				' StrBankAccountId is read when the filter is built.
				filter.Add(new SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(BankDepositFieldIndex.StrBankAccountId), ComparisonOperator.Equal, CType(bankAccountInstance, BankAccountEntity).StrBankAccountId))
			End If
			' add a filter based on values in currencyInstance.
			if (currencyInstance IsNot Nothing) Then
				' The instance must be a CurrencyEntity, or CType throws InvalidCastException.
				' StrCurrencyId is read when the filter is built.
				filter.Add(new SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(BankDepositFieldIndex.StrCurrencyId), ComparisonOperator.Equal, CType(currencyInstance, CurrencyEntity).StrCurrencyId))
			End If
			' The result may be empty, and DeleteMulti and UpdateMulti use it without adding
			' anything.
			return filter
		End Function
	End Class
End Namespace
