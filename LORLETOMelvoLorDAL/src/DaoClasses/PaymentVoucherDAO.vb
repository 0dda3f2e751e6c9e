' Reads, deletes and bulk-updates payment vouchers through DaoBase, using LLBLGen's Access query
' engine. GetMulti, DeleteMulti and UpdateMulti all pass their optional account, bank and currency
' entities to CreateFilterUsingForeignKeys. That helper turns each non-null entity into an
' equality test on the matching foreign-key field, and the result goes to the base class. The two
' GetMultiUsingAccountCollectionViaPaymentVoucherDetail overloads work differently: they join
' voucher to detail to account and filter on the account entity. One of them pages the results and
' the other takes a prefetch path. Connections and data adapters come from the shared DBUtils
' helper.
Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	Public Class PaymentVoucherDAO
		Inherits DaoBase
#Region "Class Member Declarations"
#End Region
		Public Sub New()
			' Uses the default set of collaborators: the inheritance-info singleton, a new Access
			' query engine, no inheritance hierarchy, and a new voucher entity factory.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "PaymentVoucherEntity", New PaymentVoucherEntityFactory())
		End Sub
		''' <summary>
		''' Friend constructor that lets code in this assembly supply its own query engine, factory
		''' or inheritance settings.
		''' </summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)

		End Sub
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal accountInstance As IEntity, ByVal bankInstance As IEntity, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The factory is stored on the base instance, so it stays in effect for later calls on
			' this same DAO object.
			MyBase.EntityFactoryToUse = entityFactoryToUse
			Dim fieldsToReturnObject As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentVoucherEntity)
			' A null related entity adds no predicate. If account, bank and currency are all
			' Nothing, the expression stays empty and places no restriction.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, bankInstance, currencyInstance, fieldsToReturnObject)
			If Filter IsNot Nothing Then
				' The caller's extra filter is ANDed after the foreign-key tests. For example, an
				' account plus a filter on another field returns only vouchers that match both.
				filterToUse.AddWithAnd(Filter)
			End If
			' The three Nothing arguments leave the base call's other options unset. Only
			' filterToUse restricts the rows, subject to maxNumberOfItemsToReturn, the sort and
			' the page settings.
			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterToUse, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function
		Public Overloads Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' The caller builds the predicate and relations. No foreign-key helper or transaction
			' is involved, and the rows come back as a DataTable rather than as entities.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		''' <summary>
		''' Paged variant. It returns the vouchers that have at least one detail row pointing at the
		''' given account.
		''' </summary>
		Public Function GetMultiUsingAccountCollectionViaPaymentVoucherDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturnObject As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentVoucherEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Both relations share the alias "PaymentVoucherDetail_", so the account join hangs
			' off the same detail instance that the voucher join introduced.
			relations.Add(EntityClasses.PaymentVoucherEntityBase.Relations.PaymentVoucherDetailEntityUsingStrPaymentVoucherId, "PaymentVoucherDetail_")
			relations.Add(EntityClasses.PaymentVoucherDetailEntityBase.Relations.AccountEntityUsingStrAccountId, "PaymentVoucherDetail_", String.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' The test uses field 1 of the account entity itself, so accountInstance must not be
			' Nothing.
			selectFilter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

			' Nine arguments are passed, so this resolves to the base GetMulti overload that
			' accepts relations and paging. It is not the eleven-argument foreign-key overload
			' above.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Prefetch variant with the same joins and filter. It trades paging for loading related
		''' entities through prefetchPathToUse.
		''' </summary>
		Public Function GetMultiUsingAccountCollectionViaPaymentVoucherDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturnObject As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentVoucherEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(EntityClasses.PaymentVoucherEntityBase.Relations.PaymentVoucherDetailEntityUsingStrPaymentVoucherId, "PaymentVoucherDetail_")
			relations.Add(EntityClasses.PaymentVoucherDetailEntityBase.Relations.AccountEntityUsingStrAccountId, "PaymentVoucherDetail_", String.Empty, JoinHint.None)
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			selectFilter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity, ByVal bankInstance As IEntity, ByVal currencyInstance As IEntity) As Integer
			Dim fieldsToReturnObject As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentVoucherEntity)
			' Built exactly as in GetMulti. With all three entities Nothing, the filter is empty
			' and the delete is not narrowed by any foreign key.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, bankInstance, currencyInstance, fieldsToReturnObject)
			' Returns the base class's integer result for the filtered delete, running inside
			' containingTransaction when one is given.
			Return MyBase.DeleteMulti(containingTransaction, filterToUse)
		End Function

		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity, ByVal bankInstance As IEntity, ByVal currencyInstance As IEntity) As Integer
			Dim fieldsToReturnObject As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentVoucherEntity)
			' The same foreign-key filter selects the rows that receive the changed values carried
			' by entityWithNewValues.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, bankInstance, currencyInstance, fieldsToReturnObject)
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filterToUse)
		End Function


		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' Connection choice is delegated to DBUtils, keeping it identical across the DAOs
			' shown.
			Return DBUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function

#Region "Included filter functionality"
		''' <summary>
		''' Each Add on a PredicateExpression joins with AND. Given an account and a currency, the
		''' result is field 12 = that account id AND field 5 = that currency id.
		''' </summary>
		Private Function CreateFilterUsingForeignKeys(ByVal accountInstance As IEntity, ByVal bankInstance As IEntity, ByVal currencyInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			Dim filter As IPredicateExpression = New PredicateExpression()
			If accountInstance IsNot Nothing Then
				' CType requires an AccountEntity. Passing any other entity type raises
				' InvalidCastException rather than silently skipping the test.
				filter.Add(New FieldCompareValuePredicate(fieldsToReturn.Item(12), ComparisonOperator.Equal, CType(accountInstance, AccountEntity).StrAccountId))
			End If
			If bankInstance IsNot Nothing Then
				' Field 11 of the voucher field set is compared with the bank entity's StrBankId.
				' This needs a BankEntity, or the cast fails.
				filter.Add(New FieldCompareValuePredicate(fieldsToReturn.Item(11), ComparisonOperator.Equal, CType(bankInstance, BankEntity).StrBankId))
			End If
			If currencyInstance IsNot Nothing Then
				' Field 5 is compared with StrCurrencyId from a CurrencyEntity, following the same
				' cast rule as the two tests above.
				filter.Add(New FieldCompareValuePredicate(fieldsToReturn.Item(5), ComparisonOperator.Equal, CType(currencyInstance, CurrencyEntity).StrCurrencyId))
			End If
			Return filter
		End Function
#End Region
	End Class

End Namespace
