Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SqlTypes
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports SD.LLBLGen.Pro.DQE.Access

Namespace DaoClasses
	''' <summary>DAO class for the table "PaymentType". </summary>
	Partial Public Class PaymentTypeDAO
		Inherits DaoBase
		
		''' <summary> CTor</summary>
		Public Sub New()
			' Uses the Access query engine together with the shared inheritance provider.
			' InheritanceHierarchyType.None means PaymentType rows are fetched as one flat entity
			' type with no subtype resolution, and the factory decides which entity class each row
			' becomes.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance, New DynamicQueryEngine, InheritanceHierarchyType.None, "PaymentTypeEntity", New PaymentTypeEntityFactory())
		End Sub
		
		''' <summary>
		''' Lets code in the same assembly supply its own inheritance provider, query engine, entity
		''' name or factory. Callers outside the assembly only get the defaults set by the
		''' parameterless constructor.
		''' </summary>
		Friend Sub New(inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
			' Everything is handed to DaoBase unchanged, so the arguments must agree with each
			' other, for example the entity name with the factory's entity.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
		
		''' <summary>Retrieves in a DataTable a list of PaymentType entities which match the passed in filter and relations.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses, to specify in which order the entities should be returned. If not specified the resultset will be returned in random order</param>
		''' <param name="selectFilter">Predicate to filter the entity to fetch, can contain fields of the targeted entity, related entities and/or additional joins</param>
		''' <param name="relations">Hierarchical set of structured relations which will form the joins.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>DataTable instance with requested data.</returns>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' Straight pass-through. Filtering, joins, the row limit and paging are all applied by
			' the base class, so any change to how these parameters behave belongs there, not
			' here.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
	
#Region "Custom DAO code"


#End Region

		''' <summary>Retrieves in the calling AccountChequeCollection object with entities of type 'AccountChequeEntity' which are  related via a relation of type 'm:n' to the passed in Entity. Uses filtering for additional fields in related field collections and on the end entities.</summary>
		''' <param name="containingTransaction">A transaction object. Uses the transaction to fetch the data and fill the entity collection. If no transaction is required, pass in Nothing (null in C#)</param>
		''' <param name="collectionToFill">Collection to be filled with the result of the query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">Sort clauses, to specify in which order the entities should be returned. If not specified the resultset will be returned in random order</param>
		''' <param name="entityFactoryToUse">Entity factory which has to be used to create a new instance of the entity which has to be fetched. </param>
		''' <param name="accountChequeInstance">The related entity is queried using this entity, if specified</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountChequeCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim extraFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As IRelationCollection = New RelationCollection()
			' First hop: payment type to withdrawal. Going by the relation name, this path links
			' through IntWithdrawalTypeId, while every other path in this class uses
			' IntPaymentTypeId. The alias "Withdrawal_" names this withdrawal instance so the next
			' relation can start from it.
			relations.Add(PaymentTypeEntityBase.Relations.WithdrawalEntityUsingIntWithdrawalTypeId, "Withdrawal_")
			' Second hop: withdrawal to cheque. Its start alias must equal the alias given to the
			' first hop; otherwise the join attaches to a separate, unaliased withdrawal instance
			' and the two hops no longer form one chain. The cheque side gets an empty alias so
			' that the unaliased filter field below binds to it.
			relations.Add(WithdrawalEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "Withdrawal_", String.Empty, JoinHint.None)
			
			' A fresh predicate is built on every call and holds this single condition. Every
			' joined row whose cheque matches is returned, up to maxNumberOfItemsToReturn.
			Dim filter As IPredicateExpression = New PredicateExpression()
			' accountChequeInstance must not be Nothing, because it is dereferenced here without a
			' check. The predicate is built from the field at index 2 of that entity with no
			' explicit value, so the value that entity currently holds in that field is what rows
			' are compared against. The index is positional, so a change in the entity's field
			' order would silently change what is matched.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))
			' This overload pages but takes no prefetch path. Eager loading needs the other
			' overload, which in turn cannot page.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling AccountChequeCollection object with entities of type 'AccountChequeEntity' which are  related via a relation of type 'm:n' to the passed in Entity. Uses filtering for additional fields in related field collections and on the end entities.</summary>
		''' <param name="containingTransaction">A transaction object. Uses the transaction to fetch the data and fill the entity collection. If no transaction is required, pass in Nothing (null in C#)</param>
		''' <param name="collectionToFill">Collection to be filled with the result of the query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">Sort clauses, to specify in which order the entities should be returned. If not specified the resultset will be returned in random order</param>
		''' <param name="entityFactoryToUse">Entity factory which has to be used to create a new instance of the entity which has to be fetched. </param>
		''' <param name="accountChequeInstance">The related entity is queried using this entity, if specified</param>
		''' <param name="prefetchPathToUse">If not null, the Prefetch Eager Path to use with this query</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountChequeCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim extraFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As IRelationCollection = New RelationCollection()
			' Same first hop as the paged overload. The "Withdrawal_" alias must stay identical in
			' both relations here as well.
			relations.Add(PaymentTypeEntityBase.Relations.WithdrawalEntityUsingIntWithdrawalTypeId, "Withdrawal_")
			' Empty end alias, as in the paged overload, so the unaliased cheque field in the
			' filter binds to this join.
			relations.Add(WithdrawalEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "Withdrawal_", String.Empty, JoinHint.None)
			
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Same precondition as the paged overload: a non-Nothing entity, with the comparison
			' value taken from its field at index 2.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))
			' Same query as the paged overload, but unpaged. The prefetch path only adds eager
			' loading of related data to the fetched entities and does not narrow the result.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling AccountChequeCollection object with entities of type 'AccountChequeEntity' which are  related via a relation of type 'm:n' to the passed in Entity. Uses filtering for additional fields in related field collections and on the end entities.</summary>
		''' <param name="containingTransaction">A transaction object. Uses the transaction to fetch the data and fill the entity collection. If no transaction is required, pass in Nothing (null in C#)</param>
		''' <param name="collectionToFill">Collection to be filled with the result of the query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">Sort clauses, to specify in which order the entities should be returned. If not specified the resultset will be returned in random order</param>
		''' <param name="entityFactoryToUse">Entity factory which has to be used to create a new instance of the entity which has to be fetched. </param>
		''' <param name="accountChequeInstance">The related entity is queried using this entity, if specified</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim extraFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As IRelationCollection = New RelationCollection()
			' Payment type to vendor payment voucher on IntPaymentTypeId. The alias
			' "VendorPaymentVoucher_" is reused as the start alias of the next relation, so the
			' two must change together.
			relations.Add(PaymentTypeEntityBase.Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_")
			' Voucher to cheque, with an empty end alias that matches the unaliased filter field.
			' Renaming only one of the two "VendorPaymentVoucher_" aliases breaks the chain.
			relations.Add(VendorPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
			
			Dim filter As IPredicateExpression = New PredicateExpression()
			' accountChequeInstance must not be Nothing. The comparison value comes from its field
			' at index 2, as on the withdrawal path.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))
			' Paged variant with no eager loading.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling AccountChequeCollection object with entities of type 'AccountChequeEntity' which are  related via a relation of type 'm:n' to the passed in Entity. Uses filtering for additional fields in related field collections and on the end entities.</summary>
		''' <param name="containingTransaction">A transaction object. Uses the transaction to fetch the data and fill the entity collection. If no transaction is required, pass in Nothing (null in C#)</param>
		''' <param name="collectionToFill">Collection to be filled with the result of the query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">Sort clauses, to specify in which order the entities should be returned. If not specified the resultset will be returned in random order</param>
		''' <param name="entityFactoryToUse">Entity factory which has to be used to create a new instance of the entity which has to be fetched. </param>
		''' <param name="accountChequeInstance">The related entity is queried using this entity, if specified</param>
		''' <param name="prefetchPathToUse">If not null, the Prefetch Eager Path to use with this query</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim extraFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As IRelationCollection = New RelationCollection()
			' Same join chain as the paged vendor voucher overload. Both aliases must stay equal.
			relations.Add(PaymentTypeEntityBase.Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_")
			' The empty end alias keeps the cheque join aligned with the unaliased filter field.
			relations.Add(VendorPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
			
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Dereferences accountChequeInstance without a check and compares against the value in
			' its field at index 2.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))
			' Unpaged variant that accepts a prefetch path for related data.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling AccountChequeCollection object with entities of type 'AccountChequeEntity' which are  related via a relation of type 'm:n' to the passed in Entity. Uses filtering for additional fields in related field collections and on the end entities.</summary>
		''' <param name="containingTransaction">A transaction object. Uses the transaction to fetch the data and fill the entity collection. If no transaction is required, pass in Nothing (null in C#)</param>
		''' <param name="collectionToFill">Collection to be filled with the result of the query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">Sort clauses, to specify in which order the entities should be returned. If not specified the resultset will be returned in random order</param>
		''' <param name="entityFactoryToUse">Entity factory which has to be used to create a new instance of the entity which has to be fetched. </param>
		''' <param name="accountChequeInstance">The related entity is queried using this entity, if specified</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim extraFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As IRelationCollection = New RelationCollection()
			' Payment type to employee payment voucher on IntPaymentTypeId.
			' "EmployeePaymentVoucher_" must match the start alias of the next relation.
			relations.Add(PaymentTypeEntityBase.Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_")
			' Voucher to cheque. The empty end alias lets the unaliased filter field refer to this
			' cheque join.
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
			
			Dim filter As IPredicateExpression = New PredicateExpression()
			' accountChequeInstance must not be Nothing. The value held in its field at index 2 is
			' what is matched.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))
			' Paged variant with no eager loading.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling AccountChequeCollection object with entities of type 'AccountChequeEntity' which are  related via a relation of type 'm:n' to the passed in Entity. Uses filtering for additional fields in related field collections and on the end entities.</summary>
		''' <param name="containingTransaction">A transaction object. Uses the transaction to fetch the data and fill the entity collection. If no transaction is required, pass in Nothing (null in C#)</param>
		''' <param name="collectionToFill">Collection to be filled with the result of the query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">Sort clauses, to specify in which order the entities should be returned. If not specified the resultset will be returned in random order</param>
		''' <param name="entityFactoryToUse">Entity factory which has to be used to create a new instance of the entity which has to be fetched. </param>
		''' <param name="accountChequeInstance">The related entity is queried using this entity, if specified</param>
		''' <param name="prefetchPathToUse">If not null, the Prefetch Eager Path to use with this query</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim extraFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As IRelationCollection = New RelationCollection()
			' Same chain as the paged employee voucher overload. Keep both aliases in step.
			relations.Add(PaymentTypeEntityBase.Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_")
			' The empty end alias matches the unaliased filter field.
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)
			
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Same precondition and same positional field as the paged overload.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))
			' Unpaged variant that accepts a prefetch path.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling AccountChequeCollection object with entities of type 'AccountChequeEntity' which are  related via a relation of type 'm:n' to the passed in Entity. Uses filtering for additional fields in related field collections and on the end entities.</summary>
		''' <param name="containingTransaction">A transaction object. Uses the transaction to fetch the data and fill the entity collection. If no transaction is required, pass in Nothing (null in C#)</param>
		''' <param name="collectionToFill">Collection to be filled with the result of the query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">Sort clauses, to specify in which order the entities should be returned. If not specified the resultset will be returned in random order</param>
		''' <param name="entityFactoryToUse">Entity factory which has to be used to create a new instance of the entity which has to be fetched. </param>
		''' <param name="accountChequeInstance">The related entity is queried using this entity, if specified</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim extraFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As IRelationCollection = New RelationCollection()
			' Payment type to employee salary detail on IntPaymentTypeId. "EmployeeSalaryDetail_"
			' is the link the next relation starts from.
			relations.Add(PaymentTypeEntityBase.Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_")
			' Salary detail to cheque, with an empty end alias so the unaliased filter field binds
			' here.
			relations.Add(EmployeeSalaryDetailEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
			
			Dim filter As IPredicateExpression = New PredicateExpression()
			' accountChequeInstance must not be Nothing. The comparison value comes from its field
			' at index 2.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))
			' Paged variant with no eager loading.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling AccountChequeCollection object with entities of type 'AccountChequeEntity' which are  related via a relation of type 'm:n' to the passed in Entity. Uses filtering for additional fields in related field collections and on the end entities.</summary>
		''' <param name="containingTransaction">A transaction object. Uses the transaction to fetch the data and fill the entity collection. If no transaction is required, pass in Nothing (null in C#)</param>
		''' <param name="collectionToFill">Collection to be filled with the result of the query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">Sort clauses, to specify in which order the entities should be returned. If not specified the resultset will be returned in random order</param>
		''' <param name="entityFactoryToUse">Entity factory which has to be used to create a new instance of the entity which has to be fetched. </param>
		''' <param name="accountChequeInstance">The related entity is queried using this entity, if specified</param>
		''' <param name="prefetchPathToUse">If not null, the Prefetch Eager Path to use with this query</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim extraFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As IRelationCollection = New RelationCollection()
			' Same chain as the paged salary detail overload. Both aliases must stay equal.
			relations.Add(PaymentTypeEntityBase.Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_")
			' The empty end alias keeps the cheque join aligned with the filter.
			relations.Add(EmployeeSalaryDetailEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)
			
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Same precondition and positional field as the paged overload.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))
			' Unpaged variant that accepts a prefetch path.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling AccountChequeCollection object with entities of type 'AccountChequeEntity' which are  related via a relation of type 'm:n' to the passed in Entity. Uses filtering for additional fields in related field collections and on the end entities.</summary>
		''' <param name="containingTransaction">A transaction object. Uses the transaction to fetch the data and fill the entity collection. If no transaction is required, pass in Nothing (null in C#)</param>
		''' <param name="collectionToFill">Collection to be filled with the result of the query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">Sort clauses, to specify in which order the entities should be returned. If not specified the resultset will be returned in random order</param>
		''' <param name="entityFactoryToUse">Entity factory which has to be used to create a new instance of the entity which has to be fetched. </param>
		''' <param name="accountChequeInstance">The related entity is queried using this entity, if specified</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim extraFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As IRelationCollection = New RelationCollection()
			' Payment type to customer payment voucher on IntPaymentTypeId.
			' "CustomerPaymentVoucher_" must match the start alias of the next relation.
			relations.Add(PaymentTypeEntityBase.Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_")
			' Voucher to cheque. The empty end alias lets the unaliased filter field refer to this
			' join.
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
			
			Dim filter As IPredicateExpression = New PredicateExpression()
			' accountChequeInstance must not be Nothing. The value held in its field at index 2 is
			' what is matched.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))
			' Paged variant with no eager loading.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling AccountChequeCollection object with entities of type 'AccountChequeEntity' which are  related via a relation of type 'm:n' to the passed in Entity. Uses filtering for additional fields in related field collections and on the end entities.</summary>
		''' <param name="containingTransaction">A transaction object. Uses the transaction to fetch the data and fill the entity collection. If no transaction is required, pass in Nothing (null in C#)</param>
		''' <param name="collectionToFill">Collection to be filled with the result of the query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">Sort clauses, to specify in which order the entities should be returned. If not specified the resultset will be returned in random order</param>
		''' <param name="entityFactoryToUse">Entity factory which has to be used to create a new instance of the entity which has to be fetched. </param>
		''' <param name="accountChequeInstance">The related entity is queried using this entity, if specified</param>
		''' <param name="prefetchPathToUse">If not null, the Prefetch Eager Path to use with this query</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim extraFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As IRelationCollection = New RelationCollection()
			' Same chain as the paged customer voucher overload. Keep both aliases in step.
			relations.Add(PaymentTypeEntityBase.Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_")
			' The empty end alias matches the unaliased filter field.
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
			
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Same precondition and positional field as the paged overload.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))
			' Unpaged variant that accepts a prefetch path.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in the calling AccountChequeCollection object with entities of type 'AccountChequeEntity' which are  related via a relation of type 'm:n' to the passed in Entity. Uses filtering for additional fields in related field collections and on the end entities.</summary>
		''' <param name="containingTransaction">A transaction object. Uses the transaction to fetch the data and fill the entity collection. If no transaction is required, pass in Nothing (null in C#)</param>
		''' <param name="collectionToFill">Collection to be filled with the result of the query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">Sort clauses, to specify in which order the entities should be returned. If not specified the resultset will be returned in random order</param>
		''' <param name="entityFactoryToUse">Entity factory which has to be used to create a new instance of the entity which has to be fetched. </param>
		''' <param name="accountChequeInstance">The related entity is queried using this entity, if specified</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim extraFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As IRelationCollection = New RelationCollection()
			' Payment type to miscellaneous payment on IntPaymentTypeId. "MiscellaneousPayment_"
			' is the link the next relation starts from.
			relations.Add(PaymentTypeEntityBase.Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId, "MiscellaneousPayment_")
			' Miscellaneous payment to cheque, with an empty end alias so the unaliased filter
			' field binds here.
			relations.Add(MiscellaneousPaymentEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
			
			Dim filter As IPredicateExpression = New PredicateExpression()
			' accountChequeInstance must not be Nothing. The comparison value comes from its field
			' at index 2.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))
			' Paged variant with no eager loading.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in the calling AccountChequeCollection object with entities of type 'AccountChequeEntity' which are  related via a relation of type 'm:n' to the passed in Entity. Uses filtering for additional fields in related field collections and on the end entities.</summary>
		''' <param name="containingTransaction">A transaction object. Uses the transaction to fetch the data and fill the entity collection. If no transaction is required, pass in Nothing (null in C#)</param>
		''' <param name="collectionToFill">Collection to be filled with the result of the query</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">Sort clauses, to specify in which order the entities should be returned. If not specified the resultset will be returned in random order</param>
		''' <param name="entityFactoryToUse">Entity factory which has to be used to create a new instance of the entity which has to be fetched. </param>
		''' <param name="accountChequeInstance">The related entity is queried using this entity, if specified</param>
		''' <param name="prefetchPathToUse">If not null, the Prefetch Eager Path to use with this query</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim extraFields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			Dim relations As IRelationCollection = New RelationCollection()
			' Same chain as the paged miscellaneous payment overload. Both aliases must stay
			' equal.
			relations.Add(PaymentTypeEntityBase.Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId, "MiscellaneousPayment_")
			' The empty end alias keeps the cheque join aligned with the filter.
			relations.Add(MiscellaneousPaymentEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
			
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Same precondition and positional field as the paged overload.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))
			' Unpaged variant that accepts a prefetch path.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function
		
	End Class
End Namespace
