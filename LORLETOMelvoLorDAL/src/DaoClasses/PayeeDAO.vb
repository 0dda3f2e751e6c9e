Imports System
Imports System.Linq
Imports System.Linq.Expressions
Imports System.Data
Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace DaoClasses
	''' <summary>Data access class for entities of type: PayeeEntity. </summary>
	Public Class PayeeDAO
		Inherits DaoBase

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
			' The default constructor builds queries with the Access dynamic query engine, so
			' generated SQL follows the Access dialect. InheritanceHierarchyType.None means payees
			' are fetched as one flat entity type. The entity name and the factory must both
			' describe PayeeEntity, or rows are materialized as the wrong type.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "PayeeEntity", New PayeeEntityFactory())
		End Sub


		''' <summary>CTor. Should only be used by derived classes. </summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' Derived classes supply their own inheritance provider, query engine, hierarchy type,
			' name and factory. These are passed to the base class unchanged, so the derived class
			' decides the SQL dialect and the entity type built.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary>Retrieves a complete data page as DataTable instance containing the fields specified in the parameter selectFilter. Only those Entities which apply the filter and sort expressions are retrieved. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to return all found elements.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. if not specified, no sorting is applied on the resultset.</param>
		''' <param name="selectFilter">Predicate expression which will be used in the where clause of the query. Only those entities that return true for this expression are fetched from the persistent storage. If not specified, no filter is applied.</param>
		''' <param name="relations">Collection of relation objects which will be used to join related entities to the main entity which will be fethed by this method. If not specified, no related entities will be fetched. To create collection specification of relations, use the OR mapping wizard in LLBLGen Pro. Hand-coding the relations is not advised. </param>
		''' <param name="pageNumber">The page number to retrieve. The first page is page number 1.</param>
		''' <param name="pageSize">The page size of the page to retrieve, which also defines the max. number of elements returned.</param>
		''' <returns>filled DataTable</returns>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' The result is returned as a DataTable rather than entities. maxNumberOfItemsToReturn
			' of 0 returns every row the filter matches. pageNumber counts from 1, and pageSize
			' sets both the page length and the maximum number of rows returned.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in a collection of PayeeEntity objects which have related to them in a 1:n relation AccountChequeEntity objects using WithdrawalEntity as intermediate table. Entities will be
		''' fetched using the filter specified in the predicate. This variant allows to specify one or more identity constraints for the intermediate entity type
		''' used in the FetchPayeeUsingAccountChequeCollectionViaWithdrawal method.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to return all found elements.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. if not specified, no sorting is applied on the resultset.</param>
		''' <param name="containingTransaction">The ITransaction object with which the action specified should be performed.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use which builds the entity objects from the found data</param>
		''' <param name="accountChequeInstance">The entity instance which is related to the entities to load</param>
		''' <param name="pageNumber">The page number to retrieve. The first page is page number 1.</param>
		''' <param name="pageSize">The page size of the page to retrieve, which also defines the max. number of elements returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountChequeCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim relations As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PayeeEntity)
			Dim bucket As New RelationCollection()
			' This names the withdrawal end of the relation "Withdrawal_". The next relation
			' starts from that same name, so it must be spelled identically in both calls.
			' Changing only one of them breaks the join chain from payee through withdrawal to
			' cheque. The payee side stays unaliased, matching the unaliased payee fields the base
			' fetch selects.
			bucket.Add(PayeeEntityBase.Relations.WithdrawalEntityUsingStrPayeeId, "Withdrawal_")
			' The cheque end gets String.Empty as its alias because the filter below names the
			' cheque field without an alias. If an alias were given here, the predicate would need
			' that same alias, or it would point at an entity that is not in the join.
			' JoinHint.None adds no override, so the relation's own join type is used.
			bucket.Add(WithdrawalEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "Withdrawal_", String.Empty, JoinHint.None)
			Dim selectFilterToUse As IPredicateExpression = New PredicateExpression()
			' Fields(2) is a position in the cheque entity's field list, not a name. The predicate
			' compares against that field's current value on accountChequeInstance, so the
			' instance must be loaded or have that field set. If the cheque entity's fields are
			' reordered, this filters on a different column without any error. Passing Nothing for
			' the instance throws a NullReferenceException here, before any query is built.
			selectFilterToUse.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

			' This overload pages the result. pageNumber starts at 1, and pageSize also caps the
			' rows returned. maxNumberOfItemsToReturn of 0 means no limit apart from the page.
			' Filter, joins and aliases are built fresh on every call, so calls share no state.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, bucket, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in a collection of PayeeEntity objects which have related to them in a 1:n relation AccountChequeEntity objects using WithdrawalEntity as intermediate table. Entities will be
		''' fetched using the filter specified in the predicate. This variant allows to supply a prefetch path, so related elements will be fetched as well.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to return all found elements.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. if not specified, no sorting is applied on the resultset.</param>
		''' <param name="containingTransaction">The ITransaction object with which the action specified should be performed.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use which builds the entity objects from the found data</param>
		''' <param name="accountChequeInstance">The entity instance which is related to the entities to load</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch. </param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountChequeCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim relations As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PayeeEntity)
			Dim bucket As New RelationCollection()
			bucket.Add(PayeeEntityBase.Relations.WithdrawalEntityUsingStrPayeeId, "Withdrawal_")
			bucket.Add(WithdrawalEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "Withdrawal_", String.Empty, JoinHint.None)
			Dim selectFilterToUse As IPredicateExpression = New PredicateExpression()
			selectFilterToUse.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

			' This overload takes a prefetch path instead of paging. The result is bounded only by
			' maxNumberOfItemsToReturn, where 0 returns every payee reached through the join. The
			' prefetch path loads related entities for the payees that are fetched.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, bucket, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in a collection of PayeeEntity objects which have related to them in a 1:n relation AccountChequeEntity objects using MiscellaneousPaymentEntity as intermediate table. Entities will be
		''' fetched using the filter specified in the predicate. This variant allows to specify one or more identity constraints for the intermediate entity type
		''' used in the FetchPayeeUsingAccountChequeCollectionViaMiscellaneousPayment method.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to return all found elements.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. if not specified, no sorting is applied on the resultset.</param>
		''' <param name="containingTransaction">The ITransaction object with which the action specified should be performed.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use which builds the entity objects from the found data</param>
		''' <param name="accountChequeInstance">The entity instance which is related to the entities to load</param>
		''' <param name="pageNumber">The page number to retrieve. The first page is page number 1.</param>
		''' <param name="pageSize">The page size of the page to retrieve, which also defines the max. number of elements returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim relations As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PayeeEntity)
			Dim bucket As New RelationCollection()
			' The miscellaneous payment end is named "MiscellaneousPayment_" so the next relation
			' can start from it. It must match that call letter for letter, or the chain from
			' payee to cheque is lost.
			bucket.Add(PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId, "MiscellaneousPayment_")
			' The cheque end is left unaliased so the unaliased filter field below binds to it.
			' The start alias reuses "MiscellaneousPayment_" from the previous call.
			bucket.Add(MiscellaneousPaymentEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
			Dim selectFilterToUse As IPredicateExpression = New PredicateExpression()
			' The same positional rule applies as in the withdrawal path: index 2 of the cheque
			' entity, read as the instance's current value. A Nothing instance fails here with a
			' NullReferenceException.
			selectFilterToUse.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

			' This is the paged variant of the cheque-through-miscellaneous-payment fetch. Page 1
			' is the first page, and pageSize doubles as the maximum number of payees returned.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, bucket, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in a collection of PayeeEntity objects which have related to them in a 1:n relation AccountChequeEntity objects using MiscellaneousPaymentEntity as intermediate table. Entities will be
		''' fetched using the filter specified in the predicate. This variant allows to supply a prefetch path, so related elements will be fetched as well.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to return all found elements.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. if not specified, no sorting is applied on the resultset.</param>
		''' <param name="containingTransaction">The ITransaction object with which the action specified should be performed.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use which builds the entity objects from the found data</param>
		''' <param name="accountChequeInstance">The entity instance which is related to the entities to load</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch. </param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim relations As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PayeeEntity)
			Dim bucket As New RelationCollection()
			bucket.Add(PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId, "MiscellaneousPayment_")
			bucket.Add(MiscellaneousPaymentEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
			Dim selectFilterToUse As IPredicateExpression = New PredicateExpression()
			selectFilterToUse.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

			' This is the prefetch variant with the same joins and filter as the paged one above.
			' Only the last argument differs, so a change to the joins or the filter must be made
			' in both.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, bucket, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in a collection of PayeeEntity objects which have related to them in a 1:n relation BankAccountEntity objects using MiscellaneousPaymentEntity as intermediate table. Entities will be
		''' fetched using the filter specified in the predicate. This variant allows to specify one or more identity constraints for the intermediate entity type
		''' used in the FetchPayeeUsingBankAccountCollectionViaMiscellaneousPayment method.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to return all found elements.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. if not specified, no sorting is applied on the resultset.</param>
		''' <param name="containingTransaction">The ITransaction object with which the action specified should be performed.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use which builds the entity objects from the found data</param>
		''' <param name="bankAccountInstance">The entity instance which is related to the entities to load</param>
		''' <param name="pageNumber">The page number to retrieve. The first page is page number 1.</param>
		''' <param name="pageSize">The page size of the page to retrieve, which also defines the max. number of elements returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingBankAccountCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim relations As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PayeeEntity)
			Dim bucket As New RelationCollection()
			bucket.Add(PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId, "MiscellaneousPayment_")
			' The bank account end is unaliased because the filter below uses the bank account
			' field with no alias. The start alias must equal the one set on the line above.
			bucket.Add(MiscellaneousPaymentEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
			Dim selectFilterToUse As IPredicateExpression = New PredicateExpression()
			' Index 2 is a position in the bank account entity's field list, compared with its
			' current value on bankAccountInstance. Reordering that entity's fields changes which
			' column is filtered.
			selectFilterToUse.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			' This is the paged bank-account-through-miscellaneous-payment fetch. The joins and
			' the filter must stay identical to the prefetch overload that follows.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, bucket, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in a collection of PayeeEntity objects which have related to them in a 1:n relation BankAccountEntity objects using MiscellaneousPaymentEntity as intermediate table. Entities will be
		''' fetched using the filter specified in the predicate. This variant allows to supply a prefetch path, so related elements will be fetched as well.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to return all found elements.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. if not specified, no sorting is applied on the resultset.</param>
		''' <param name="containingTransaction">The ITransaction object with which the action specified should be performed.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use which builds the entity objects from the found data</param>
		''' <param name="bankAccountInstance">The entity instance which is related to the entities to load</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch. </param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingBankAccountCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim relations As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PayeeEntity)
			Dim bucket As New RelationCollection()
			bucket.Add(PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId, "MiscellaneousPayment_")
			bucket.Add(MiscellaneousPaymentEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
			Dim selectFilterToUse As IPredicateExpression = New PredicateExpression()
			selectFilterToUse.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			' This is the prefetch variant of the bank account fetch through miscellaneous
			' payments. It has no paging, so a zero maxNumberOfItemsToReturn loads every matching
			' payee.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, bucket, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in a collection of PayeeEntity objects which have related to them in a 1:n relation BankAccountEntity objects using WithdrawalEntity as intermediate table. Entities will be
		''' fetched using the filter specified in the predicate. This variant allows to specify one or more identity constraints for the intermediate entity type
		''' used in the FetchPayeeUsingBankAccountCollectionViaWithdrawal method.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to return all found elements.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. if not specified, no sorting is applied on the resultset.</param>
		''' <param name="containingTransaction">The ITransaction object with which the action specified should be performed.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use which builds the entity objects from the found data</param>
		''' <param name="bankAccountInstance">The entity instance which is related to the entities to load</param>
		''' <param name="pageNumber">The page number to retrieve. The first page is page number 1.</param>
		''' <param name="pageSize">The page size of the page to retrieve, which also defines the max. number of elements returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingBankAccountCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim relations As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PayeeEntity)
			Dim bucket As New RelationCollection()
			bucket.Add(PayeeEntityBase.Relations.WithdrawalEntityUsingStrPayeeId, "Withdrawal_")
			' This is the withdrawal path to bank accounts. The start alias "Withdrawal_" ties it
			' to the withdrawal joined on the line above, and the empty end alias keeps the bank
			' account field in the filter bindable without an alias.
			bucket.Add(WithdrawalEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "Withdrawal_", String.Empty, JoinHint.None)
			Dim selectFilterToUse As IPredicateExpression = New PredicateExpression()
			selectFilterToUse.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			' This is the paged bank-account-through-withdrawal fetch. pageNumber is 1-based and
			' pageSize limits the rows.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, bucket, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in a collection of PayeeEntity objects which have related to them in a 1:n relation BankAccountEntity objects using WithdrawalEntity as intermediate table. Entities will be
		''' fetched using the filter specified in the predicate. This variant allows to supply a prefetch path, so related elements will be fetched as well.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to return all found elements.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. if not specified, no sorting is applied on the resultset.</param>
		''' <param name="containingTransaction">The ITransaction object with which the action specified should be performed.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use which builds the entity objects from the found data</param>
		''' <param name="bankAccountInstance">The entity instance which is related to the entities to load</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch. </param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingBankAccountCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim relations As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PayeeEntity)
			Dim bucket As New RelationCollection()
			bucket.Add(PayeeEntityBase.Relations.WithdrawalEntityUsingStrPayeeId, "Withdrawal_")
			bucket.Add(WithdrawalEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "Withdrawal_", String.Empty, JoinHint.None)
			Dim selectFilterToUse As IPredicateExpression = New PredicateExpression()
			selectFilterToUse.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			' This is the prefetch variant of the bank account fetch through withdrawals. It must
			' keep the same relations and filter as the paged overload.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, bucket, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in a collection of PayeeEntity objects which have related to them in a 1:n relation CashAccountEntity objects using MiscellaneousPaymentEntity as intermediate table. Entities will be
		''' fetched using the filter specified in the predicate. This variant allows to specify one or more identity constraints for the intermediate entity type
		''' used in the FetchPayeeUsingCashAccountCollectionViaMiscellaneousPayment method.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to return all found elements.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. if not specified, no sorting is applied on the resultset.</param>
		''' <param name="containingTransaction">The ITransaction object with which the action specified should be performed.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use which builds the entity objects from the found data</param>
		''' <param name="cashAccountInstance">The entity instance which is related to the entities to load</param>
		''' <param name="pageNumber">The page number to retrieve. The first page is page number 1.</param>
		''' <param name="pageSize">The page size of the page to retrieve, which also defines the max. number of elements returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim relations As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PayeeEntity)
			Dim bucket As New RelationCollection()
			bucket.Add(PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId, "MiscellaneousPayment_")
			' The cash account end is left unaliased to match the alias-free filter field below.
			' "MiscellaneousPayment_" must match the alias given to the intermediate entity just
			' above.
			bucket.Add(MiscellaneousPaymentEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
			Dim selectFilterToUse As IPredicateExpression = New PredicateExpression()
			' Index 2 refers to the cash account entity's own field order and its current value on
			' cashAccountInstance. A Nothing instance throws before any query is built.
			selectFilterToUse.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' This is the paged cash-account-through-miscellaneous-payment fetch. The first page
			' is page 1.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, bucket, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in a collection of PayeeEntity objects which have related to them in a 1:n relation CashAccountEntity objects using MiscellaneousPaymentEntity as intermediate table. Entities will be
		''' fetched using the filter specified in the predicate. This variant allows to supply a prefetch path, so related elements will be fetched as well.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to return all found elements.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. if not specified, no sorting is applied on the resultset.</param>
		''' <param name="containingTransaction">The ITransaction object with which the action specified should be performed.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use which builds the entity objects from the found data</param>
		''' <param name="cashAccountInstance">The entity instance which is related to the entities to load</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch. </param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim relations As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PayeeEntity)
			Dim bucket As New RelationCollection()
			bucket.Add(PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId, "MiscellaneousPayment_")
			bucket.Add(MiscellaneousPaymentEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
			Dim selectFilterToUse As IPredicateExpression = New PredicateExpression()
			selectFilterToUse.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' This is the prefetch variant of the cash account fetch through miscellaneous
			' payments. It is unpaged, so only maxNumberOfItemsToReturn bounds the result.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, bucket, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in a collection of PayeeEntity objects which have related to them in a 1:n relation CashAccountEntity objects using WithdrawalEntity as intermediate table. Entities will be
		''' fetched using the filter specified in the predicate. This variant allows to specify one or more identity constraints for the intermediate entity type
		''' used in the FetchPayeeUsingCashAccountCollectionViaWithdrawal method.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to return all found elements.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. if not specified, no sorting is applied on the resultset.</param>
		''' <param name="containingTransaction">The ITransaction object with which the action specified should be performed.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use which builds the entity objects from the found data</param>
		''' <param name="cashAccountInstance">The entity instance which is related to the entities to load</param>
		''' <param name="pageNumber">The page number to retrieve. The first page is page number 1.</param>
		''' <param name="pageSize">The page size of the page to retrieve, which also defines the max. number of elements returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim relations As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PayeeEntity)
			Dim bucket As New RelationCollection()
			bucket.Add(PayeeEntityBase.Relations.WithdrawalEntityUsingStrPayeeId, "Withdrawal_")
			' This is the withdrawal path to cash accounts. It has the same alias rule: the start
			' alias repeats "Withdrawal_" and the end stays unaliased for the filter.
			bucket.Add(WithdrawalEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "Withdrawal_", String.Empty, JoinHint.None)
			Dim selectFilterToUse As IPredicateExpression = New PredicateExpression()
			selectFilterToUse.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' This is the paged cash-account-through-withdrawal fetch. pageSize also caps the
			' number of payees returned.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, bucket, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in a collection of PayeeEntity objects which have related to them in a 1:n relation CashAccountEntity objects using WithdrawalEntity as intermediate table. Entities will be
		''' fetched using the filter specified in the predicate. This variant allows to supply a prefetch path, so related elements will be fetched as well.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to return all found elements.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. if not specified, no sorting is applied on the resultset.</param>
		''' <param name="containingTransaction">The ITransaction object with which the action specified should be performed.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use which builds the entity objects from the found data</param>
		''' <param name="cashAccountInstance">The entity instance which is related to the entities to load</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch. </param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCashAccountCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim relations As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PayeeEntity)
			Dim bucket As New RelationCollection()
			bucket.Add(PayeeEntityBase.Relations.WithdrawalEntityUsingStrPayeeId, "Withdrawal_")
			bucket.Add(WithdrawalEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "Withdrawal_", String.Empty, JoinHint.None)
			Dim selectFilterToUse As IPredicateExpression = New PredicateExpression()
			selectFilterToUse.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

			' This is the prefetch variant of the cash account fetch through withdrawals. Its
			' joins and filter are the same as in the paged overload above.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, bucket, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in a collection of PayeeEntity objects which have related to them in a 1:n relation CurrencyEntity objects using MiscellaneousPaymentEntity as intermediate table. Entities will be
		''' fetched using the filter specified in the predicate. This variant allows to specify one or more identity constraints for the intermediate entity type
		''' used in the FetchPayeeUsingCurrencyCollectionViaMiscellaneousPayment method.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to return all found elements.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. if not specified, no sorting is applied on the resultset.</param>
		''' <param name="containingTransaction">The ITransaction object with which the action specified should be performed.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use which builds the entity objects from the found data</param>
		''' <param name="currencyInstance">The entity instance which is related to the entities to load</param>
		''' <param name="pageNumber">The page number to retrieve. The first page is page number 1.</param>
		''' <param name="pageSize">The page size of the page to retrieve, which also defines the max. number of elements returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim relations As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PayeeEntity)
			Dim bucket As New RelationCollection()
			bucket.Add(PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId, "MiscellaneousPayment_")
			' Currency is reached only through miscellaneous payments here. The end alias stays
			' empty so the filter on Fields(1) below binds to the joined currency.
			bucket.Add(MiscellaneousPaymentEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
			Dim selectFilterToUse As IPredicateExpression = New PredicateExpression()
			' Currency is filtered on Fields(1), not on index 2 as for cheques and bank and cash
			' accounts. Each index follows its own entity's field order, so copying this block to
			' another related entity needs the index checked against that entity.
			selectFilterToUse.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' This is the paged currency fetch through miscellaneous payments. pageNumber starts
			' at 1.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, bucket, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in a collection of PayeeEntity objects which have related to them in a 1:n relation CurrencyEntity objects using MiscellaneousPaymentEntity as intermediate table. Entities will be
		''' fetched using the filter specified in the predicate. This variant allows to supply a prefetch path, so related elements will be fetched as well.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to return all found elements.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. if not specified, no sorting is applied on the resultset.</param>
		''' <param name="containingTransaction">The ITransaction object with which the action specified should be performed.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use which builds the entity objects from the found data</param>
		''' <param name="currencyInstance">The entity instance which is related to the entities to load</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch. </param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingCurrencyCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim relations As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PayeeEntity)
			Dim bucket As New RelationCollection()
			bucket.Add(PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId, "MiscellaneousPayment_")
			bucket.Add(MiscellaneousPaymentEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
			Dim selectFilterToUse As IPredicateExpression = New PredicateExpression()
			selectFilterToUse.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

			' This is the prefetch variant of the currency fetch. It keeps Fields(1) as in the
			' paged overload, and a zero limit returns all matching payees.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, bucket, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in a collection of PayeeEntity objects which have related to them in a 1:n relation PaymentTypeEntity objects using WithdrawalEntity as intermediate table. Entities will be
		''' fetched using the filter specified in the predicate. This variant allows to specify one or more identity constraints for the intermediate entity type
		''' used in the FetchPayeeUsingPaymentTypeCollectionViaWithdrawal method.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to return all found elements.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. if not specified, no sorting is applied on the resultset.</param>
		''' <param name="containingTransaction">The ITransaction object with which the action specified should be performed.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use which builds the entity objects from the found data</param>
		''' <param name="paymentTypeInstance">The entity instance which is related to the entities to load</param>
		''' <param name="pageNumber">The page number to retrieve. The first page is page number 1.</param>
		''' <param name="pageSize">The page size of the page to retrieve, which also defines the max. number of elements returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPaymentTypeCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim relations As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PayeeEntity)
			Dim bucket As New RelationCollection()
			bucket.Add(PayeeEntityBase.Relations.WithdrawalEntityUsingStrPayeeId, "Withdrawal_")
			' The withdrawal reaches payment type through IntWithdrawalTypeId, while miscellaneous
			' payments use IntPaymentTypeId. The two relation names differ, so swapping the
			' intermediate entity also means swapping this relation.
			bucket.Add(WithdrawalEntityBase.Relations.PaymentTypeEntityUsingIntWithdrawalTypeId, "Withdrawal_", String.Empty, JoinHint.None)
			Dim selectFilterToUse As IPredicateExpression = New PredicateExpression()
			' Payment type is filtered on Fields(0), the first field of the payment type entity.
			' Keep this index in step with the payment type field that the withdrawal relation
			' joins on.
			selectFilterToUse.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			' This is the paged payment-type-through-withdrawal fetch. The filter index 0 and the
			' IntWithdrawalTypeId relation must match the prefetch overload below.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, bucket, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in a collection of PayeeEntity objects which have related to them in a 1:n relation PaymentTypeEntity objects using WithdrawalEntity as intermediate table. Entities will be
		''' fetched using the filter specified in the predicate. This variant allows to supply a prefetch path, so related elements will be fetched as well.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to return all found elements.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. if not specified, no sorting is applied on the resultset.</param>
		''' <param name="containingTransaction">The ITransaction object with which the action specified should be performed.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use which builds the entity objects from the found data</param>
		''' <param name="paymentTypeInstance">The entity instance which is related to the entities to load</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch. </param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPaymentTypeCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim relations As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PayeeEntity)
			Dim bucket As New RelationCollection()
			bucket.Add(PayeeEntityBase.Relations.WithdrawalEntityUsingStrPayeeId, "Withdrawal_")
			bucket.Add(WithdrawalEntityBase.Relations.PaymentTypeEntityUsingIntWithdrawalTypeId, "Withdrawal_", String.Empty, JoinHint.None)
			Dim selectFilterToUse As IPredicateExpression = New PredicateExpression()
			selectFilterToUse.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			' This is the prefetch variant of the payment type fetch through withdrawals. It has
			' no paging arguments.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, bucket, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in a collection of PayeeEntity objects which have related to them in a 1:n relation PaymentTypeEntity objects using MiscellaneousPaymentEntity as intermediate table. Entities will be
		''' fetched using the filter specified in the predicate. This variant allows to specify one or more identity constraints for the intermediate entity type
		''' used in the FetchPayeeUsingPaymentTypeCollectionViaMiscellaneousPayment method.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to return all found elements.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. if not specified, no sorting is applied on the resultset.</param>
		''' <param name="containingTransaction">The ITransaction object with which the action specified should be performed.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use which builds the entity objects from the found data</param>
		''' <param name="paymentTypeInstance">The entity instance which is related to the entities to load</param>
		''' <param name="pageNumber">The page number to retrieve. The first page is page number 1.</param>
		''' <param name="pageSize">The page size of the page to retrieve, which also defines the max. number of elements returned.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim relations As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PayeeEntity)
			Dim bucket As New RelationCollection()
			bucket.Add(PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId, "MiscellaneousPayment_")
			' The miscellaneous payment reaches payment type through IntPaymentTypeId, not the
			' withdrawal's IntWithdrawalTypeId. The start alias must still be
			' "MiscellaneousPayment_" to match the relation added just above.
			bucket.Add(MiscellaneousPaymentEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
			Dim selectFilterToUse As IPredicateExpression = New PredicateExpression()
			selectFilterToUse.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			' This is the paged payment-type-through-miscellaneous-payment fetch. Page 1 is the
			' first page.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, bucket, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in a collection of PayeeEntity objects which have related to them in a 1:n relation PaymentTypeEntity objects using MiscellaneousPaymentEntity as intermediate table. Entities will be
		''' fetched using the filter specified in the predicate. This variant allows to supply a prefetch path, so related elements will be fetched as well.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Use 0 to return all found elements.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects fetched.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. if not specified, no sorting is applied on the resultset.</param>
		''' <param name="containingTransaction">The ITransaction object with which the action specified should be performed.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use which builds the entity objects from the found data</param>
		''' <param name="paymentTypeInstance">The entity instance which is related to the entities to load</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch. </param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim relations As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PayeeEntity)
			Dim bucket As New RelationCollection()
			bucket.Add(PayeeEntityBase.Relations.MiscellaneousPaymentEntityUsingStrPayeeId, "MiscellaneousPayment_")
			bucket.Add(MiscellaneousPaymentEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
			Dim selectFilterToUse As IPredicateExpression = New PredicateExpression()
			selectFilterToUse.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

			' This is the prefetch variant of the payment type fetch through miscellaneous
			' payments. It uses the same IntPaymentTypeId relation and the same Fields(0) filter
			' as the paged overload.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, selectFilterToUse, bucket, prefetchPathToUse)
		End Function


		''' <summary>Determines what the connection to use is. </summary>
		''' <param name="transactionToUse">A transaction object which may or may not contain the connection to use. If available that connection is used, otherwise it will be defined by LLBLGen using the connection string from the config file.</param>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' When the transaction carries a connection, the fetch runs on it, so the read sees
			' that transaction's uncommitted changes. Otherwise the connection comes from the
			' configured connection string.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a DbDataAdapter object ready to use</summary>
		''' <returns>ready to use DbDataAdapter which is mapped onto the underlying database type.</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			' The adapter is created for the same database type as the connection. A DataTable
			' fetch needs an adapter that matches the provider of the connection in use.
			Return DbUtils.CreateDataAdapter()
		End Function

	End Class
End Namespace
