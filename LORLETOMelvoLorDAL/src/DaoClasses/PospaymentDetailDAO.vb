Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>
	''' DAO class for Entity: PospaymentDetail. All CRUD actions which execute queries are defined here. 
	''' </summary>
	Public Class PospaymentDetailDAO
		Inherits DaoBase

		''' <summary> CTor</summary>
		Public Sub New ()
			' Builds the DAO on the Access DynamicQueryEngine with no inheritance hierarchy. The
			' factory given here creates PospaymentDetail entities unless a caller supplies
			' another.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New DynamicQueryEngine(), InheritanceHierarchyType.None, "PospaymentDetailEntity", New PospaymentDetailEntityFactory())
		End Sub 'New

		''' <summary> CTor for inheritance</summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' Friend, so only code in this assembly can supply a different engine, hierarchy type
			' or factory.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub 'New

		''' <summary>Fetches entities of type 'PospaymentDetail' from the persistent storage using the filter specified. If no filter is specified, all entities are fetched.</summary>
		''' <param name="containingTransaction">The transaction the fetch is part of. Can be Nothing if the fetch isn't part of a transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched using this method.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the entity objects after the fetch. It also can be used to specify the TOP clause, to retrieve only TOP n objects if desired. Only used if toFetch.SelectFilter is empty. Lifetime of the ISortExpression object is bound to the lifetime of the resultset of the action executed.</param>
		''' <param name="entityFactoryToUse">The factory to use when creating entity objects to add to the collection.</param>
		''' <param name="Filter">Filter to limit the entities retrieved</param>
		''' <param name="paymentTypeInstance">FK-mapped instance to use for this navigation.<br/><br/>Remark: this relation is used by predicate PaymentTypeIntPaymentMethodId_ToPred.</param>
		''' <param name="posInstance">FK-mapped instance to use for this navigation.<br/><br/>Remark: this relation is used by predicate PosStrPosid_ToPred.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function [GetMulti]( _
						ByVal containingTransaction As ITransaction, _
						ByVal collectionToFill As IEntityCollection, _
						ByVal maxNumberOfItemsToReturn As Int64, _
						ByVal sortClauses As ISortExpression, _
						ByVal entityFactoryToUse As IEntityFactory, _
						ByVal Filter As IPredicateExpression, _
						ByVal paymentTypeInstance As IEntity, _
						ByVal posInstance As IEntity, _
						ByVal pageNumber As Integer, _
						ByVal pageSize As Integer) As Boolean

			' PerformGetMultiAction takes no factory argument, so the caller's factory is set on
			' the base before the fetch.
			MyBase.EntityFactoryToUse = entityFactoryToUse

			' Only a source of field definitions for the foreign-key predicates, not a column
			' selection.
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PospaymentDetailEntity)
			' A Nothing payment type or sale adds no predicate. Passing only posInstance returns
			' the payment lines of that sale.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys( paymentTypeInstance, posInstance, fieldsToReturn)
			' AND-ed after the foreign-key predicates, so it can only narrow the result.
			If Filter IsNot Nothing Then
				filterToUse.AddWithAnd(Filter)
			End If
			Return PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterToUse, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in a DataTable the 'PospaymentDetail'-entities which satisfy the filter and relations specified.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specification of the sort order of the returned resultset after the fetch. It also can be used to specify the TOP clause, to retrieve only TOP n objects if desired. Lifetime of the ISortExpression object is bound to the lifetime of the resultset of the action executed.</param>
		''' <param name="selectFilter">The filter to apply for the fetch query, which determines which objects should be selected.</param>
		''' <param name="relations">The set of relations to walk to construct the total set of joins required to satisfy the filter.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page size of the result page.</param>
		''' <returns>The requested resultset in a DataTable.</returns>
		Public Overridable Function [GetMultiAsDataTable]( _
						ByVal maxNumberOfItemsToReturn As Int64, _
						ByVal sortClauses As ISortExpression, _
						ByVal selectFilter As IPredicate, _
						ByVal relations As IRelationCollection, _
						ByVal pageNumber As Integer, _
						ByVal pageSize As Integer) As DataTable

			' Pass-through: selectFilter and relations alone decide the rows.
			Return PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Deletes multiple entities of type 'PospaymentDetail' using a predicate filter expression</summary>
		''' <param name="containingTransaction">The transaction the delete is part of. Can be Nothing if the delete isn't part of a transaction</param>
		''' <param name="paymentTypeInstance">FK-mapped instance to use for this navigation.<br/><br/>Remark: this relation is used by predicate PaymentTypeIntPaymentMethodId_ToPred.</param>
		''' <param name="posInstance">FK-mapped instance to use for this navigation.<br/><br/>Remark: this relation is used by predicate PosStrPosid_ToPred.</param>
		''' <returns>The number of deleted entities</returns>
		Public Function DeleteMulti( _
						ByVal containingTransaction As ITransaction, _
						ByVal paymentTypeInstance As IEntity, _
						ByVal posInstance As IEntity) As Integer

			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PospaymentDetailEntity)
			' Passing only posInstance limits the delete to the payment lines of that sale. With
			' both Nothing the filter is empty and has no payment-type or sale restriction.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys( paymentTypeInstance, posInstance, fieldsToReturn)

			Return MyBase.DeleteMulti(containingTransaction, filterToUse)
		End Function

		''' <summary>Updates multiple entities of type 'PospaymentDetail' using a predicate filter expression, with the values of new values taken from the entity passed in newValuesPrototypeEntity</summary>
		''' <param name="entityWithNewValues">Prototype entity to use for the new values for the entities to update</param>
		''' <param name="containingTransaction">The transaction the update is part of. Can be Nothing if the update isn't part of a transaction</param>
		''' <param name="paymentTypeInstance">FK-mapped instance to use for this navigation.<br/><br/>Remark: this relation is used by predicate PaymentTypeIntPaymentMethodId_ToPred.</param>
		''' <param name="posInstance">FK-mapped instance to use for this navigation.<br/><br/>Remark: this relation is used by predicate PosStrPosid_ToPred.</param>
		''' <returns>The number of updated entities</returns>
		Public Function UpdateMulti( _
						ByVal entityWithNewValues As IEntity, _
						ByVal containingTransaction As ITransaction, _
						ByVal paymentTypeInstance As IEntity, _
						ByVal posInstance As IEntity) As Integer

			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PospaymentDetailEntity)
			' Same filter rules as DeleteMulti. With both instances Nothing, no payment-type or
			' sale restriction limits the rows updated.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys( paymentTypeInstance, posInstance, fieldsToReturn)

			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filterToUse)
		End Function

		''' <summary>Determine the connection to use for the current action</summary>
		''' <param name="transactionToUse">Transaction to use (if any).</param>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' Delegates to DbUtils like the other DAOs, so connection choice is shared with them.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function
		
		''' <summary>Creates the DataAdapter to use</summary>
		''' <returns>ready to use DataAdapter</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function
		
		''' <summary>Fills a predicateexpression using foreign key references in the fields to return of entity 'PospaymentDetail'.</summary>
		''' <param name="paymentTypeInstance">FK-mapped instance to use for this navigation.<br/><br/>Remark: this relation is used by predicate PaymentTypeIntPaymentMethodId_ToPred.</param>
		''' <param name="posInstance">FK-mapped instance to use for this navigation.<br/><br/>Remark: this relation is used by predicate PosStrPosid_ToPred.</param>
		''' <param name="fieldsToReturn">IEntityFields instance to use as collection to create the PredicateExpression to filter on.</param>
		Private Function CreateFilterUsingForeignKeys( _
				 ByVal paymentTypeInstance As IEntity, _
				 ByVal posInstance As IEntity, _
				 ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
				 
				' Predicates are joined with AND through Add. If both instances are Nothing, an
				' empty expression is returned.
				Dim toReturn As IPredicateExpression = New PredicateExpression()
			If paymentTypeInstance IsNot Nothing Then
				' Compares PospaymentDetail field index 2 with the payment type's
				' IntPaymentTypeId. DirectCast throws InvalidCastException unless the instance is
				' a PaymentTypeEntity.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(2),ComparisonOperator.Equal, DirectCast(paymentTypeInstance, PaymentTypeEntity).IntPaymentTypeId))
			End If
			If posInstance IsNot Nothing Then
				' Compares PospaymentDetail field index 1 with the sale's StrPosid. The instance
				' must be a PosEntity. The index follows this entity's field order.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(1),ComparisonOperator.Equal, DirectCast(posInstance, PosEntity).StrPosid))
			End If
			Return toReturn

		End Function
	End Class
End Namespace
