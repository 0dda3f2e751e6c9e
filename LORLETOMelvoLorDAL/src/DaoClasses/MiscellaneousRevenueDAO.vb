Imports System
Imports System.Collections
Imports System.Data
Imports System.Data.SqlClient
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace DaoClasses
	''' <summary>Generic DAO class for entity MiscellaneousRevenueEntity</summary>
	Public Class MiscellaneousRevenueDAO
		Inherits DaoBase

		''' <summary>CTor</summary>
		Public Sub New()
			' Always uses the Access query engine with no inheritance hierarchy. The entity name
			' and factory passed here must stay paired with MiscellaneousRevenueEntity.
			MyBase.new(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "MiscellaneousRevenueEntity", New MiscellaneousRevenueEntityFactory())
		End Sub


		''' <summary>CTor</summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, ByVal dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, ByVal typeOfInheritance As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' Lets code in the same assembly supply its own inheritance provider, query engine and
			' factory instead of the fixed defaults above.
			MyBase.new(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary>Retrieves all entities of Type: 'MiscellaneousRevenueEntity' which have referenced to them in the database entities of Type: 'BankEntity', 'BankAccountEntity', 'CashAccountEntity', 'CurrencyEntity', 'PaymentTypeEntity' through their corresponding foreign keys. Use the overload which takes a related Entity instance to retrieve entities related to that Entity instance, or just retrieve all entities by using an empty (but not null) instance.</summary>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As IPredicateExpression, ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The factory is stored on the DAO instance, not just used for this call, so it stays
			' in effect for later calls on the same instance.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousRevenueEntity)
			' Each instance left as Nothing adds no condition. With all five Nothing the
			' expression is empty, and rows are limited only by Filter, paging and the item limit.
			Dim bucket As IPredicateExpression = CreateFilterUsingForeignKeys(bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, paymentTypeInstance, fieldsToReturn)
			' The caller's filter is joined with AND, so it can only narrow the foreign key match,
			' never widen it.
			If Not Filter Is Nothing Then
				bucket.AddWithAnd(Filter)
			End If

			' Prefetch is set to false, so no prefetch path is available.
			' _blockGetIntoCustomSQLSelect is set to false, so we use the default Get() method with filter 
			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, bucket, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves all entities of type 'MiscellaneousRevenueEntity' as a DataTable containing all field data.</summary>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves all related MiscellaneousIncomes in a projection, filtered through the 'MiscellaneousRevenueDetails' collection, and returns the result as an EntityCollection</summary>
		Public Function GetMultiUsingMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal miscellaneousIncomeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousRevenueEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' The first join is aliased "MiscellaneousRevenueDetail_" on its end side. The second
			' join names the same alias as its start, so it continues from that detail table
			' instead of joining a second copy.
			relations.Add(MiscellaneousRevenueEntityBase.Relations.MiscellaneousRevenueDetailEntityUsingStrMiscellaneousRevenueId, "MiscellaneousRevenueDetail_")
			relations.Add(MiscellaneousRevenueDetailEntityBase.Relations.MiscellaneousIncomeEntityUsingStrMiscellaneousIncomeId, "MiscellaneousRevenueDetail_", String.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' No comparison value is given, so the predicate relies on the value held in field 2
			' of the passed instance. Unlike the foreign key filters, this instance must not be
			' Nothing, or reading Fields throws.
			selectFilter.Add(New FieldCompareValuePredicate(miscellaneousIncomeInstance.Fields(2), ComparisonOperator.Equal))

			' The filter refers to the joined income table, so it only works when passed together
			' with these relations.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves all related MiscellaneousIncomes in a projection, filtered through the 'MiscellaneousRevenueDetails' collection, and returns the result as an EntityCollection</summary>
		Public Function GetMultiUsingMiscellaneousIncomeCollectionViaMiscellaneousRevenueDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal miscellaneousIncomeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousRevenueEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(MiscellaneousRevenueEntityBase.Relations.MiscellaneousRevenueDetailEntityUsingStrMiscellaneousRevenueId, "MiscellaneousRevenueDetail_")
			relations.Add(MiscellaneousRevenueDetailEntityBase.Relations.MiscellaneousIncomeEntityUsingStrMiscellaneousIncomeId, "MiscellaneousRevenueDetail_", String.Empty, JoinHint.None)

			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			' Uses the same joins and filter as the paged overload above. Only the last argument
			' differs: a prefetch path instead of a page number and size.
			selectFilter.Add(New FieldCompareValuePredicate(miscellaneousIncomeInstance.Fields(2), ComparisonOperator.Equal))

			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilter, relations, prefetchPathToUse)
		End Function

		''' <summary>Deletes entities of Type: 'MiscellaneousRevenueEntity' which have referenced to them in the database entities of Type: 'BankEntity', 'BankAccountEntity', 'CashAccountEntity', 'CurrencyEntity', 'PaymentTypeEntity' through their corresponding foreign keys. Use the overload which takes a related Entity instance to retrieve entities related to that Entity instance, or just delete all entities by using an empty (but not null) instance.</summary>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousRevenueEntity)
			Dim bucket As IPredicateExpression = CreateFilterUsingForeignKeys(bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, paymentTypeInstance, fieldsToReturn)
			' With every instance Nothing the filter carries no conditions, so nothing narrows
			' which rows are deleted.
			Return MyBase.DeleteMulti(containingTransaction, bucket)
		End Function
		''' <summary>Updates entities of Type: 'MiscellaneousRevenueEntity' which have referenced to them in the database entities of Type: 'BankEntity', 'BankAccountEntity', 'CashAccountEntity', 'CurrencyEntity', 'PaymentTypeEntity' through their corresponding foreign keys. Use the overload which takes a related Entity instance to retrieve entities related to that Entity instance, or just update all entities by using an empty (but not null) instance.</summary>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousRevenueEntity)
			Dim bucket As IPredicateExpression = CreateFilterUsingForeignKeys(bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, paymentTypeInstance, fieldsToReturn)
			' Uses the same filter rules as the delete: Nothing skips a key, and all Nothing
			' leaves the update unrestricted. The values written come from entityWithNewValues.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, bucket)
		End Function
		''' <summary>Builds the connection object to use. Uses the inherited physical connection object if no physical connection has been created yet.</summary>
		''' <param name="transactionToUse">The transaction to use.</param>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' Connection creation is handed to DbUtils along with the transaction, so every DAO
			' gets its connection the same way.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a DataAdapter object.</summary>
		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function


		''' <summary>Creates a filter using the foreign key fields passed for the relations. The values of the fields passed are used to filter on, and are combined with AND.</summary>
		Private Function CreateFilterUsingForeignKeys(ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			' Conditions added here are combined with AND. For example, a bank and a currency give
			' two conditions: field 10 equal to StrBankId and field 4 equal to StrCurrencyId, and
			' a row must meet both.
			Dim toReturn As IPredicateExpression = New PredicateExpression()
			' Each instance must be of the entity type named in its cast, or CType throws
			' InvalidCastException.
			If Not bankInstance Is Nothing Then
				' These indexes follow the entity's field order: 10 bank, 11 bank account, 12 cash
				' account, 4 currency and 2 payment type. Reordering the entity's fields makes
				' these filters compare the wrong columns.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(10), ComparisonOperator.Equal, CType(bankInstance, BankEntity).StrBankId))
			End If
			If Not bankAccountInstance Is Nothing Then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(11), ComparisonOperator.Equal, CType(bankAccountInstance, BankAccountEntity).StrBankAccountId))
			End If
			If Not cashAccountInstance Is Nothing Then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(12), ComparisonOperator.Equal, CType(cashAccountInstance, CashAccountEntity).StrCashAccountId))
			End If
			If Not currencyInstance Is Nothing Then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(4), ComparisonOperator.Equal, CType(currencyInstance, CurrencyEntity).StrCurrencyId))
			End If
			If Not paymentTypeInstance Is Nothing Then
				' Payment type is matched by an integer key, while the other keys are strings.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(2), ComparisonOperator.Equal, CType(paymentTypeInstance, PaymentTypeEntity).IntPaymentTypeId))
			End If
			Return toReturn
		End Function


#Region "Included code"

#End Region

	End Class
End Namespace
