' Reads, updates and deletes DebitMemoPurpose rows through the inherited LLBLGen DaoBase, using
' the Access dynamic query engine passed in by the public constructor. The fetch, update and
' delete overloads that take an account all build their WHERE clause with the private
' CreateFilterUsingForeignKeys helper, so that helper alone decides how an account restricts rows.
' The GetMultiUsing… methods instead join DebitMemoPurpose through CustomerDebitMemo or
' VendorDebitMemo to Currency, Customer or Vendor and filter on the passed related instance.
' Connections and data adapters for every query come from DbUtils through the two overrides near
' the end.
Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace DaoClasses
    ''' <summary>
    ''' This is the Data Access Object class for the entity: DebitMemoPurpose. It will perform database oriented actions for the entity. It will also create instances the various Business Objects for this entity.
    ''' </summary>
	Public Class DebitMemoPurposeDAO
        Inherits DaoBase

#Region "General DAO methods"

		''' <summary>CTor</summary>
		Public Sub New()
            ' Fixes this DAO to a flat entity (InheritanceHierarchyType.None) named
            ' "DebitMemoPurposeEntity", with a fresh query engine and entity factory per instance.
            MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "DebitMemoPurposeEntity", New DebitMemoPurposeEntityFactory())
		End Sub
		
		''' <summary>CTor. Used for inheriting value types</summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' Lets types in the same assembly pass their own inheritance provider, query engine,
			' entity name and factory straight to DaoBase.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
		
		''' <summary>Retrieves in the calling DebitMemoPurposeCollection object all matching DebitMemoPurposeEntity objects using the relations specified in the filter</summary>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal accountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Stored on the instance, not only used for this call, so the factory stays set on
			' this DAO after the method returns.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim extraFieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.DebitMemoPurposeEntity)
			' With no account the helper returns an empty expression; with one it holds a single
			' equality on the account foreign key field.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, extraFieldsToReturn)
			If Filter IsNot Nothing then
				' The caller's filter is appended with AND, so a row must match both the account
				' and the extra conditions; a Nothing filter leaves the account filter alone.
				selectFilter.AddWithAnd(Filter) 
			end if
			' No relations, prefetch path or other extras are passed (the three Nothing
			' arguments), so the caller's filter must refer only to DebitMemoPurpose fields.
			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in a datatable all matching DebitMemoPurposeEntity objects. The relations specified in the filter will be used to build the correct query.</summary>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' Pure pass-through: the caller supplies relations themselves, unlike GetMulti above,
			' which never passes any.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling CurrencyCollection object all CurrencyEntity objects related via CustomerDebitMemo</summary>
		Public Function GetMultiUsingCurrencyCollectionViaCustomerDebitMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.DebitMemoPurposeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The alias "CustomerDebitMemo_" names the CustomerDebitMemo side of this join; the
			' next relation must use the same alias for the two joins to chain.
			relations.Add(DebitMemoPurposeEntityBase.Relations.CustomerDebitMemoEntityUsingStrDebitMemoPurposeId, "CustomerDebitMemo_")
			' Joins from the aliased CustomerDebitMemo to Currency with an empty end alias, so
			' Currency fields in the filter resolve without an alias.
			relations.Add(CustomerDebitMemoEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerDebitMemo_", String.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' Takes field index 1 of the passed currency entity as both the compared column and
			' the value source. A Nothing currencyInstance throws here before any query runs.
			selectFilter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			' The cast to DaoBase makes overload resolution pick the base GetMulti that accepts
			' relations plus page number and size, rather than this class's account-filter
			' overload.
			Return DirectCast(Me, DaoBase).GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, DirectCast(selectFilter, IPredicate), relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling CurrencyCollection object all CurrencyEntity objects related via CustomerDebitMemo, using a prefetch path</summary>
		Public Function GetMultiUsingCurrencyCollectionViaCustomerDebitMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.DebitMemoPurposeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same two-step join as the paged overload, so both variants return the same row set
			' and differ only in prefetching versus paging.
			relations.Add(DebitMemoPurposeEntityBase.Relations.CustomerDebitMemoEntityUsingStrDebitMemoPurposeId, "CustomerDebitMemo_")
			relations.Add(CustomerDebitMemoEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerDebitMemo_", String.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			selectFilter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))
			' Unqualified call resolves to the inherited overload taking relations and a prefetch
			' path, because its parameter list differs from this class's GetMulti.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, DirectCast(selectFilter, IPredicate), relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling CustomerCollection object all CustomerEntity objects related via CustomerDebitMemo</summary>
		Public Function GetMultiUsingCustomerCollectionViaCustomerDebitMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.DebitMemoPurposeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Same CustomerDebitMemo alias chaining as the currency variant, but the second hop
			' goes to Customer via the customer id relation.
			relations.Add(DebitMemoPurposeEntityBase.Relations.CustomerDebitMemoEntityUsingStrDebitMemoPurposeId, "CustomerDebitMemo_")
			relations.Add(CustomerDebitMemoEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerDebitMemo_", String.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' Field index 1 of customerInstance supplies the match; passing Nothing fails with a
			' null reference here.
			selectFilter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))
			' Paged variant; cast to DaoBase for the same overload reason as the currency method.
			Return DirectCast(Me, DaoBase).GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, DirectCast(selectFilter, IPredicate), relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling CustomerCollection object all CustomerEntity objects related via CustomerDebitMemo, using a prefetch path</summary>
		Public Function GetMultiUsingCustomerCollectionViaCustomerDebitMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.DebitMemoPurposeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(DebitMemoPurposeEntityBase.Relations.CustomerDebitMemoEntityUsingStrDebitMemoPurposeId, "CustomerDebitMemo_")
			' Customer join again, kept identical to the paged overload so both overloads filter
			' the same way.
			relations.Add(CustomerDebitMemoEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerDebitMemo_", String.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			selectFilter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))
			' Prefetch variant, resolved to the inherited relations-plus-prefetch overload.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, DirectCast(selectFilter, IPredicate), relations, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects related via VendorDebitMemo</summary>
		Public Function GetMultiUsingVendorCollectionViaVendorDebitMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.DebitMemoPurposeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Vendor branch uses VendorDebitMemo and its own alias "VendorDebitMemo_", which the
			' next relation must repeat to chain the joins.
			relations.Add(DebitMemoPurposeEntityBase.Relations.VendorDebitMemoEntityUsingStrDebitMemoPurposeId, "VendorDebitMemo_")
			relations.Add(VendorDebitMemoEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorDebitMemo_", String.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' Matches on field index 1 of vendorInstance; a Nothing vendorInstance throws before
			' the query.
			selectFilter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))
			' Paged vendor fetch through the DaoBase overload with relations, page number and page
			' size.
			Return DirectCast(Me, DaoBase).GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, DirectCast(selectFilter, IPredicate), relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling VendorCollection object all VendorEntity objects related via VendorDebitMemo, using a prefetch path</summary>
		Public Function GetMultiUsingVendorCollectionViaVendorDebitMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.DebitMemoPurposeEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(DebitMemoPurposeEntityBase.Relations.VendorDebitMemoEntityUsingStrDebitMemoPurposeId, "VendorDebitMemo_")
			' Same vendor join as the paged overload, ending at Vendor with an empty alias.
			relations.Add(VendorDebitMemoEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorDebitMemo_", String.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			selectFilter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))
			' Prefetch vendor fetch through the inherited overload.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, DirectCast(selectFilter, IPredicate), relations, prefetchPathToUse)
		End Function

		''' <summary>Deletes from the persistent storage all DebitMemoPurpose entities which have data in common with the specified related Entities.</summary>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity) As Integer
			Dim selectFilter As IPredicateExpression
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.DebitMemoPurposeEntity)
			' Reuses the shared helper, so deletes are scoped exactly like account-filtered
			' fetches; with a Nothing account the filter has no condition of its own.
			selectFilter = CreateFilterUsingForeignKeys(accountInstance, fieldsToReturn)
			' Returns the integer result of the base DeleteMulti for the built filter.
			Return MyBase.DeleteMulti(containingTransaction, selectFilter)
		End Function

		''' <summary>Updates in the persistent storage all DebitMemoPurpose entities which have data in common with the specified related Entities.</summary>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.DebitMemoPurposeEntity)
			' Same account scoping as DeleteMulti; entityWithNewValues supplies the values the
			' base method writes to each matching row.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, fieldsToReturn)
			' Returns the integer result of the base UpdateMulti.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, selectFilter)
		End Function

		''' <summary>Determines the connection to use.</summary>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' Delegates to DbUtils with the transaction so queries run inside a supplied
			' transaction rather than on a separate connection.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a new DataAdapter object.</summary>
		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			' Every adapter this DAO uses comes from DbUtils, keeping it tied to the same provider
			' as the connections.
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary>Creates a PredicateExpression which should be used as a filter when any combination of available foreign keys is specified.</summary>
		Private Function CreateFilterUsingForeignKeys(ByVal accountInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			' Starts empty; the foreign-key check below is the only condition this helper ever
			' adds.
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' Nothing means no account restriction, so callers can use the account overloads
			' without an account.
			If accountInstance IsNot Nothing Then
				' Compares field index 6 of the DebitMemoPurpose fields with the account's
				' StrAccountId; the DirectCast throws InvalidCastException if the instance is not
				' an AccountEntity.
				selectFilter.Add(New FieldCompareValuePredicate(fieldsToReturn(6), ComparisonOperator.Equal, DirectCast(accountInstance, AccountEntity).StrAccountId))
			End If
			' Returned as a fresh expression, so callers may add further predicates without
			' affecting other calls.
			Return selectFilter
		End Function

#End Region

	End Class
	
End namespace
