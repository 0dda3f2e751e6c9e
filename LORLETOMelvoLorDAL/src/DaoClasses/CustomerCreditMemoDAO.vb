Imports System
Imports System.Data
Imports System.Data.Common

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace DaoClasses
	''' <summary>DAO class for table 'CustomerCreditMemo'. Will hold all CRUD routines and overloads for this table</summary>
	Public Class CustomerCreditMemoDAO
		Inherits DaoBase
		''' <summary>CTor</summary>
		Public Sub New()
		' The Access query engine is hard-wired here, so SQL generated through this constructor
		' targets Access. The entity name string must match the entity the factory produces.
		MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None,  "CustomerCreditMemoEntity", new CustomerCreditMemoEntityFactory())
 		End Sub
		
		''' <summary>CTor used by inheriting class. Don&#39;t use yourself, use the normal constructor.</summary>
		''' <param name="inheritanceInfoProviderToUse">The inheritance info provider to use.</param>
		''' <param name = "dqeToUse">Dynamic Query Engine to use.</param>
		''' <param name="typeOfInheritance">The type of inheritance this DaoBase object has to support.</param>
		''' <param name="entityName">The name of the entity this DAO groups service code for.</param>
		''' <param name = "entityFactory">The factory to use to produce entity objects.</param>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, byVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, byVal entityFactory As IEntityFactory)
		' Passes everything through unchanged, so an inheriting class chooses its own engine,
		' factory and inheritance type.
		MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)	
		End Sub

		''' <summary> Retrieves a page of entities from the persistent storage in the database, according to the other parameters passed. If the passed in transaction object is not null, the query to
		''' execute will be passed to the transaction, otherwise executed directly inside this method.</summary>
		''' <param name="collectionToFill">Collection which will be filled with the entities to fetch. Can be empty, but should be created by the caller.</param>
		''' <param name = "maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name = "sortClauses">Sort clauses for sorting the resultset of this query. If empty, no sorting is applied.</param>
		''' <param name="containingTransaction">The transaction object to use for executing the query and fetching the data. If not used, pass a 'null'.</param>
		''' <param name="filter">An ad-hoc specified filter to use in the where clause of the query to execute or null/Nothing if not applicable.</param>
		''' <param name="entityFactoryToUse">Optional factory to use when creating entity objects for the fetchedrows. If not passed or null/Nothing, the InheritanceInfoProvider defined in the DaoBase is used
		''' to create the entity factory to use using the row data read.</param>
		''' <param name = "creditMemoPurposeInstance">FK used to filter the query on. Pass null/Nothing to ignore.</param>
		''' <param name = "currencyInstance">FK used to filter the query on. Pass null/Nothing to ignore.</param>
		''' <param name = "customerInstance">FK used to filter the query on. Pass null/Nothing to ignore.</param>
		''' <param name = "pageNumber">Page number to retrieve, 1-based. If 0, the entire resultset is returned.</param>
		''' <param name = "pageSize">The page size, only valid if pageNumber is larger than 0.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, byVal entityFactoryToUse as IEntityFactory,
			ByVal filter As IPredicateExpression, ByVal creditMemoPurposeInstance As IEntity, ByVal currencyInstance As IEntity, ByVal customerInstance As IEntity,
			ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The factory is stored on this DAO instance instead of being passed to the fetch, so
			' it stays set for later calls on the same object.
			me.EntityFactoryToUse = entityFactoryToUse
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerCreditMemoEntity)
			' The foreign key conditions come first. The caller's filter is ANDed onto the same
			' expression, so a row must match both.
			dim bucket as IPredicateExpression = CreateFilterUsingForeignKeys(creditMemoPurposeInstance, currencyInstance, customerInstance, fieldsToReturn)
			if(filter IsNot Nothing) Then
				' Nesting the caller's filter as one ANDed term keeps any OR inside it from
				' widening the foreign key conditions.
				bucket.AddWithAnd(filter)
			end if
			' Relations and the trailing optional arguments are passed as Nothing, so only this
			' entity's own table is queried. Any extra filtering has to come through the filter
			' parameter.
			Return PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, bucket, nothing, nothing, nothing, pageNumber, pageSize)
		End Function

		''' <summary> Retrieves in a DataTable the resultset of the query specified with the parameters passed into this method. If relations are specified, the query will return a JOIN resultset.
		''' No entity fields are specified so all fields are retrieved.
		''' In the overload without the filter parameter, no field value filtering is applied.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name = "sortClauses">Sort clauses for sorting the resultset of this query. If empty, no sorting is applied.</param>
		''' <param name="selectFilter">The select filter predicate to filter the query result on in the overload with the filter.</param>
		''' <param name="relations">The set of relations to walk to create the resultset to return.</param>
		''' <param name = "pageNumber">Page number to retrieve, 1-based. If 0, the entire resultset is returned.</param>
		''' <param name = "pageSize">The page size, only valid if pageNumber is larger than 0.</param>
		''' <returns>A datatable with the resultset. The datatable will be filled with all rows returned by the query, ignoring page numbers.</returns>
		Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, 
			ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' Relations turn the result into a JOIN. The selectFilter may then name fields of the
			' related tables.
			return PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
	
		''' <summary>Deletes entities, making use of the DeleteMulti() method using a predicate expression, but using the field/fkvalue clauses to
		''' construct the expression. If multiple field is to be used for the delete, they will be ANDed together, meaning that only entities which match all field/fkvaluePairs will
		''' be deleted. To be used for deletion of entities using fields/fkvalue pairs
		''' </summary>
		''' <param name="containingTransaction">The transaction object to use for executing the query and fetching the data. If not used, pass a 'null'</param>
		''' <param name = "creditMemoPurposeInstance">FK used to filter the query on. Pass null/Nothing to ignore.</param><param name = "currencyInstance">FK used to filter the query on. Pass null/Nothing to ignore.</param><param name = "customerInstance">FK used to filter the query on. Pass null/Nothing to ignore.</param>
		''' <returns>The amount of deleted rows</returns>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal creditMemoPurposeInstance As IEntity, ByVal currencyInstance As IEntity, ByVal customerInstance As IEntity) As Integer
			Dim expression As IPredicateExpression
			' A fresh fields object is built each call. It is used only to supply the field
			' definitions for the filter, not to pick returned columns.
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerCreditMemoEntity)
			expression = CreateFilterUsingForeignKeys(creditMemoPurposeInstance, currencyInstance, customerInstance, fieldsToReturn)
			' The foreign key expression is the only restriction here. Callers wanting a narrower
			' delete must pass at least one instance.
			Return MyBase.DeleteMulti(containingTransaction, expression)
		End Function
		
		''' <summary>Updates entities directly in the persistent storage, making use of the UpdateMulti() method using a predicate expression, but
		''' using the field/fkvalue clauses to construct the expression. If multiple field is to be used for the update, they will be ANDed together, meaning that only entities which match 
		''' all field/fkvalue pairs will be updated. To be used for updating of entities using fields/fkvalue pairs
		''' </summary>
		''' <param name="entityWithNewValues">The entity to update with. It should contain the new values, but the action to undertake (the update values) is controlled with the values in the AffectedEntityFieldsList.</param>
		''' <param name = "creditMemoPurposeInstance">FK used to filter the query on. Pass null/Nothing to ignore.</param><param name = "currencyInstance">FK used to filter the query on. Pass null/Nothing to ignore.</param><param name = "customerInstance">FK used to filter the query on. Pass null/Nothing to ignore.</param>
		''' <param name="containingTransaction"> The transaction object to use for executing the query and fetching the data. If not used, pass a 'null'</param>
		''' <returns>The amount of updated rows</returns>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal creditMemoPurposeInstance As IEntity, ByVal currencyInstance As IEntity, ByVal customerInstance As IEntity) As Integer
			' As in DeleteMulti, this fields object serves only to locate the foreign key fields
			' for the filter.
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerCreditMemoEntity)
			Dim expression As IPredicateExpression = CreateFilterUsingForeignKeys(creditMemoPurposeInstance,currencyInstance, customerInstance, fieldsToReturn)
			' Only rows matching every non-Nothing instance are updated. Which columns change
			' depends on the fields marked as changed in entityWithNewValues.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, expression)
		End Function
		
#Region "Included code"

#End Region


		''' <summary>
		''' Determines the connection to use to load entities.
		''' </summary>
		''' <param name="transactionToUse">The transaction to use</param>
		''' <returns>The connection to use from the transaction or a new connection</returns>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As System.Data.IDbConnection
			' With a transaction, its connection is reused so the query joins that transaction.
			' Otherwise DbUtils supplies a connection.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function	

		''' <summary>
		''' Creates a new DataAdapter instance
		''' </summary>
		''' <returns>A new data adapter.</returns>
		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			' The adapter comes from DbUtils, so it matches the provider DbUtils uses for
			' connections.
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary>
		''' Creates a new IPredicateExpression instance useful for allowing the caller to filter on the available foreign keys.
		''' </summary>
		''' <param name="fieldsToReturn">The set of fields to return with the IPredicateExpression to create.</param>
		''' <param name = "creditMemoPurposeInstance">FK used to filter the query on. Pass null/Nothing to ignore.</param><param name = "currencyInstance">FK used to filter the query on. Pass null/Nothing to ignore.</param><param name = "customerInstance">FK used to filter the query on. Pass null/Nothing to ignore.</param>
		''' <returns>an IPredicateExpression instance usable in any GetMulti query.</returns>
		Private Function CreateFilterUsingForeignKeys(ByVal creditMemoPurposeInstance As IEntity, ByVal currencyInstance As IEntity, ByVal customerInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			Dim toReturn As IPredicateExpression = new PredicateExpression()
			if (creditMemoPurposeInstance IsNot Nothing)
				' Each instance that is not Nothing adds one equality condition, and the
				' conditions are ANDed. With all three Nothing the expression stays empty, so no
				' foreign key condition narrows the rows. That matters most for DeleteMulti and
				' UpdateMulti, where this is the whole filter.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(4), ComparisonOperator.Equal, DirectCast(creditMemoPurposeInstance, CreditMemoPurposeEntity).StrCreditMemoPurposeId))
			end if
			if (currencyInstance IsNot Nothing)
				' The instance must be a CurrencyEntity; its StrCurrencyId is compared with field
				' 5.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(5), ComparisonOperator.Equal, DirectCast(currencyInstance, CurrencyEntity).StrCurrencyId))
			end if
			if (customerInstance IsNot Nothing)
				' The instance must be a CustomerEntity; its StrCustomerId is compared with field
				' 3.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(3), ComparisonOperator.Equal, DirectCast(customerInstance, CustomerEntity).StrCustomerId))
			end if

			' Always a new expression, never Nothing, so callers can append to it without a null
			' check.
			return toReturn
		End Function
	End Class
End Namespace
