Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Common
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access

Namespace DaoClasses
	''' <summary>DAO class for working with entities mapped to table 'CustomerDebitMemo'. </summary>
	Public Class CustomerDebitMemoDAO
		Inherits DaoBase 
		
		''' <summary>CTor. </summary>
		Public Sub New()
			' Each DAO gets its own Access DynamicQueryEngine. InheritanceHierarchyType.None means
			' CustomerDebitMemoEntity is handled as a standalone type, with no subtype rows to
			' resolve.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New DynamicQueryEngine(), InheritanceHierarchyType.None, "CustomerDebitMemoEntity", New CustomerDebitMemoEntityFactory() )
		End Sub
		
		''' <summary>CTor for inheriting daos. If no inheritance is used, don't override this ctor but use the public one. </summary>
		''' <param name="inheritanceInfoProviderToUse">infoProvider to base on</param>
		''' <param name="dqeToUse">DynamicQueryEngine to use for this type of entity</param>
		''' <param name="typeOfInheritance">type of inheritance this DAO has to do with in the given inheritance info provider</param>
		''' <param name="entityName">Name of the entity.</param>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' Friend, so only code in this assembly can build this DAO with a different engine,
			' factory or hierarchy type.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
		
		''' <summary>Retrieves from the persistent storage the entities of type 'CustomerDebitMemoEntity' which match the given related entities and the extra filter, and puts them into collectionToFill.</summary>
		''' <param name="containingTransaction">An optional transaction to which the action that's going to be performed has to participate in.</param>
		''' <param name="collectionToFill">Collection to put the fetched entities into</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result set. If NULL or empty, no sorting is applied, and the resultset or entity will be unsorted when fetched from the persistent store.</param>
		''' <param name="entityFactoryToUse">Factory to create new, empty entity objects from</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <param name="currencyInstance">IEntity to use as a filter for the resultset</param>
		''' <param name="customerInstance">IEntity to use as a filter for the resultset</param>
		''' <param name="debitMemoPurposeInstance">IEntity to use as a filter for the resultset</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The number of items on each page.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti( _
					ByVal containingTransaction As ITransaction, _
					ByVal collectionToFill As IEntityCollection, _
					ByVal maxNumberOfItemsToReturn As Long, _
					ByVal sortClauses As ISortExpression, _
					ByVal entityFactoryToUse As IEntityFactory, _
					ByVal Filter As IPredicateExpression, _
					ByVal currencyInstance As IEntity, _
					ByVal customerInstance As IEntity, _
					ByVal debitMemoPurposeInstance As IEntity, _
					ByVal pageNumber As Integer, _
					ByVal pageSize As Integer) As Boolean

			' The factory is stored on this DAO instance before the fetch so the base fetch builds
			' the entities with it. It is not passed down as an argument.
			Me.EntityFactoryToUse = entityFactoryToUse

			' create a new filter
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerDebitMemoEntity)
			' A Nothing instance adds no predicate. With all three Nothing the foreign-key filter
			' is empty, and only Filter, if given, limits the rows.
			Dim filterToUse As IPredicateExpression = Me.CreateFilterUsingForeignKeys( currencyInstance, customerInstance, debitMemoPurposeInstance, fieldsToReturn )

			If Not Filter Is Nothing Then
				' AddWithAnd lets the caller's Filter narrow the foreign-key match but never widen
				' it. No relation collection is passed to the fetch, so Filter should use only
				' CustomerDebitMemo fields.
				filterToUse.AddWithAnd( Filter )
			End If

			' Retrieve
			Return MyBase.PerformGetMultiAction( containingTransaction, collectionToFill, maxNumberOfItemsToReturn, _
						sortClauses, filterToUse, Nothing, Nothing, Nothing, pageNumber, pageSize )

		End Function
		
		''' <summary>Retrieves from the database the resultset represented by an ADO.NET DataTable object. The DataTable will contain
		''' the rows defined through the selectFilter and the relations to other entities.<br/><br/>  After execution, the resultset can be found in the returned DataTable object. The
		''' resultset can optionally be sorted by using a sort clause. Paging is also supported and can be specified by pagesize and pagenumber, both
		''' 1-based.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the result set. If NULL or empty, no sorting is applied, and the resultset will be unsorted when fetched from the persistent store.</param>
		''' <param name="selectFilter">Predicate expression to filter the result set rows. If null, all rows will be retrieved.</param>
		''' <param name="relations">Relation collection to use to relate entities to each other, for joins.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The number of items on each page.</param>
		''' <returns>DataTable object with the requested resultset</returns>
		Public Overridable Overloads Function GetMultiAsDataTable( _
				   ByVal maxNumberOfItemsToReturn As Long, _
				   ByVal sortClauses As ISortExpression, _
				   ByVal selectFilter As IPredicate, _
				   ByVal relations As IRelationCollection, _
				   ByVal pageNumber As Integer, _
				   ByVal pageSize As Integer) As DataTable

			' Unlike GetMulti, no foreign-key filter and no entity factory are involved here. Rows
			' come back as an untyped DataTable, limited only by selectFilter and relations.
			Return MyBase.PerformGetMultiAsDataTableAction( _
						maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize )

		End Function
		
		''' <summary>Removes all existing Entities of type 'CustomerDebitMemoEntity' from the persistent storage which match the given related entities.</summary>
		''' <param name="containingTransaction">An optional transaction to which the action that's going to be performed has to participate in.</param>
		''' <param name="currencyInstance">IEntity to use as a filter for the CustomerDebitMemoEntity objects to delete</param>
		''' <param name="customerInstance">IEntity to use as a filter for the CustomerDebitMemoEntity objects to delete</param>
		''' <param name="debitMemoPurposeInstance">IEntity to use as a filter for the CustomerDebitMemoEntity objects to delete</param>
		''' <returns>the amount of affected rows in the persistent store.</returns>
		Public Overloads Function DeleteMulti( _
					ByVal containingTransaction As ITransaction, _
					ByVal currencyInstance As IEntity, _
					ByVal customerInstance As IEntity, _
					ByVal debitMemoPurposeInstance As IEntity) As Integer

			' create a new filter
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerDebitMemoEntity)
			Dim filterToUse As IPredicateExpression = Me.CreateFilterUsingForeignKeys( currencyInstance, customerInstance, debitMemoPurposeInstance, fieldsToReturn )

			' With all three instances Nothing the filter holds no predicates, so no row is
			' excluded from the delete. The result is 0 when nothing matches.
			Return MyBase.DeleteMulti( containingTransaction, filterToUse )

		End Function
		
		''' <summary>Updates in bulk all entities of type 'CustomerDebitMemoEntity' which match the given related entities with the values of the passed entity 'entityWithNewValues'.
		''' The affected rows in the database will be updated with the values found in the fields of the entity. (= multi field update)</summary>
		''' <param name="entityWithNewValues">entity which field values are to be used for the update. Only the fields which values are changed have to be marked as 'changed'</param>
		''' <param name="containingTransaction">An optional transaction to which the action that's going to be performed has to participate in.</param>
		''' <param name="currencyInstance">IEntity to use as a filter for the CustomerDebitMemoEntity objects to update</param>
		''' <param name="customerInstance">IEntity to use as a filter for the CustomerDebitMemoEntity objects to update</param>
		''' <param name="debitMemoPurposeInstance">IEntity to use as a filter for the CustomerDebitMemoEntity objects to update</param>
		''' <returns>The amount of affected rows</returns>
		Public Overloads Function UpdateMulti( _
					ByVal entityWithNewValues As IEntity, _
					 ByVal containingTransaction As ITransaction, _
					ByVal currencyInstance As IEntity, _
					ByVal customerInstance As IEntity, _
					ByVal debitMemoPurposeInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerDebitMemoEntity)
			Dim filterToUse As IPredicateExpression = Me.CreateFilterUsingForeignKeys(currencyInstance, customerInstance, debitMemoPurposeInstance, fieldsToReturn)
			
			' As with DeleteMulti, all three instances Nothing leaves the filter empty, and every
			' row gets the changed fields of entityWithNewValues.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filterToUse)
		End Function
		

		''' <summary>Determines the connection to use when executing an action. If a transaction object is passed in, the connection is obtained from it.</summary>
		''' <param name="transactionToUse">Transaction object to obtain connection from. All actions in a transaction will occur on the same connection.</param>
		''' <returns>The connection to use.</returns>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a live, ready to use DbDataAdapter object, usable for connecting to the database.</summary>
		''' <returns>A live, ready to use DbDataAdapter</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary>
		''' Builds one equality predicate per related instance that is not Nothing, all combined
		''' with AND. The positional indexes 5, 3 and 4 must follow the field order of
		''' CustomerDebitMemoEntity. If that order changes, a predicate compares the wrong column
		''' without raising any error.
		''' </summary>
		Private Function CreateFilterUsingForeignKeys( _
							ByVal currencyInstance As IEntity, _
							ByVal customerInstance As IEntity, _
							ByVal debitMemoPurposeInstance As IEntity, _
							ByVal fieldsToReturn As IEntityFields) As IPredicateExpression

			Dim filterToUse As IPredicateExpression = New PredicateExpression()

			If Not (currencyInstance Is Nothing) Then
				' CType throws InvalidCastException unless currencyInstance is a CurrencyEntity.
				' The key is read now, so later changes to the instance do not alter this filter.
				filterToUse.Add(New FieldCompareValuePredicate(fieldsToReturn(5), ComparisonOperator.Equal, CType(currencyInstance, CurrencyEntity).StrCurrencyId))
			End If
			If Not (customerInstance Is Nothing) Then
				' customerInstance must be a CustomerEntity, or the cast throws.
				filterToUse.Add(New FieldCompareValuePredicate(fieldsToReturn(3), ComparisonOperator.Equal, CType(customerInstance, CustomerEntity).StrCustomerId))
			End If
			If Not (debitMemoPurposeInstance Is Nothing) Then
				' debitMemoPurposeInstance must be a DebitMemoPurposeEntity, or the cast throws.
				' Predicate order does not matter, because all predicates are AND-ed.
				filterToUse.Add(New FieldCompareValuePredicate(fieldsToReturn(4), ComparisonOperator.Equal, CType(debitMemoPurposeInstance, DebitMemoPurposeEntity).StrDebitMemoPurposeId))
			End If

			Return filterToUse
		End Function
		
	End Class
End Namespace
