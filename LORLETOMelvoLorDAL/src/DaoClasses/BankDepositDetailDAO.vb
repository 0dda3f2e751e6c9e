Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace DaoClasses
	''' <summary>
	''' General DAO class for the BankDepositDetail entity. It will perform database oriented actions for a entity of type <see cref="BankDepositDetailEntity"/>.<br/><br/>
	''' All CRUD methods for entities of type <see cref="BankDepositDetailEntity"/> are routed through this class.
	''' </summary>
	Public Class BankDepositDetailDAO
		inherits DaoBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The parameterless constructor fixes this DAO to the Access query engine, to no
			' inheritance hierarchy and to "BankDepositDetailEntity" with its factory. The name
			' and the factory must stay paired.
			MyBase.New(LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance(), _
						   New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), _
						   SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, _
						   "BankDepositDetailEntity", _
						   New LORLETO.MelvoLor.DAL.FactoryClasses.BankDepositDetailEntityFactory())
		End Sub


		''' <summary>CTor</summary>
		''' <param name="inheritanceInfoProviderToUse">Inheritance info provider to use.</param>
		''' <param name="dqeToUse">DQE to use.</param>
		''' <param name="typeOfInheritance"></param>
		''' <param name="entityName"></param>
		''' <param name="entityFactory"></param>
		Friend Sub New(inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' Friend, so only code in this assembly can swap the engine, provider or factory. The
			' arguments pass through to the base class unchanged.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary>Retrieves in the calling BankDepositDetailCollection object all BankDepositDetailEntity objects, using a relation of type 'n:1'</summary>
		''' <param name="containingTransaction">The transaction in which the action should run or Null</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects retrieved by this method.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Used for perf. optimizations by e.g. TOP in MSSQL. When not specified ( 0 ), the value is not used to limit the amount of rows returned.</param>
		''' <param name="sortClauses">Allows to sort the resultset of the query on more than one field, and on fields in sub types as well. If not specified, no sorting is produced</param>
		''' <param name="entityFactoryToUse">The factory of the type of entity collection to create. Single entity factories as BankDepositDetailEntityFactory.Instance can be provided here as well.</param>
		''' <param name="Filter">Optional filter predicate. Null can be specified to indicate no filtering is desired.</param>
		''' <param name="bankDepositInstance">Entity instance which is used as a foreign key constraint for this relation.</param>
		''' <param name="paymentTypeInstance">Entity instance which is used as a foreign key constraint for this relation.</param>
		''' <param name="pageNumber">Fetch only the page with number PageNumber, where pages have a size (= number of elements per page) of PageSize. First page has pagenumber 1. If PageNumber is larger than the last page, the last page is returned.</param>
		''' <param name="pageSize">Page size of the page to return. See pageNumber.</param>
		''' <returns>True if the query succeeded, false otherwise</returns>
		Public Function GetMulti(containingTransaction as SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill as SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Int64, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, bankDepositInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			dim filterBucket			as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Nothing
			dim fieldsToUse				as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = Nothing
			' No relations are passed on, so Filter can only use fields of the BankDepositDetail
			' table.
			dim relations				as IRelationCollection = Nothing
			' The factory remains set on this DAO instance after the call, because nothing here
			' resets it.
			Me.EntityFactoryToUse = entityFactoryToUse
			
			' Create entityfields object to hold the fields of the entity to read
			fieldsToUse = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankDepositDetailEntity)
			' Create filter to use, using all the FK's in this entity
			filterBucket = CreateFilterUsingForeignKeys(bankDepositInstance, paymentTypeInstance, fieldsToUse)
			' if a filter was specified, append it.
			if Filter IsNot Nothing Then
				' Filter is joined with AND, so it narrows the FK conditions. For example, passing
				' a deposit plus a Filter returns only that deposit's detail lines that also
				' satisfy Filter.
				filterBucket.AddWithAnd(Filter)
			end if
			' Use base class fetch logic
			return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterBucket, relations, Nothing, Nothing, pageNumber, pageSize)
		End Function
		
		''' <summary>Creates a new DataTable object and loads it with the entities of type 'BankDepositDetail' which match the filter.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Used for perf. optimizations by e.g. TOP in MSSQL. When not specified ( 0 ), the value is not used to limit the amount of rows returned.</param>
		''' <param name="sortClauses">Specifies the sort clauses to sort the resultset of the query on more than one field, and on fields in sub types as well. If null or empty, no sorting is produced.</param>
		''' <param name="selectFilter">The filter to filter out entities which should not be returned</param>
		''' <param name="relations">The relations to walk, which will be translated into joins</param>
		''' <param name="pageNumber">Fetch only the page with number PageNumber, where pages have a size (= number of elements per page) of PageSize. First page has pagenumber 1. If PageNumber is larger than the last page, the last page is returned.</param>
		''' <param name="pageSize">Page size of the page to return. See pageNumber.</param>
		''' <returns>A DataTable instance containing the Entity fields as columns and the matching rows as the resultset of the passed in filter. Unique rows only: a row is only in the result set once, even though it can be found multiple times in the normal resultset. </returns>
		Public Overridable Function GetMultiAsDataTable( maxNumberOfItemsToReturn As Int64, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, relations as SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' No FK instances are used here and EntityFactoryToUse is untouched. Joins come only
			' from the caller's relations.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function



				
		''' <summary>Removes entities in the database which are in the foreign key constraint.</summary>
		''' <param name="containingTransaction">The transaction in which the action should run or Null</param>
		''' <param name="bankDepositInstance">Entity instance which is used as a filter for an FK constraint</param>
		''' <param name="paymentTypeInstance">Entity instance which is used as a filter for an FK constraint</param>
		''' <returns>amount of rows affected</returns>
		Public Function DeleteMulti( containingTransaction as SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, bankDepositInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) as Integer
			dim fieldsToUse		as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = Nothing
			dim filter			as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			
			' The fields object only supplies the FK columns for the predicates.
			fieldsToUse = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankDepositDetailEntity)
			' The detail lines removed are chosen only by deposit and payment type. With both
			' Nothing, the filter holds no condition.
			filter = CreateFilterUsingForeignKeys(bankDepositInstance, paymentTypeInstance, fieldsToUse) 
			return MyBase.DeleteMulti(containingTransaction, filter)		
		End Function
				
		''' <summary>Updates entities directly in the persistent storage, without reading the entities first. Any entity object in memory of the entities to update are not updated accordingly.</summary>
		''' <param name="entityWithNewValues">Entity of the type of the entities to update, containing the new field values. All fields with changed values are used in the update query</param>
		''' <param name="containingTransaction">The transaction in which the action should run</param>
		''' <param name="bankDepositInstance">Entity instance which is used as filter for the update action.</param>
		''' <param name="paymentTypeInstance">Entity instance which is used as filter for the update action.</param>
		''' <returns>amount of rows affected</returns>
		Public Function UpdateMulti(entityWithNewValues As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, containingTransaction as SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, bankDepositInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) as Integer
			' The parameter order differs from DeleteMulti: the entity with new values comes first
			' and the transaction second.
			dim filter			as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			dim fieldsToUse		as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = Nothing
			
			fieldsToUse = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankDepositDetailEntity)
			' The rows updated are chosen only by the two FK instances. There is no extra
			' predicate parameter.
			filter = CreateFilterUsingForeignKeys(bankDepositInstance, paymentTypeInstance, fieldsToUse) 
			return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filter)
		End Function

		''' <summary>
		''' Gets a connection for the actionname specified in the action parameter, with the information found in the ITransaction object if a ITransaction object is passed. 
		''' </summary>
		''' <param name="transactionToUse">ITransaction to use for the retrieval of the IDbConnection to use for action.</param>
		''' <returns>ready to use IDbConnection reference</returns>
		''' <remarks>With the transaction to use, the connection is fetched from the ITransaction reference passed in.</remarks>
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction) As IDbConnection
			' Connection lookup is delegated to DbUtils, as in the other deposit DAOs.
			return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>
		''' Creates the DbDataAdapter instance for the currently active database type.
		''' </summary>
		''' <returns>Ready to use DbDataAdapter</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			' The adapter type is decided in DbUtils for all these DAOs.
			return DbUtils.CreateDataAdapter()
		end function 

		''' <summary>
		''' Creates a predicate expression which should be used in the filter of a DB call, which contains the relevant FK fields of the 
		''' entity instances passed as well, so the filter will filter on the FK's as well
		''' </summary>
		''' <param name="bankDepositInstance">Entity instance for FK field, which will be used for filtering</param>
		''' <param name="paymentTypeInstance">Entity instance for FK field, which will be used for filtering</param>
		''' <param name="fieldsToReturn">The entity fields to return.</param>
		''' <returns>ready to use predicate expression</returns>
		Private Function CreateFilterUsingForeignKeys(bankDepositInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields) as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
			' The expression starts empty and gains one AND-joined equality predicate for each
			' instance that is not Nothing. For example, a deposit and a payment type together
			' select that deposit's lines with that IntPaymentTypeId.
			dim filter			as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			
			' add a filter based on values in bankDepositInstance.
			if (bankDepositInstance IsNot Nothing) Then
				' The instance must be a BankDepositEntity, or CType throws InvalidCastException.
				' Its StrBankDepositId is read once, when the filter is built.
				filter.Add(new SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(BankDepositDetailFieldIndex.StrBankDepositId), ComparisonOperator.Equal, CType(bankDepositInstance, BankDepositEntity).StrBankDepositId))
			End If
			' add a filter based on values in paymentTypeInstance.
			if (paymentTypeInstance IsNot Nothing) Then
				' The instance must be a PaymentTypeEntity, or CType throws InvalidCastException.
				' Its IntPaymentTypeId is read when the filter is built.
				filter.Add(new SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(BankDepositDetailFieldIndex.IntPaymentTypeId), ComparisonOperator.Equal, CType(paymentTypeInstance, PaymentTypeEntity).IntPaymentTypeId))
			End If
			' The returned expression may hold no condition at all. GetMulti may add Filter to it,
			' while DeleteMulti and UpdateMulti use it as it is.
			return filter
		End Function
	End Class
End Namespace
