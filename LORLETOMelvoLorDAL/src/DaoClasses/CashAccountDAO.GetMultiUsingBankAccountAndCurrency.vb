Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace DaoClasses
Partial Public Class CashAccountDAO
    Inherits DaoBase

    ''' <summary> Retrieves in a collection of CashAccount objects, using the relation between CashAccount and BankAccount ( entity 'BankAccount' ), using a relation of type 'm:n'. This override is identical to the regular GetMulti() overload, however it will include in the query to execute an additional join to the related entity 'BankAccount', to allow the user to filter on this entity and use sorting on this entity.</summary>
    ''' <param name="containingTransaction">Transaction in which the query has to run.</param>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of objects the returned collection should contain, the absolute maximum is defined in the config file. 0 Returns all available elements.</param>
    ''' <param name="sortClauses">Sort clauses, to define a sort order for the returned collection. Hierarchical Sorting support of related entity fields in the sort specification is only available for n:1 related entities. For 1:n/m:n related entities, all entity fields in the sort specification have to be taken from the root entity or the prefetchPathToUse object has to be used to be able to perform proper hierarchical sorting.</param>
    ''' <param name="collectionToFill">Collection to fill with the entity objects which have to be retrieved.</param>
    Public Overloads Function GetMultiUsingBankAccountCollectionViaWithdrawal(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' This builds the two-step join CashAccount to Withdrawal to BankAccount and keeps rows
        ' whose bank account matches the passed instance. The Boolean result comes unchanged from
        ' the base fetch.
        Dim fields As IEntityFields = FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
        Dim relations As RelationCollection = New RelationCollection
        ' The alias names the intermediate withdrawal rows so the next relation can start from
        ' them. The join yields one row per matching withdrawal, so a cash account with several
        ' withdrawals against the same bank account matches through each of them.
        relations.Add(EntityClasses.CashAccountEntityBase.Relations.WithdrawalEntityUsingStrCashAccountId, "Withdrawal_")
        ' The start alias "Withdrawal_" must equal the end alias given to the relation above, or
        ' this join would not attach to the same withdrawal rows. The empty end alias leaves
        ' BankAccount unaliased, so a filter field with no object alias binds to this joined
        ' entity. JoinHint.None keeps the relation's own join type.
        relations.Add(EntityClasses.WithdrawalEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "Withdrawal_", String.Empty, JoinHint.None)
        Dim filter As IPredicateExpression = New PredicateExpression
        ' This constructor takes no comparison value, so the predicate compares against the value
        ' that field currently holds on bankAccountInstance. The instance must already carry a
        ' value at index 2 before the call. If the instance is Nothing, this line throws a
        ' NullReferenceException before any query is built.
        filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

        ' pageNumber and pageSize pass to the base fetch unchecked. Pages count from 1, so
        ' pageNumber 3 with pageSize 20 asks for rows 41 to 60 of the result. Without sortClauses
        ' the database order decides which cash accounts fall on each page, and that order can
        ' differ between calls.
        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
    End Function

    ''' <summary> Retrieves in a collection of CashAccount objects, using the relation between CashAccount and BankAccount ( entity 'BankAccount' ), using a relation of type 'm:n'. This override is identical to the regular GetMulti() overload, however it will include in the query to execute an additional join to the related entity 'BankAccount', to allow the user to filter on this entity and use sorting on this entity.</summary>
    ''' <param name="containingTransaction">Transaction in which the query has to run.</param>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of objects the returned collection should contain, the absolute maximum is defined in the config file. 0 Returns all available elements.</param>
    ''' <param name="sortClauses">Sort clauses, to define a sort order for the returned collection. Hierarchical Sorting support of related entity fields in the sort specification is only available for n:1 related entities. For 1:n/m:n related entities, all entity fields in the sort specification have to be taken from the root entity or the prefetchPathToUse object has to be used to be able to perform proper hierarchical sorting.</param>
    ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch, allowing to prefetch entities in the same call.</param>
    ''' <param name="collectionToFill">Collection to fill with the entity objects which have to be retrieved.</param>
    Public Overloads Function GetMultiUsingBankAccountCollectionViaWithdrawal(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' This is the same query as the paged overload above, with a prefetch path in place of
        ' paging. The relations and filter must stay identical between the two, or the overloads
        ' would return different cash accounts for the same bank account.
        Dim fields As IEntityFields = FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
        Dim relations As RelationCollection = New RelationCollection
        relations.Add(EntityClasses.CashAccountEntityBase.Relations.WithdrawalEntityUsingStrCashAccountId, "Withdrawal_")
        relations.Add(EntityClasses.WithdrawalEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "Withdrawal_", String.Empty, JoinHint.None)
        Dim filter As IPredicateExpression = New PredicateExpression
        filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

        ' This call takes the prefetch path instead of paging. Related entities are loaded only
        ' for the cash accounts that pass the bank account filter, not for every cash account.
        Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
    End Function

    ''' <summary> Retrieves in a collection of CashAccount objects, using the relation between CashAccount and BankAccount ( entity 'BankAccount' ), using a relation of type 'm:n'. This override is identical to the regular GetMulti() overload, however it will include in the query to execute an additional join to the related entity 'BankAccount', to allow the user to filter on this entity and use sorting on this entity.</summary>
    ''' <param name="containingTransaction">Transaction in which the query has to run.</param>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of objects the returned collection should contain, the absolute maximum is defined in the config file. 0 Returns all available elements.</param>
    ''' <param name="sortClauses">Sort clauses, to define a sort order for the returned collection. Hierarchical Sorting support of related entity fields in the sort specification is only available for n:1 related entities. For 1:n/m:n related entities, all entity fields in the sort specification have to be taken from the root entity or the prefetchPathToUse object has to be used to be able to perform proper hierarchical sorting.</param>
    ''' <param name="collectionToFill">Collection to fill with the entity objects which have to be retrieved.</param>
    Public Overloads Function GetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' This follows the withdrawal pattern with customer payment vouchers as the linking
        ' entity. Only the relation pair differs; the BankAccount filter is unchanged.
        Dim fields As IEntityFields = FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
        Dim relations As RelationCollection = New RelationCollection
        relations.Add(EntityClasses.CashAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId, "CustomerPaymentVoucher_")
        ' "CustomerPaymentVoucher_" must equal the alias on the line above so that both joins run
        ' through the same voucher rows.
        relations.Add(EntityClasses.CustomerPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
        Dim filter As IPredicateExpression = New PredicateExpression
        ' The filtered entity is again BankAccount, so index 2 applies here as in the withdrawal
        ' queries.
        filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

        ' Paging rules match the withdrawal query. The join can yield one row per voucher, so a
        ' cash account with many vouchers against one bank account can take up several positions
        ' in the result.
        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
    End Function

    ''' <summary> Retrieves in a collection of CashAccount objects, using the relation between CashAccount and BankAccount ( entity 'BankAccount' ), using a relation of type 'm:n'. This override is identical to the regular GetMulti() overload, however it will include in the query to execute an additional join to the related entity 'BankAccount', to allow the user to filter on this entity and use sorting on this entity.</summary>
    ''' <param name="containingTransaction">Transaction in which the query has to run.</param>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of objects the returned collection should contain, the absolute maximum is defined in the config file. 0 Returns all available elements.</param>
    ''' <param name="sortClauses">Sort clauses, to define a sort order for the returned collection. Hierarchical Sorting support of related entity fields in the sort specification is only available for n:1 related entities. For 1:n/m:n related entities, all entity fields in the sort specification have to be taken from the root entity or the prefetchPathToUse object has to be used to be able to perform proper hierarchical sorting.</param>
    ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch, allowing to prefetch entities in the same call.</param>
    ''' <param name="collectionToFill">Collection to fill with the entity objects which have to be retrieved.</param>
    Public Overloads Function GetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' This is the prefetch counterpart of the customer payment voucher query above. Keep both
        ' relation lists and both filters identical.
        Dim fields As IEntityFields = FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
        Dim relations As RelationCollection = New RelationCollection
        relations.Add(EntityClasses.CashAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId, "CustomerPaymentVoucher_")
        ' The aliases must match the first relation here as well, and the empty end alias is what
        ' lets the unaliased filter field reach BankAccount.
        relations.Add(EntityClasses.CustomerPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
        Dim filter As IPredicateExpression = New PredicateExpression
        filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

        Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
    End Function

    ''' <summary> Retrieves in a collection of CashAccount objects, using the relation between CashAccount and BankAccount ( entity 'BankAccount' ), using a relation of type 'm:n'. This override is identical to the regular GetMulti() overload, however it will include in the query to execute an additional join to the related entity 'BankAccount', to allow the user to filter on this entity and use sorting on this entity.</summary>
    ''' <param name="containingTransaction">Transaction in which the query has to run.</param>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of objects the returned collection should contain, the absolute maximum is defined in the config file. 0 Returns all available elements.</param>
    ''' <param name="sortClauses">Sort clauses, to define a sort order for the returned collection. Hierarchical Sorting support of related entity fields in the sort specification is only available for n:1 related entities. For 1:n/m:n related entities, all entity fields in the sort specification have to be taken from the root entity or the prefetchPathToUse object has to be used to be able to perform proper hierarchical sorting.</param>
    ''' <param name="collectionToFill">Collection to fill with the entity objects which have to be retrieved.</param>
    Public Overloads Function GetMultiUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' This query links through vendor payment vouchers. It has the same shape as the customer
        ' voucher query, so a change to one link usually has to be repeated in the other.
        Dim fields As IEntityFields = FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
        Dim relations As RelationCollection = New RelationCollection
        relations.Add(EntityClasses.CashAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrCashAccountId, "VendorPaymentVoucher_")
        ' "VendorPaymentVoucher_" ties this join to the voucher rows joined on the line above. A
        ' typo in either alias would break the link between the two joins.
        relations.Add(EntityClasses.VendorPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
        Dim filter As IPredicateExpression = New PredicateExpression
        ' This is the same BankAccount field index 2 as the other bank account queries, and the
        ' value again comes from the passed instance.
        filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
    End Function

    ''' <summary> Retrieves in a collection of CashAccount objects, using the relation between CashAccount and BankAccount ( entity 'BankAccount' ), using a relation of type 'm:n'. This override is identical to the regular GetMulti() overload, however it will include in the query to execute an additional join to the related entity 'BankAccount', to allow the user to filter on this entity and use sorting on this entity.</summary>
    ''' <param name="containingTransaction">Transaction in which the query has to run.</param>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of objects the returned collection should contain, the absolute maximum is defined in the config file. 0 Returns all available elements.</param>
    ''' <param name="sortClauses">Sort clauses, to define a sort order for the returned collection. Hierarchical Sorting support of related entity fields in the sort specification is only available for n:1 related entities. For 1:n/m:n related entities, all entity fields in the sort specification have to be taken from the root entity or the prefetchPathToUse object has to be used to be able to perform proper hierarchical sorting.</param>
    ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch, allowing to prefetch entities in the same call.</param>
    ''' <param name="collectionToFill">Collection to fill with the entity objects which have to be retrieved.</param>
    Public Overloads Function GetMultiUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' This is the prefetch counterpart of the vendor payment voucher query. Relations and
        ' filter must stay in step with the paged version.
        Dim fields As IEntityFields = FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
        Dim relations As RelationCollection = New RelationCollection
        relations.Add(EntityClasses.CashAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrCashAccountId, "VendorPaymentVoucher_")
        relations.Add(EntityClasses.VendorPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
        Dim filter As IPredicateExpression = New PredicateExpression
        filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

        Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
    End Function

    ''' <summary> Retrieves in a collection of CashAccount objects, using the relation between CashAccount and Currency ( entity 'Currency' ), using a relation of type 'm:n'. This override is identical to the regular GetMulti() overload, however it will include in the query to execute an additional join to the related entity 'Currency', to allow the user to filter on this entity and use sorting on this entity.</summary>
    ''' <param name="containingTransaction">Transaction in which the query has to run.</param>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of objects the returned collection should contain, the absolute maximum is defined in the config file. 0 Returns all available elements.</param>
    ''' <param name="sortClauses">Sort clauses, to define a sort order for the returned collection. Hierarchical Sorting support of related entity fields in the sort specification is only available for n:1 related entities. For 1:n/m:n related entities, all entity fields in the sort specification have to be taken from the root entity or the prefetchPathToUse object has to be used to be able to perform proper hierarchical sorting.</param>
    ''' <param name="collectionToFill">Collection to fill with the entity objects which have to be retrieved.</param>
    Public Overloads Function GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' Here the far end of the join is Currency, not BankAccount. That is why this method takes
        ' currencyInstance and filters on a different field index.
        Dim fields As IEntityFields = FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
        Dim relations As RelationCollection = New RelationCollection
        ' The link runs through employee receipt vouchers. Only cash accounts that have at least
        ' one such voucher in the given currency can appear in the result.
        relations.Add(EntityClasses.CashAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_")
        ' The relation goes from the voucher to Currency on the voucher's currency id. The empty
        ' end alias leaves Currency unaliased for the filter below.
        relations.Add(EntityClasses.EmployeeReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
        Dim filter As IPredicateExpression = New PredicateExpression
        ' Currency filters use field index 1, while the bank account queries use index 2. The
        ' indexes belong to different entity types, so a body copied from one family to the other
        ' must have its index changed too.
        filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

        ' Paging is passed through as in the bank account queries, with the same rule that pages
        ' count from 1.
        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
    End Function

    ''' <summary> Retrieves in a collection of CashAccount objects, using the relation between CashAccount and Currency ( entity 'Currency' ), using a relation of type 'm:n'. This override is identical to the regular GetMulti() overload, however it will include in the query to execute an additional join to the related entity 'Currency', to allow the user to filter on this entity and use sorting on this entity.</summary>
    ''' <param name="containingTransaction">Transaction in which the query has to run.</param>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of objects the returned collection should contain, the absolute maximum is defined in the config file. 0 Returns all available elements.</param>
    ''' <param name="sortClauses">Sort clauses, to define a sort order for the returned collection. Hierarchical Sorting support of related entity fields in the sort specification is only available for n:1 related entities. For 1:n/m:n related entities, all entity fields in the sort specification have to be taken from the root entity or the prefetchPathToUse object has to be used to be able to perform proper hierarchical sorting.</param>
    ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch, allowing to prefetch entities in the same call.</param>
    ''' <param name="collectionToFill">Collection to fill with the entity objects which have to be retrieved.</param>
    Public Overloads Function GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' This is the prefetch counterpart of the employee receipt voucher query. Keep both
        ' relation lists and both filters identical.
        Dim fields As IEntityFields = FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
        Dim relations As RelationCollection = New RelationCollection
        relations.Add(EntityClasses.CashAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_")
        relations.Add(EntityClasses.EmployeeReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
        Dim filter As IPredicateExpression = New PredicateExpression
        ' This uses the same Currency field index 1 as the paged version. Changing it in only one
        ' overload would make the two disagree.
        filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

        Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
    End Function

    ''' <summary> Retrieves in a collection of CashAccount objects, using the relation between CashAccount and Currency ( entity 'Currency' ), using a relation of type 'm:n'. This override is identical to the regular GetMulti() overload, however it will include in the query to execute an additional join to the related entity 'Currency', to allow the user to filter on this entity and use sorting on this entity.</summary>
    ''' <param name="containingTransaction">Transaction in which the query has to run.</param>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of objects the returned collection should contain, the absolute maximum is defined in the config file. 0 Returns all available elements.</param>
    ''' <param name="sortClauses">Sort clauses, to define a sort order for the returned collection. Hierarchical Sorting support of related entity fields in the sort specification is only available for n:1 related entities. For 1:n/m:n related entities, all entity fields in the sort specification have to be taken from the root entity or the prefetchPathToUse object has to be used to be able to perform proper hierarchical sorting.</param>
    ''' <param name="collectionToFill">Collection to fill with the entity objects which have to be retrieved.</param>
    Public Overloads Function GetMultiUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' Customer payment vouchers also link cash accounts to bank accounts. This variant follows
        ' the voucher's currency instead, so the same voucher rows serve both lookups.
        Dim fields As IEntityFields = FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
        Dim relations As RelationCollection = New RelationCollection
        relations.Add(EntityClasses.CashAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId, "CustomerPaymentVoucher_")
        ' The start alias must match "CustomerPaymentVoucher_" above, and it is local to this
        ' query. It does not clash with the same alias name in the bank account variant.
        relations.Add(EntityClasses.CustomerPaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
        Dim filter As IPredicateExpression = New PredicateExpression
        ' Here the currency value comes from currencyInstance, so the instance must hold a value
        ' at index 1 before the call.
        filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
    End Function

    ''' <summary> Retrieves in a collection of CashAccount objects, using the relation between CashAccount and Currency ( entity 'Currency' ), using a relation of type 'm:n'. This override is identical to the regular GetMulti() overload, however it will include in the query to execute an additional join to the related entity 'Currency', to allow the user to filter on this entity and use sorting on this entity.</summary>
    ''' <param name="containingTransaction">Transaction in which the query has to run.</param>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of objects the returned collection should contain, the absolute maximum is defined in the config file. 0 Returns all available elements.</param>
    ''' <param name="sortClauses">Sort clauses, to define a sort order for the returned collection. Hierarchical Sorting support of related entity fields in the sort specification is only available for n:1 related entities. For 1:n/m:n related entities, all entity fields in the sort specification have to be taken from the root entity or the prefetchPathToUse object has to be used to be able to perform proper hierarchical sorting.</param>
    ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch, allowing to prefetch entities in the same call.</param>
    ''' <param name="collectionToFill">Collection to fill with the entity objects which have to be retrieved.</param>
    Public Overloads Function GetMultiUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' This is the prefetch counterpart of the customer voucher currency query. Relations and
        ' filter must match the paged version.
        Dim fields As IEntityFields = FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
        Dim relations As RelationCollection = New RelationCollection
        relations.Add(EntityClasses.CashAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId, "CustomerPaymentVoucher_")
        relations.Add(EntityClasses.CustomerPaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
        Dim filter As IPredicateExpression = New PredicateExpression
        filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

        Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
    End Function

    ''' <summary> Retrieves in a collection of CashAccount objects, using the relation between CashAccount and Currency ( entity 'Currency' ), using a relation of type 'm:n'. This override is identical to the regular GetMulti() overload, however it will include in the query to execute an additional join to the related entity 'Currency', to allow the user to filter on this entity and use sorting on this entity.</summary>
    ''' <param name="containingTransaction">Transaction in which the query has to run.</param>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of objects the returned collection should contain, the absolute maximum is defined in the config file. 0 Returns all available elements.</param>
    ''' <param name="sortClauses">Sort clauses, to define a sort order for the returned collection. Hierarchical Sorting support of related entity fields in the sort specification is only available for n:1 related entities. For 1:n/m:n related entities, all entity fields in the sort specification have to be taken from the root entity or the prefetchPathToUse object has to be used to be able to perform proper hierarchical sorting.</param>
    ''' <param name="collectionToFill">Collection to fill with the entity objects which have to be retrieved.</param>
    Public Overloads Function GetMultiUsingCurrencyCollectionViaMiscellaneousPayment(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' The link runs through miscellaneous payments. A cash account with no miscellaneous
        ' payment in the given currency never appears, whatever its other activity.
        Dim fields As IEntityFields = FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
        Dim relations As RelationCollection = New RelationCollection
        relations.Add(EntityClasses.CashAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrCashAccountId, "MiscellaneousPayment_")
        ' "MiscellaneousPayment_" must match the alias on the relation above. JoinHint.None keeps
        ' the relation's default join type.
        relations.Add(EntityClasses.MiscellaneousPaymentEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
        Dim filter As IPredicateExpression = New PredicateExpression
        ' Currency is filtered by field index 1, taken from the passed instance as in the other
        ' currency queries.
        filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
    End Function

    ''' <summary> Retrieves in a collection of CashAccount objects, using the relation between CashAccount and Currency ( entity 'Currency' ), using a relation of type 'm:n'. This override is identical to the regular GetMulti() overload, however it will include in the query to execute an additional join to the related entity 'Currency', to allow the user to filter on this entity and use sorting on this entity.</summary>
    ''' <param name="containingTransaction">Transaction in which the query has to run.</param>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of objects the returned collection should contain, the absolute maximum is defined in the config file. 0 Returns all available elements.</param>
    ''' <param name="sortClauses">Sort clauses, to define a sort order for the returned collection. Hierarchical Sorting support of related entity fields in the sort specification is only available for n:1 related entities. For 1:n/m:n related entities, all entity fields in the sort specification have to be taken from the root entity or the prefetchPathToUse object has to be used to be able to perform proper hierarchical sorting.</param>
    ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch, allowing to prefetch entities in the same call.</param>
    ''' <param name="collectionToFill">Collection to fill with the entity objects which have to be retrieved.</param>
    Public Overloads Function GetMultiUsingCurrencyCollectionViaMiscellaneousPayment(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
        ' This is the prefetch counterpart of the miscellaneous payment query. Keep relations and
        ' filter identical to the paged version.
        Dim fields As IEntityFields = FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
        Dim relations As RelationCollection = New RelationCollection
        relations.Add(EntityClasses.CashAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrCashAccountId, "MiscellaneousPayment_")
        relations.Add(EntityClasses.MiscellaneousPaymentEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousPayment_", String.Empty, JoinHint.None)
        Dim filter As IPredicateExpression = New PredicateExpression
        filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

        Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
    End Function

    ''' <summary> Retrieves in a collection of CashAccount objects, using the relation between CashAccount and Currency ( entity 'Currency' ), using a relation of type 'm:n'. This override is identical to the regular GetMulti() overload, however it will include in the query to execute an additional join to the related entity 'Currency', to allow the user to filter on this entity and use sorting on this entity.</summary>
    ''' <param name="containingTransaction">Transaction in which the query has to run.</param>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of objects the returned collection should contain, the absolute maximum is defined in the config file. 0 Returns all available elements.</param>
    ''' <param name="sortClauses">Sort clauses, to define a sort order for the returned collection. Hierarchical Sorting support of related entity fields in the sort specification is only available for n:1 related entities. For 1:n/m:n related entities, all entity fields in the sort specification have to be taken from the root entity or the prefetchPathToUse object has to be used to be able to perform proper hierarchical sorting.</param>
    ''' <param name="collectionToFill">Collection to fill with the entity objects which have to be retrieved.</param>
    Public Overloads Function GetMultiUsingCurrencyCollectionViaBankDepositCash(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' The link runs through cash bank deposits and reaches Currency through the deposit's
        ' currency id.
        Dim fields As IEntityFields = FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
        Dim relations As RelationCollection = New RelationCollection
        ' The alias names the deposit rows so the currency relation below can start from them.
        relations.Add(EntityClasses.CashAccountEntityBase.Relations.BankDepositCashEntityUsingStrCashAccountId, "BankDepositCash_")
        ' The start alias "BankDepositCash_" must match the line above, and the empty end alias
        ' leaves Currency unaliased for the filter.
        relations.Add(EntityClasses.BankDepositCashEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "BankDepositCash_", String.Empty, JoinHint.None)
        Dim filter As IPredicateExpression = New PredicateExpression
        ' The currency field index 1 matches the other currency queries, and the value comes from
        ' currencyInstance.
        filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

        ' pageNumber and pageSize pass through unchecked. With pageSize 50, pageNumber 2 covers
        ' rows 51 to 100 of the joined result.
        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
    End Function

End Class
End Namespace
