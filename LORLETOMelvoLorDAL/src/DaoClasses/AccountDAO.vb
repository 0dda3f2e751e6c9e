Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace DaoClasses
	''' <summary>
	''' DAO class for the entity 'Account'.
	''' </summary>
	Public Class AccountDAO
		Inherits DaoBase

#Region "Class Constructor"

		''' <summary>
		''' Creates a new instance of the AccountDAO class.
		''' </summary>
		Public Sub New()
			' Queries are built by the Access dynamic query engine. InheritanceHierarchyType.None
			' means rows are materialised as plain Account entities, and the entity name must
			' match the name the inheritance provider knows.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "AccountEntity", New AccountEntityFactory())
		End Sub
		
		''' <summary>
		''' Internal constructor. For observing the inheritance hierarchy, only for internal use.
		''' </summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, ByVal dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, ByVal typeOfInheritance As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' Passes every piece straight to the base class, so a caller can supply another query
			' engine or factory for the same entity.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
		
#End Region

		''' <summary>
		''' Gets the AccountEntity objects which match the filter and, if given, the passed-in final account instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="Filter">A predicate expression to specify additional criteria for the query, or Nothing.</param>
		''' <param name="FinalAccountInstance">FK reference instance, or Nothing. Its IntFinalAccountId value is used in the filter, so only the linked entity objects will be fetched.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal finalAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' This assigns the DAO's own property rather than a local. The factory chosen here
			' stays on this instance for later calls that do not set it again.
			Me.EntityFactoryToUse = entityFactoryToUse
			' A fresh Account field set, used only to name the Account column in the foreign key
			' condition.
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' The foreign key condition is built first, so the caller's filter can only be ANDed
			' onto it and can never widen it.
			Dim refFilter As IPredicateExpression = CreateFilterUsingForeignKeys(finalAccountInstance, fieldsToFetch)
			' A Nothing Filter adds nothing. If finalAccountInstance is also Nothing, the query
			' returns every Account row, subject to maxNumberOfItemsToReturn and paging.
			If Not Filter Is Nothing Then
				' AND, not OR: a caller filter that contradicts the final account condition yields
				' an empty collection rather than an error.
				refFilter.AddWithAnd(Filter)
			End If
			' Relations, exclusion fields and prefetch path are all Nothing. Filter may therefore
			' only refer to Account's own fields, since no other table is joined. Paging example:
			' pageNumber 3 with pageSize 25 asks for rows 51 to 75 of the sorted result.
			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, refFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function
		
		''' <summary>
		''' Retrieves in a DataTable the Account entities which match the specified filter.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">the sort clauses list to sort the result. If not specified, no sorting is applied</param>
		''' <param name="selectFilter">The filter predicate expression to limit the amount of rows to retrieve.</param>
		''' <param name="relations">Collection of relation objects which makes it possible to target other tables for the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' Overridable, so a subclass can change how the table is filled. Unlike GetMulti, this
			' overload accepts relations, so selectFilter may refer to joined tables.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		

		''' <summary>
		''' Gets the AccountEntity objects which are related via ReceiptVoucher to the passed-in bank instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="bankInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingBankCollectionViaReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' The ReceiptVoucher table joins under the alias "ReceiptVoucher_", matched on the
			' voucher's StrAccountId. The next relation must start from this same alias so both
			' joins go through one voucher row.
			relationCollection.Add(AccountEntityBase.Relations.ReceiptVoucherEntityUsingStrAccountId, "ReceiptVoucher_")
			' Bank joins without an alias (String.Empty). The bank field in the predicate below
			' carries no alias, so it can only bind to an unaliased Bank table. JoinHint.None
			' keeps the default inner join, so accounts without a receipt voucher at this bank are
			' left out.
			relationCollection.Add(ReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "ReceiptVoucher_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The two-argument FieldCompareValuePredicate compares against the field's current
			' value, so the bank's StrBankId must already be set. A Nothing bankInstance throws
			' NullReferenceException on the Fields access.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(bankInstance.Fields(BankFieldIndex.StrBankId), ComparisonOperator.Equal))
			' This runs with the relations above, so the filter on a Bank column is valid even
			' though Account rows are returned. pageNumber 0 switches paging off and returns every
			' match.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via ReceiptVoucher to the passed-in bank instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="bankInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingBankCollectionViaReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' The same join as the paged overload: the "ReceiptVoucher_" alias must match the
			' start alias on the next line, or the second join would not attach to this voucher
			' table.
			relationCollection.Add(AccountEntityBase.Relations.ReceiptVoucherEntityUsingStrAccountId, "ReceiptVoucher_")
			' Bank stays unaliased so the predicate's bank field, which has no alias, resolves to
			' it.
			relationCollection.Add(ReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "ReceiptVoucher_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The bank instance must be non-Nothing and carry its StrBankId. Its current value
			' becomes the comparison value.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(bankInstance.Fields(BankFieldIndex.StrBankId), ComparisonOperator.Equal))
			' No paging in this overload. prefetchPathToUse fills related collections of the
			' accounts read, and Nothing skips that step.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via PaymentVoucher to the passed-in bank instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="bankInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingBankCollectionViaPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' The PaymentVoucher table joins as "PaymentVoucher_" on the voucher's StrAccountId.
			' The next line continues from that alias to reach Bank.
			relationCollection.Add(AccountEntityBase.Relations.PaymentVoucherEntityUsingStrAccountId, "PaymentVoucher_")
			' Bank joins unaliased because the bank field compared below has no alias. With the
			' default inner join, only accounts that have a payment voucher at this bank come
			' back.
			relationCollection.Add(PaymentVoucherEntityBase.Relations.BankEntityUsingStrBankId, "PaymentVoucher_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The comparison value is read from bankInstance's StrBankId at this point, so it must
			' be filled in. A Nothing instance fails here with NullReferenceException.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(bankInstance.Fields(BankFieldIndex.StrBankId), ComparisonOperator.Equal))
			' The paging arguments pass straight through. A pageSize larger than the match count
			' returns all matches in one page.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via PaymentVoucher to the passed-in bank instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="bankInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingBankCollectionViaPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' The alias "PaymentVoucher_" must be identical in both Add calls; it is what links
			' the two joins.
			relationCollection.Add(AccountEntityBase.Relations.PaymentVoucherEntityUsingStrAccountId, "PaymentVoucher_")
			' The unaliased Bank table is the one the bank predicate binds to.
			relationCollection.Add(PaymentVoucherEntityBase.Relations.BankEntityUsingStrBankId, "PaymentVoucher_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' bankInstance must not be Nothing, and its StrBankId supplies the compared value.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(bankInstance.Fields(BankFieldIndex.StrBankId), ComparisonOperator.Equal))
			' This is the prefetch form: related data is loaded for the fetched accounts in extra
			' queries, and no page is cut out.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via BankAccount to the passed-in bank instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="bankInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingBankCollectionViaBankAccount(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' The BankAccount table joins as "BankAccount_" on its StrAccountId. An account is
			' linked to a bank through a bank account row, not through a voucher.
			relationCollection.Add(AccountEntityBase.Relations.BankAccountEntityUsingStrAccountId, "BankAccount_")
			' Bank joins with no alias, matching the alias-less bank field in the predicate.
			' Accounts that are not referenced by any bank account at this bank are dropped by the
			' inner join.
			relationCollection.Add(BankAccountEntityBase.Relations.BankEntityUsingStrBankId, "BankAccount_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The predicate reads StrBankId from the given bank. A Nothing bankInstance throws
			' before the query runs.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(bankInstance.Fields(BankFieldIndex.StrBankId), ComparisonOperator.Equal))
			' maxNumberOfItemsToReturn 0 returns all matches; paging then applies on top when
			' pageNumber is not 0.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via BankAccount to the passed-in bank instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="bankInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingBankCollectionViaBankAccount(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' "BankAccount_" is the shared alias that makes the second join start from this bank
			' account row.
			relationCollection.Add(AccountEntityBase.Relations.BankAccountEntityUsingStrAccountId, "BankAccount_")
			' Leaving Bank unaliased keeps it reachable by the predicate's bank field.
			relationCollection.Add(BankAccountEntityBase.Relations.BankEntityUsingStrBankId, "BankAccount_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Requires a non-Nothing bank whose StrBankId holds the key to match.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(bankInstance.Fields(BankFieldIndex.StrBankId), ComparisonOperator.Equal))
			' The prefetch overload: a Nothing prefetchPathToUse fetches the accounts alone.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via CostCenterAllocation to the passed-in costCenter instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="costCenterInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingCostCenterCollectionViaCostCenterAllocation(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal costCenterInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' CostCenterAllocation joins as "CostCenterAllocation_" on its StrAccountId. The
			' allocation row is the only link between an account and a cost centre here.
			relationCollection.Add(AccountEntityBase.Relations.CostCenterAllocationEntityUsingStrAccountId, "CostCenterAllocation_")
			' CostCenter joins unaliased so the predicate's cost centre field, which has no alias,
			' binds to it. Accounts with no allocation to this cost centre are excluded by the
			' inner join.
			relationCollection.Add(CostCenterAllocationEntityBase.Relations.CostCenterEntityUsingStrCostCenterId, "CostCenterAllocation_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The compared value is costCenterInstance's current StrCostCenterId, so that key must
			' be set. A Nothing instance throws NullReferenceException here.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(costCenterInstance.Fields(CostCenterFieldIndex.StrCostCenterId), ComparisonOperator.Equal))
			' Paging is applied by the base fetch. pageNumber 2 with pageSize 10, for example,
			' returns rows 11 to 20.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via CostCenterAllocation to the passed-in costCenter instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="costCenterInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingCostCenterCollectionViaCostCenterAllocation(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal costCenterInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Same alias on both Add calls; changing one without the other breaks the join chain.
			relationCollection.Add(AccountEntityBase.Relations.CostCenterAllocationEntityUsingStrAccountId, "CostCenterAllocation_")
			' The target table stays unaliased for the same reason as in the paged overload.
			relationCollection.Add(CostCenterAllocationEntityBase.Relations.CostCenterEntityUsingStrCostCenterId, "CostCenterAllocation_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' costCenterInstance must be non-Nothing with its StrCostCenterId filled.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(costCenterInstance.Fields(CostCenterFieldIndex.StrCostCenterId), ComparisonOperator.Equal))
			' Prefetch rather than paging: all matching accounts up to the item limit are read.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via Vendor to the passed-in currency instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="currencyInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingCurrencyCollectionViaVendor(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' The Vendor table joins as "Vendor_" on its StrAccountId. This finds accounts that a
			' vendor points to, not accounts holding that currency directly.
			relationCollection.Add(AccountEntityBase.Relations.VendorEntityUsingStrAccountId, "Vendor_")
			' Currency joins unaliased, so the currency field in the predicate can bind to it.
			' Only accounts whose vendor uses this currency pass the inner join.
			relationCollection.Add(VendorEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "Vendor_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The currency's StrCurrencyId is read as the comparison value, so it must be set, and
			' currencyInstance must not be Nothing.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(currencyInstance.Fields(CurrencyFieldIndex.StrCurrencyId), ComparisonOperator.Equal))
			' Paging arguments pass unchanged to the base fetch; pageNumber 0 returns everything
			' that matches.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via Vendor to the passed-in currency instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="currencyInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingCurrencyCollectionViaVendor(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' "Vendor_" must also be the start alias on the next line for the chain to hold.
			relationCollection.Add(AccountEntityBase.Relations.VendorEntityUsingStrAccountId, "Vendor_")
			' Currency without an alias, matching the alias-less predicate field.
			relationCollection.Add(VendorEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "Vendor_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' currencyInstance must carry its key value; Nothing throws here.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(currencyInstance.Fields(CurrencyFieldIndex.StrCurrencyId), ComparisonOperator.Equal))
			' The prefetch form, with no paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via ReceiptVoucher to the passed-in currency instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="currencyInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingCurrencyCollectionViaReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' ReceiptVoucher joins as "ReceiptVoucher_" on StrAccountId, the same first hop as the
			' bank lookup. Only the second hop differs.
			relationCollection.Add(AccountEntityBase.Relations.ReceiptVoucherEntityUsingStrAccountId, "ReceiptVoucher_")
			' This hop goes to Currency through the voucher's StrCurrencyId, unaliased so the
			' currency predicate binds. Vouchers in other currencies do not bring their account
			' in.
			relationCollection.Add(ReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "ReceiptVoucher_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The comparison uses currencyInstance's current StrCurrencyId; the instance must be
			' non-Nothing.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(currencyInstance.Fields(CurrencyFieldIndex.StrCurrencyId), ComparisonOperator.Equal))
			' Paging applies as in the other overloads; a negative pageNumber is moved to the
			' nearest valid page.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via ReceiptVoucher to the passed-in currency instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="currencyInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingCurrencyCollectionViaReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' The voucher alias is the link the currency join below starts from.
			relationCollection.Add(AccountEntityBase.Relations.ReceiptVoucherEntityUsingStrAccountId, "ReceiptVoucher_")
			' The unaliased Currency table is what the predicate field names.
			relationCollection.Add(ReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "ReceiptVoucher_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Requires a currency instance whose key is filled in.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(currencyInstance.Fields(CurrencyFieldIndex.StrCurrencyId), ComparisonOperator.Equal))
			' No paging; prefetchPathToUse may be Nothing.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via PaymentVoucher to the passed-in currency instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="currencyInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingCurrencyCollectionViaPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' PaymentVoucher joins as "PaymentVoucher_" on StrAccountId, and the currency hop
			' starts from that alias.
			relationCollection.Add(AccountEntityBase.Relations.PaymentVoucherEntityUsingStrAccountId, "PaymentVoucher_")
			' Currency is reached through the payment voucher's StrCurrencyId, with no alias so
			' the predicate matches it. The inner join drops accounts without such a voucher.
			relationCollection.Add(PaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PaymentVoucher_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' currencyInstance must not be Nothing, and its StrCurrencyId is the value matched.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(currencyInstance.Fields(CurrencyFieldIndex.StrCurrencyId), ComparisonOperator.Equal))
			' Paging passes through to the base fetch unchanged.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via PaymentVoucher to the passed-in currency instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="currencyInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingCurrencyCollectionViaPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Both Add calls must name "PaymentVoucher_" for the joins to meet.
			relationCollection.Add(AccountEntityBase.Relations.PaymentVoucherEntityUsingStrAccountId, "PaymentVoucher_")
			' Currency stays unaliased for the predicate's field.
			relationCollection.Add(PaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PaymentVoucher_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The key value is taken from the instance as it stands when this line runs.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(currencyInstance.Fields(CurrencyFieldIndex.StrCurrencyId), ComparisonOperator.Equal))
			' This overload fetches without paging and can prefetch related data.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (indemnity allowance account) to the passed-in employeeDepartment instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeDepartmentInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingEmployeeDepartmentCollectionViaEmployee(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeDepartmentInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Employee joins as "Employee_" on StrIndemnityAllowanceAccountId. Only accounts that
			' some employee uses as an indemnity allowance account are found; salary or loan links
			' do not count here.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrIndemnityAllowanceAccountId, "Employee_")
			' EmployeeDepartment joins unaliased so the department predicate can bind to it. The
			' inner join drops accounts whose employees are in no department.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Reads StrEmployeeDepartmentId from the given department, which must be non-Nothing
			' and have that key set.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeDepartmentInstance.Fields(EmployeeDepartmentFieldIndex.StrEmployeeDepartmentId), ComparisonOperator.Equal))
			' The method with no trailing underscore uses the indemnity allowance column. The
			' underscore variants below each use a different account column.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (indemnity allowance account) to the passed-in employeeDepartment instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeDepartmentInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingEmployeeDepartmentCollectionViaEmployee(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeDepartmentInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Same indemnity allowance hop as the paged overload, under the alias "Employee_".
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrIndemnityAllowanceAccountId, "Employee_")
			' The department table has no alias, matching the predicate field.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' employeeDepartmentInstance must not be Nothing.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeDepartmentInstance.Fields(EmployeeDepartmentFieldIndex.StrEmployeeDepartmentId), ComparisonOperator.Equal))
			' Prefetch form, with no paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (salary account) to the passed-in employeeDepartment instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeDepartmentInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingEmployeeDepartmentCollectionViaEmployee___(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeDepartmentInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' This variant joins Employee on StrSalaryAccountId, so it returns salary accounts of
			' the department's employees. The join alias is still "Employee_".
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrSalaryAccountId, "Employee_")
			' EmployeeDepartment joins unaliased after the employee hop; accounts used by
			' employees of other departments are filtered out by the predicate.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The department key is read from the instance and must be set.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeDepartmentInstance.Fields(EmployeeDepartmentFieldIndex.StrEmployeeDepartmentId), ComparisonOperator.Equal))
			' Paging passes through. The name with three underscores maps to the salary account
			' column in all three employee groupings.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (salary account) to the passed-in employeeDepartment instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeDepartmentInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingEmployeeDepartmentCollectionViaEmployee___(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeDepartmentInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Salary account hop, alias "Employee_", the same as the paged overload.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrSalaryAccountId, "Employee_")
			' The unaliased department table is what the predicate compares against.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' A Nothing department instance throws here.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeDepartmentInstance.Fields(EmployeeDepartmentFieldIndex.StrEmployeeDepartmentId), ComparisonOperator.Equal))
			' Prefetch form without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (loan account) to the passed-in employeeDepartment instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeDepartmentInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingEmployeeDepartmentCollectionViaEmployee__(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeDepartmentInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' This variant joins Employee on StrLoanAccountId, returning loan accounts of the
			' department's employees.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrLoanAccountId, "Employee_")
			' The department hop starts from "Employee_" and ends on an unaliased table, so the
			' predicate field resolves.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Compares with the department's current StrEmployeeDepartmentId.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeDepartmentInstance.Fields(EmployeeDepartmentFieldIndex.StrEmployeeDepartmentId), ComparisonOperator.Equal))
			' The name with two underscores maps to the loan account column here, and also in the
			' job title and nationality groupings.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (loan account) to the passed-in employeeDepartment instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeDepartmentInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingEmployeeDepartmentCollectionViaEmployee__(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeDepartmentInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Loan account hop, matching the paged overload.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrLoanAccountId, "Employee_")
			' The department table stays unaliased.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' employeeDepartmentInstance must be non-Nothing with its key set.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeDepartmentInstance.Fields(EmployeeDepartmentFieldIndex.StrEmployeeDepartmentId), ComparisonOperator.Equal))
			' Prefetch form without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (leave allowance account) to the passed-in employeeDepartment instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeDepartmentInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingEmployeeDepartmentCollectionViaEmployee_(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeDepartmentInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' This variant joins Employee on StrLeaveAllowanceAccountId, returning leave allowance
			' accounts of the department's employees.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrLeaveAllowanceAccountId, "Employee_")
			' The department join starts from the employee alias; the inner join drops employees
			' without a matching department row.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The key value comes from the passed department at this point.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeDepartmentInstance.Fields(EmployeeDepartmentFieldIndex.StrEmployeeDepartmentId), ComparisonOperator.Equal))
			' The name with one underscore maps to the leave allowance column here and in the
			' other employee groupings.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (leave allowance account) to the passed-in employeeDepartment instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeDepartmentInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingEmployeeDepartmentCollectionViaEmployee_(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeDepartmentInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Leave allowance hop under "Employee_".
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrLeaveAllowanceAccountId, "Employee_")
			' Unaliased department for the predicate.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' A Nothing instance throws NullReferenceException.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeDepartmentInstance.Fields(EmployeeDepartmentFieldIndex.StrEmployeeDepartmentId), ComparisonOperator.Equal))
			' Prefetch form without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (social security account) to the passed-in employeeDepartment instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeDepartmentInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingEmployeeDepartmentCollectionViaEmployee____(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeDepartmentInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' This variant joins Employee on StrSocialSecurityAccountId, returning social security
			' accounts of the department's employees.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrSocialSecurityAccountId, "Employee_")
			' The department joins unaliased after the employee hop.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Compares with the department key held by the instance.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeDepartmentInstance.Fields(EmployeeDepartmentFieldIndex.StrEmployeeDepartmentId), ComparisonOperator.Equal))
			' The name with four underscores maps to the social security column in all three
			' groupings.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (social security account) to the passed-in employeeDepartment instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeDepartmentInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingEmployeeDepartmentCollectionViaEmployee____(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeDepartmentInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Social security hop, the same as the paged overload.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrSocialSecurityAccountId, "Employee_")
			' Department without an alias, matching the predicate.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Requires a non-Nothing department whose key is set.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeDepartmentInstance.Fields(EmployeeDepartmentFieldIndex.StrEmployeeDepartmentId), ComparisonOperator.Equal))
			' Prefetch form without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (leave allowance account) to the passed-in employeeJobTitle instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeJobTitleInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingEmployeeJobTitleCollectionViaEmployee_(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeJobTitleInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' For job titles, one underscore again means StrLeaveAllowanceAccountId, so this
			' returns leave allowance accounts of employees holding the title.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrLeaveAllowanceAccountId, "Employee_")
			' EmployeeJobTitle joins unaliased from "Employee_"; employees with no matching job
			' title row drop out.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Reads StrEmployeeJobTitleId from the instance, which must not be Nothing.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeJobTitleInstance.Fields(EmployeeJobTitleFieldIndex.StrEmployeeJobTitleId), ComparisonOperator.Equal))
			' Paging passes through unchanged.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (leave allowance account) to the passed-in employeeJobTitle instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeJobTitleInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingEmployeeJobTitleCollectionViaEmployee_(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeJobTitleInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Leave allowance hop, matching the paged overload.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrLeaveAllowanceAccountId, "Employee_")
			' The job title table stays unaliased so the predicate binds.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The job title key must already be set on the instance.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeJobTitleInstance.Fields(EmployeeJobTitleFieldIndex.StrEmployeeJobTitleId), ComparisonOperator.Equal))
			' Prefetch form without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (indemnity allowance account) to the passed-in employeeJobTitle instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeJobTitleInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingEmployeeJobTitleCollectionViaEmployee(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeJobTitleInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' With no trailing underscore, the job title lookup uses
			' StrIndemnityAllowanceAccountId, as the department lookup does.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrIndemnityAllowanceAccountId, "Employee_")
			' Job title joins unaliased after the employee hop; the inner join removes accounts
			' with no such employee.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' employeeJobTitleInstance must be non-Nothing; its key is the compared value.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeJobTitleInstance.Fields(EmployeeJobTitleFieldIndex.StrEmployeeJobTitleId), ComparisonOperator.Equal))
			' pageNumber 0 disables paging and returns all matches.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (indemnity allowance account) to the passed-in employeeJobTitle instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeJobTitleInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingEmployeeJobTitleCollectionViaEmployee(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeJobTitleInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Indemnity allowance hop under "Employee_".
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrIndemnityAllowanceAccountId, "Employee_")
			' The unaliased job title table is the predicate's target.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' A Nothing instance throws here.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeJobTitleInstance.Fields(EmployeeJobTitleFieldIndex.StrEmployeeJobTitleId), ComparisonOperator.Equal))
			' Prefetch form without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (loan account) to the passed-in employeeJobTitle instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeJobTitleInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingEmployeeJobTitleCollectionViaEmployee__(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeJobTitleInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Two underscores: this job title lookup joins Employee on StrLoanAccountId.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrLoanAccountId, "Employee_")
			' The job title table has no alias so the predicate can reach it.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The job title key is read from the instance at this point.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeJobTitleInstance.Fields(EmployeeJobTitleFieldIndex.StrEmployeeJobTitleId), ComparisonOperator.Equal))
			' Paging passes straight to the base fetch.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (loan account) to the passed-in employeeJobTitle instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeJobTitleInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingEmployeeJobTitleCollectionViaEmployee__(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeJobTitleInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Loan account hop, the same as the paged overload.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrLoanAccountId, "Employee_")
			' Job title without an alias.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Requires a non-Nothing job title with its key set.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeJobTitleInstance.Fields(EmployeeJobTitleFieldIndex.StrEmployeeJobTitleId), ComparisonOperator.Equal))
			' Prefetch form without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (social security account) to the passed-in employeeJobTitle instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeJobTitleInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingEmployeeJobTitleCollectionViaEmployee____(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeJobTitleInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Four underscores: this job title lookup joins Employee on
			' StrSocialSecurityAccountId.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrSocialSecurityAccountId, "Employee_")
			' The job title table joins unaliased from the employee alias.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Compares with the job title's current StrEmployeeJobTitleId.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeJobTitleInstance.Fields(EmployeeJobTitleFieldIndex.StrEmployeeJobTitleId), ComparisonOperator.Equal))
			' Paging passes through.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (social security account) to the passed-in employeeJobTitle instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeJobTitleInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingEmployeeJobTitleCollectionViaEmployee____(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeJobTitleInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Social security hop, matching the paged overload.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrSocialSecurityAccountId, "Employee_")
			' Unaliased job title for the predicate.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' employeeJobTitleInstance must not be Nothing.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeJobTitleInstance.Fields(EmployeeJobTitleFieldIndex.StrEmployeeJobTitleId), ComparisonOperator.Equal))
			' Prefetch form without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (salary account) to the passed-in employeeJobTitle instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeJobTitleInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingEmployeeJobTitleCollectionViaEmployee___(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeJobTitleInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Three underscores: this job title lookup joins Employee on StrSalaryAccountId.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrSalaryAccountId, "Employee_")
			' Job title joins unaliased, so only salary accounts of employees with this title
			' remain.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The job title key must be filled in on the instance.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeJobTitleInstance.Fields(EmployeeJobTitleFieldIndex.StrEmployeeJobTitleId), ComparisonOperator.Equal))
			' Paging passes through unchanged.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (salary account) to the passed-in employeeJobTitle instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeJobTitleInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingEmployeeJobTitleCollectionViaEmployee___(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeJobTitleInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Salary account hop under "Employee_".
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrSalaryAccountId, "Employee_")
			' The job title table stays unaliased.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' A Nothing instance throws NullReferenceException.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeJobTitleInstance.Fields(EmployeeJobTitleFieldIndex.StrEmployeeJobTitleId), ComparisonOperator.Equal))
			' Prefetch form without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (indemnity allowance account) to the passed-in employeeNationality instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeNationalityInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingEmployeeNationalityCollectionViaEmployee(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeNationalityInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' With no trailing underscore, the nationality lookup joins Employee on
			' StrIndemnityAllowanceAccountId.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrIndemnityAllowanceAccountId, "Employee_")
			' EmployeeNationality joins unaliased from "Employee_"; the inner join drops employees
			' without a matching nationality row.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Reads StrEmployeeNationalityId from the instance, which must be non-Nothing.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeNationalityInstance.Fields(EmployeeNationalityFieldIndex.StrEmployeeNationalityId), ComparisonOperator.Equal))
			' Paging passes through.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (indemnity allowance account) to the passed-in employeeNationality instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeNationalityInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingEmployeeNationalityCollectionViaEmployee(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeNationalityInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Indemnity allowance hop, matching the paged overload.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrIndemnityAllowanceAccountId, "Employee_")
			' The nationality table has no alias for the predicate to bind to.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The nationality key must already be set.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeNationalityInstance.Fields(EmployeeNationalityFieldIndex.StrEmployeeNationalityId), ComparisonOperator.Equal))
			' Prefetch form without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (leave allowance account) to the passed-in employeeNationality instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeNationalityInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingEmployeeNationalityCollectionViaEmployee_(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeNationalityInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' One underscore: the nationality lookup joins Employee on StrLeaveAllowanceAccountId.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrLeaveAllowanceAccountId, "Employee_")
			' Nationality joins unaliased after the employee hop.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Compares with the nationality's current key.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeNationalityInstance.Fields(EmployeeNationalityFieldIndex.StrEmployeeNationalityId), ComparisonOperator.Equal))
			' Paging passes through unchanged.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (leave allowance account) to the passed-in employeeNationality instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeNationalityInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingEmployeeNationalityCollectionViaEmployee_(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeNationalityInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Leave allowance hop under "Employee_".
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrLeaveAllowanceAccountId, "Employee_")
			' Unaliased nationality table.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' employeeNationalityInstance must not be Nothing.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeNationalityInstance.Fields(EmployeeNationalityFieldIndex.StrEmployeeNationalityId), ComparisonOperator.Equal))
			' Prefetch form without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (loan account) to the passed-in employeeNationality instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeNationalityInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingEmployeeNationalityCollectionViaEmployee__(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeNationalityInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Two underscores: the nationality lookup joins Employee on StrLoanAccountId.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrLoanAccountId, "Employee_")
			' Nationality joins without an alias so the predicate field resolves.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The nationality key is read from the instance at this point.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeNationalityInstance.Fields(EmployeeNationalityFieldIndex.StrEmployeeNationalityId), ComparisonOperator.Equal))
			' Paging passes through.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (loan account) to the passed-in employeeNationality instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeNationalityInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingEmployeeNationalityCollectionViaEmployee__(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeNationalityInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Loan account hop, the same as the paged overload.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrLoanAccountId, "Employee_")
			' The nationality table stays unaliased.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' A Nothing instance throws here.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeNationalityInstance.Fields(EmployeeNationalityFieldIndex.StrEmployeeNationalityId), ComparisonOperator.Equal))
			' Prefetch form without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (social security account) to the passed-in employeeNationality instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeNationalityInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingEmployeeNationalityCollectionViaEmployee____(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeNationalityInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Four underscores: the nationality lookup joins Employee on
			' StrSocialSecurityAccountId.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrSocialSecurityAccountId, "Employee_")
			' Nationality joins unaliased from the employee alias.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Requires the nationality key to be set.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeNationalityInstance.Fields(EmployeeNationalityFieldIndex.StrEmployeeNationalityId), ComparisonOperator.Equal))
			' Paging passes through.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (social security account) to the passed-in employeeNationality instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeNationalityInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingEmployeeNationalityCollectionViaEmployee____(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeNationalityInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Social security hop under "Employee_".
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrSocialSecurityAccountId, "Employee_")
			' Unaliased nationality for the predicate.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' employeeNationalityInstance must be non-Nothing.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeNationalityInstance.Fields(EmployeeNationalityFieldIndex.StrEmployeeNationalityId), ComparisonOperator.Equal))
			' Prefetch form without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (salary account) to the passed-in employeeNationality instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeNationalityInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingEmployeeNationalityCollectionViaEmployee___(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeNationalityInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Three underscores: the nationality lookup joins Employee on StrSalaryAccountId.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrSalaryAccountId, "Employee_")
			' Nationality joins unaliased, leaving salary accounts of employees with this
			' nationality.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Compares with the nationality's current StrEmployeeNationalityId.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeNationalityInstance.Fields(EmployeeNationalityFieldIndex.StrEmployeeNationalityId), ComparisonOperator.Equal))
			' Paging passes through unchanged.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via Employee (salary account) to the passed-in employeeNationality instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="employeeNationalityInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingEmployeeNationalityCollectionViaEmployee___(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeNationalityInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Salary account hop, matching the paged overload.
			relationCollection.Add(AccountEntityBase.Relations.EmployeeEntityUsingStrSalaryAccountId, "Employee_")
			' The nationality table has no alias.
			relationCollection.Add(EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' A Nothing instance throws NullReferenceException.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(employeeNationalityInstance.Fields(EmployeeNationalityFieldIndex.StrEmployeeNationalityId), ComparisonOperator.Equal))
			' Prefetch form without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via JournalDetail to the passed-in journal instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="journalInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingJournalCollectionViaJournalDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal journalInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' JournalDetail joins as "JournalDetail_" on its StrAccountId. An account is tied to a
			' journal only through detail lines that name it.
			relationCollection.Add(AccountEntityBase.Relations.JournalDetailEntityUsingStrAccountId, "JournalDetail_")
			' Journal joins unaliased through the detail's StrJournalId. The inner join keeps only
			' accounts that appear on a line of this journal.
			relationCollection.Add(JournalDetailEntityBase.Relations.JournalEntityUsingStrJournalId, "JournalDetail_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Reads StrJournalId from journalInstance, which must not be Nothing and must carry
			' its key.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(journalInstance.Fields(JournalFieldIndex.StrJournalId), ComparisonOperator.Equal))
			' Paging passes through; pageNumber 0 returns all accounts on the journal.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via JournalDetail to the passed-in journal instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="journalInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingJournalCollectionViaJournalDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal journalInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' The detail alias must be the same in both Add calls.
			relationCollection.Add(AccountEntityBase.Relations.JournalDetailEntityUsingStrAccountId, "JournalDetail_")
			' The unaliased Journal table is what the predicate compares against.
			relationCollection.Add(JournalDetailEntityBase.Relations.JournalEntityUsingStrJournalId, "JournalDetail_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' A Nothing journal throws here.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(journalInstance.Fields(JournalFieldIndex.StrJournalId), ComparisonOperator.Equal))
			' Prefetch form without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via PaymentVoucherDetail to the passed-in paymentVoucher instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="paymentVoucherInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingPaymentVoucherCollectionViaPaymentVoucherDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentVoucherInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' PaymentVoucherDetail joins as "PaymentVoucherDetail_" on StrAccountId. This finds
			' accounts named on the voucher's detail lines, unlike the bank and currency lookups,
			' which use the voucher header's own StrAccountId.
			relationCollection.Add(AccountEntityBase.Relations.PaymentVoucherDetailEntityUsingStrAccountId, "PaymentVoucherDetail_")
			' PaymentVoucher joins unaliased through the detail's StrPaymentVoucherId, so only
			' lines of this voucher count.
			relationCollection.Add(PaymentVoucherDetailEntityBase.Relations.PaymentVoucherEntityUsingStrPaymentVoucherId, "PaymentVoucherDetail_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Reads StrPaymentVoucherId from the instance, which must be non-Nothing with its key
			' set.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(paymentVoucherInstance.Fields(PaymentVoucherFieldIndex.StrPaymentVoucherId), ComparisonOperator.Equal))
			' Paging passes through unchanged.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via PaymentVoucherDetail to the passed-in paymentVoucher instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="paymentVoucherInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingPaymentVoucherCollectionViaPaymentVoucherDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentVoucherInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' Detail alias shared with the next Add call.
			relationCollection.Add(AccountEntityBase.Relations.PaymentVoucherDetailEntityUsingStrAccountId, "PaymentVoucherDetail_")
			' The unaliased voucher table is the predicate's target.
			relationCollection.Add(PaymentVoucherDetailEntityBase.Relations.PaymentVoucherEntityUsingStrPaymentVoucherId, "PaymentVoucherDetail_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' A Nothing voucher instance throws NullReferenceException.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(paymentVoucherInstance.Fields(PaymentVoucherFieldIndex.StrPaymentVoucherId), ComparisonOperator.Equal))
			' Prefetch form without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>
		''' Gets the AccountEntity objects which are related via ReceiptVoucherDetail to the passed-in receiptVoucher instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="receiptVoucherInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="pageNumber">Applies paging, pageNumber indicates the page to fetch, relative to the 1. If 0, paging is disabled. If an invalid value
		''' is passed (e.g. a negative number or a too big number) the closest value will be chosen.</param>
		''' <param name="pageSize">PageSize for the paging, only used when pageNumber is not 0. If pageSize is bigger than the total number of elements, the total will
		''' be used as the pageSize.</param>
		Public Overloads Function GetMultiUsingReceiptVoucherCollectionViaReceiptVoucherDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal receiptVoucherInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' ReceiptVoucherDetail joins as "ReceiptVoucherDetail_" on StrAccountId. This finds
			' accounts named on detail lines, not the header account used by the bank and currency
			' lookups.
			relationCollection.Add(AccountEntityBase.Relations.ReceiptVoucherDetailEntityUsingStrAccountId, "ReceiptVoucherDetail_")
			' ReceiptVoucher joins unaliased through the detail's StrReceiptVoucherId; the inner
			' join keeps only accounts on this voucher's lines.
			relationCollection.Add(ReceiptVoucherDetailEntityBase.Relations.ReceiptVoucherEntityUsingStrReceiptVoucherId, "ReceiptVoucherDetail_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Reads StrReceiptVoucherId from the instance, which must not be Nothing.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(receiptVoucherInstance.Fields(ReceiptVoucherFieldIndex.StrReceiptVoucherId), ComparisonOperator.Equal))
			' Paging passes through.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Gets the AccountEntity objects which are related via ReceiptVoucherDetail to the passed-in receiptVoucher instance.
		''' </summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="collectionToFill">Collection to fill.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items the retrieval query should return, limiting the resultset. Specify 0 (zero) to return all 
		''' elements that will be retrieved by the query.</param>
		''' <param name="sortClauses">An SortClauses implementation (e.g. SortExpression object) with one or more filed/direction (ascending/descending) elements, 
		''' used to sort the returned values, or Nothing to specify no sorting is required.</param>
		''' <param name="entityFactoryToUse">Factory to use when creating the entities.</param>
		''' <param name="receiptVoucherInstance">Related entity instance. The value of its key field is used in the filter.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the query.</param>
		Public Overloads Function GetMultiUsingReceiptVoucherCollectionViaReceiptVoucherDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal receiptVoucherInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' create relation objects
			Dim relationCollection As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' The detail alias links both joins and must match on both lines.
			relationCollection.Add(AccountEntityBase.Relations.ReceiptVoucherDetailEntityUsingStrAccountId, "ReceiptVoucherDetail_")
			' The receipt voucher table stays unaliased for the predicate.
			relationCollection.Add(ReceiptVoucherDetailEntityBase.Relations.ReceiptVoucherEntityUsingStrReceiptVoucherId, "ReceiptVoucherDetail_", String.Empty, JoinHint.None)

			Dim tmpPredicateExpression As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The voucher key must be set before the call.
			tmpPredicateExpression.Add(New FieldCompareValuePredicate(receiptVoucherInstance.Fields(ReceiptVoucherFieldIndex.StrReceiptVoucherId), ComparisonOperator.Equal))
			' Prefetch form without paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, tmpPredicateExpression, relationCollection, prefetchPathToUse)
		End Function


		''' <summary>Deletes entities in the database which match filter finalAccountInstance</summary>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="finalAccountInstance">FK reference instance, or Nothing. Its IntFinalAccountId value is used to create the delete filter.</param>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal finalAccountInstance As IEntity) As Integer
			' Starts as Nothing but is always replaced on the next lines. The delete therefore
			' never runs with a Nothing filter; at worst it runs with an empty one.
			Dim refFilter As IPredicateExpression = Nothing
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			' With finalAccountInstance Nothing, this expression has no condition, and the delete
			' that follows reaches every Account row. Callers that mean "accounts of one final
			' account" must pass a non-Nothing instance.
			refFilter = CreateFilterUsingForeignKeys(finalAccountInstance, fieldsToFetch)
			' No relations are passed, so only Account's own column decides which rows go. Passing
			' a transaction lets the caller roll the delete back with the rest of its work.
			Return MyBase.DeleteMulti(containingTransaction, refFilter)
		End Function
		
		''' <summary>Updates entities directly in the persistent storage, without an actual entity involved. Returns number of updated objects</summary>
		''' <param name="entityWithNewValues">Entity object containing the new values for the fields which were changed, with the FieldsState of the fields set to dirty for the fields to update, and to
		''' the value to update to. Can also be a derived type.</param>
		''' <param name="containingTransaction">Transaction object to use, or Nothing if you don't want to use a transaction.</param>
		''' <param name="finalAccountInstance">FK reference instance, or Nothing. Its IntFinalAccountId value is used to create the update filter.</param>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal finalAccountInstance As IEntity) As Integer
			' The Account field set supplies the column the foreign key condition is written
			' against. It is not a list of columns to update.
			Dim fieldsToFetch As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountEntity)
			
			' A Nothing finalAccountInstance gives an empty filter, so the new values are written
			' to every Account row. Unlike DeleteMulti, this method takes the entity first and the
			' transaction second.
			Dim refFilter As IPredicateExpression = CreateFilterUsingForeignKeys(finalAccountInstance, fieldsToFetch)
			' Only fields flagged dirty on entityWithNewValues are written. For example, if only
			' one field was changed on that entity, each matched row gets just that column updated
			' and keeps the rest.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, refFilter)
		End Function


		''' <summary>Determines which connection to use. Transaction object overrules primary method determination. The connection to use is returned.</summary>
		''' <param name="transactionToUse">Transaction object to use, or Nothing if there is no transaction.</param>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As System.Data.IDbConnection
			' A transaction, when given, supplies the connection, so every query of this DAO runs
			' inside it.
			Return HelperClasses.DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a DataAdapter instance and returns it.</summary>
		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			' Adapters come from the shared DbUtils helper, so every DAO fills DataTables through
			' the same adapter setup.
			Return HelperClasses.DbUtils.CreateDataAdapter()
		End Function


		''' <summary>
		''' Every filter that DeleteMulti, UpdateMulti and the filtered GetMulti build for
		''' themselves comes from here. The rows those methods select are exactly this expression,
		''' plus whatever the caller ANDs onto it afterwards.
		''' </summary>
		Private Function CreateFilterUsingForeignKeys(ByVal finalAccountInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			' The expression starts empty. A Nothing instance therefore leaves it with no
			' condition, and an empty expression limits nothing, so every Account row matches
			' rather than none.
			Dim toReturn As IPredicateExpression = New PredicateExpression()
			' Nothing is the only input that skips the foreign key condition. Passing Nothing
			' widens reads, updates and deletes alike to the whole Account table.
			If Not (finalAccountInstance Is Nothing) Then
				' The cast accepts only a FinalAccountEntity; any other entity passed as IEntity
				' throws InvalidCastException before a query exists. The compared field comes from
				' fieldsToReturn, the Account field set, so the condition sits on Account's own
				' IntFinalAccount column. For example, a final account whose IntFinalAccountId
				' is 7 yields the condition IntFinalAccount = 7.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(AccountFieldIndex.IntFinalAccount), ComparisonOperator.Equal, CType(finalAccountInstance, FinalAccountEntity).IntFinalAccountId))
			End If

			' A new expression is built on every call, because GetMulti adds the caller's filter
			' to the returned object.
			Return toReturn
		End Function

	End Class
End Namespace
