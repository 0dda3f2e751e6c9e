Imports System
Imports System.Data
Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>DAO class for the entity 'MiscellaneousPaymentDetailEntity'. Used for database handling for that entity.</summary>
	Public Class MiscellaneousPaymentDetailDAO
		Inherits DaoBase
	
		''' <summary>CTor, initializes a new instance of this class.</summary>
		Public Sub New()
			' Builds queries with the Access dynamic query engine, and the entity is in no
			' inheritance hierarchy. The name string must match the entity's registered name.
			Me.New(InheritanceInfoProviderSingleton.GetInstance, New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine, InheritanceHierarchyType.None, "MiscellaneousPaymentDetailEntity", New MiscellaneousPaymentDetailEntityFactory())
		End Sub

		''' <summary>Used by the derived class (inheritance)</summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub


		''' <summary>Retrieves entities of type 'MiscellaneousPaymentDetailEntity', using a relation of type 'n:1'</summary>
		''' <param name="containingTransaction">If containingTransaction is not Nothing, the passed in transaction object will be used (e.g. assigned to the Transaction property of the Command object) for execution of the query. </param>
		''' <param name="collectionToFill">IEntityCollection instance to put the fetched entities in. Has to be of the type MiscellaneousPaymentDetailCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. If 0 or less, the governor setting of the persistence adapter will be used. If the governor forbids the query to run, a PersistenceAdapter.QueryWouldReturnTooMuchDataException will be thrown. When an SelectFilterBucket is specified, its MaxNumberOfItemsToReturn property is used instead of this parameter. </param>
		''' <param name="sortClauses">Sort clauses expression which defines the sort order of the rows to be returned. When an SelectFilterBucket is specified, its Sorter property is used instead of this parameter. If empty/null, no sorting is performed</param>
		''' <param name="entityFactoryToUse">Factory to use when creating a new instance of the entities to fetch.</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <param name="miscellaneousExpenseInstance"></param>
		''' <param name="miscellaneousPaymentInstance"></param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal miscellaneousExpenseInstance As IEntity, ByVal miscellaneousPaymentInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Stays set on this DAO instance, so later fetches through the same instance keep
			' using this factory.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousPaymentDetailEntity)
			' Only arguments that are not Nothing add a test. With both Nothing no foreign-key
			' limit applies.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(miscellaneousExpenseInstance, miscellaneousPaymentInstance, fieldsToReturn)

			' add extra filter if specified
			If Filter IsNot Nothing Then
				' Joined with AND after the foreign-key tests, so it can only narrow the match.
				selectFilter.AddWithAnd(Filter)
			End If
			' No relations are passed, so Filter can test only fields of
			' MiscellaneousPaymentDetailEntity.
			Return PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Returns plain rows in a DataTable. selectFilter may test only fields brought in by the
		''' relations argument.
		''' </summary>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Return PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Deletes entities of type 'MiscellaneousPaymentDetailEntity' from the persistent storage using a predicate expression. Only entities which match the predicate expression given will be deleted.</summary>
		''' <param name="containingTransaction">If containingTransaction is not Nothing, the passed in transaction object will be used (e.g. assigned to the Transaction property of the Command object) for execution of the query. </param>
		''' <param name="miscellaneousExpenseInstance"></param>
		''' <param name="miscellaneousPaymentInstance"></param>
		''' <returns>the amount of rows affected</returns>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal miscellaneousExpenseInstance As IEntity, ByVal miscellaneousPaymentInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousPaymentDetailEntity)
			' If both instances are Nothing the filter is empty, and the delete covers every
			' detail row.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(miscellaneousExpenseInstance, miscellaneousPaymentInstance, fieldsToReturn)

			' Deletes in the database without fetching the entities first, and returns the
			' affected row count.
			Return MyBase.DeleteMulti(containingTransaction, selectFilter)
		End Function

		''' <summary>Updates entities directly in the persistent storage, without first fetching them, modifying and saving them again. Entities are updated using the field values of the passed in entity and the filter predicate.</summary>
		''' <param name="entityWithNewValues">Entity which holds the new values and also the Primary Key or Unique key field values.</param>
		''' <param name="containingTransaction">If containingTransaction is not Nothing, the passed in transaction object will be used (e.g. assigned to the Transaction property of the Command object) for execution of the query.</param>
		''' <param name="miscellaneousExpenseInstance"></param>
		''' <param name="miscellaneousPaymentInstance"></param>
		''' <returns>number of affected rows</returns>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal miscellaneousExpenseInstance As IEntity, ByVal miscellaneousPaymentInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousPaymentDetailEntity)
			' An empty filter from two Nothing arguments makes the update cover every detail row.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(miscellaneousExpenseInstance, miscellaneousPaymentInstance, fieldsToReturn)
			' Writes the field values of entityWithNewValues to all matching detail rows, without
			' loading them first.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, selectFilter)
		End Function

		''' <summary>Override of DetermineConnectionToUse</summary>
		''' <param name="transactionToUse">The transaction to use.</param>
		''' <returns>The connection to use.</returns>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			Return HelperClasses.DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Override of CreateDataAdapter</summary>
		''' <returns>Dataadapter created.</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return HelperClasses.DbUtils.CreateDataAdapter()
		End Function

		''' <summary>
		''' Field indexes 3 and 1 are positions in the MiscellaneousPaymentDetailEntity field list
		''' and must follow its field order. A CType to the wrong entity type throws
		''' InvalidCastException.
		''' </summary>
		Private Function CreateFilterUsingForeignKeys(ByVal miscellaneousExpenseInstance As IEntity, ByVal miscellaneousPaymentInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			Dim toReturn As IPredicateExpression = New PredicateExpression()
			If ( Not (miscellaneousExpenseInstance) Is Nothing) Then
				' Giving both instances yields fieldsToReturn(3) = StrMiscellaneousExpenseId AND
				' fieldsToReturn(1) = StrMiscellaneousPaymentId, which matches only the detail
				' lines that link that expense to that payment.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(3), ComparisonOperator.Equal, CType(miscellaneousExpenseInstance, MiscellaneousExpenseEntity).StrMiscellaneousExpenseId))
			End If
			If ( Not (miscellaneousPaymentInstance) Is Nothing) Then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(1), ComparisonOperator.Equal, CType(miscellaneousPaymentInstance, MiscellaneousPaymentEntity).StrMiscellaneousPaymentId))
			End If
			' A new expression is built on every call, because callers may add more predicates to
			' it.
			Return toReturn
		End Function


	End Class
End Namespace
