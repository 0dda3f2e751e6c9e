Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace DaoClasses
    Partial Public Class CashAccountDAO
        Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase

        ''' <summary>Retrieves in an unfiltered manner related entities of type 'CashAccount' to a  Entity instance by using a RelationPredicateBucket object.</summary>
        ''' <param name="containingTransaction">The transaction object to use. Will be involved if the containingTransaction is not null, otherwise ignored.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, this limitation is ignored</param>
        ''' <param name="sortClauses">A ISortExpression object to sort the resultset fetched by this method. Pass Nothing if no sorting is required</param>
        ''' <param name="entityFactoryToUse">Factory to generate the necessary entity objects</param>
        ''' <param name="payeeInstance">Payee entity which will be used to filter related CashAccount</param>
        ''' <param name="pageNumber">The page number to retrieve</param>
        ''' <param name="pageSize">The page size of the page to retrieve</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Function GetMultiUsingPayeeCollectionViaWithdrawal(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As System.Int32, ByVal pageSize As System.Int32) As Boolean
            Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
            ' GetMulti uses this relation collection as its join list. Without it, the predicate
            ' on a Payee field could not be related back to CashAccount. pageNumber and pageSize
            ' are passed through unchanged, and this method does no range check on them.
            Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()

            ' Withdrawal is joined under the alias "Withdrawal_". The next line starts from that
            ' exact text, so renaming it in one place and not the other breaks the join chain.
            filter.Add(CashAccountEntity.Relations.WithdrawalEntityUsingStrCashAccountId, "Withdrawal_")
            ' The start alias must repeat the "Withdrawal_" alias from the line above, so both
            ' joins go through the same Withdrawal row. The empty end alias leaves Payee
            ' unaliased, and that is what lets the unaliased predicate field below bind to it.
            ' Because the filter sits on a Payee column, only cash accounts with at least one
            ' withdrawal to that payee can match.
            filter.Add(WithdrawalEntity.Relations.PayeeEntityUsingStrPayeeId, "Withdrawal_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

            Dim relationPredicateBucket As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
            ' The predicate is built without a value of its own. It compares against whatever
            ' value field index 2 of payeeInstance currently holds, so that field must be set
            ' before the call. Reordering the Payee fields would change which column filters the
            ' result. A Nothing payeeInstance throws a NullReferenceException here, before any
            ' query runs.
            relationPredicateBucket.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(payeeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

            ' perform the query 
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, relationPredicateBucket, filter, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in an unfiltered manner related entities of type 'CashAccount' to a  Entity instance by using a RelationPredicateBucket object.</summary>
        ''' <param name="containingTransaction">The transaction object to use. Will be involved if the containingTransaction is not null, otherwise ignored.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, this limitation is ignored</param>
        ''' <param name="sortClauses">A ISortExpression object to sort the resultset fetched by this method. Pass Nothing if no sorting is required</param>
        ''' <param name="entityFactoryToUse">Factory to generate the necessary entity objects</param>
        ''' <param name="payeeInstance">Payee entity which will be used to filter related CashAccount</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Function GetMultiUsingPayeeCollectionViaWithdrawal(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
            Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
            Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()

            ' This overload mirrors the paged one but takes a prefetch path instead of paging.
            ' Related entities named in prefetchPathToUse are loaded along with the cash accounts,
            ' and only maxNumberOfItemsToReturn limits the row count.
            filter.Add(CashAccountEntity.Relations.WithdrawalEntityUsingStrCashAccountId, "Withdrawal_")
            ' The start alias has to match "Withdrawal_" on the line above, and the empty end
            ' alias keeps Payee unaliased so the predicate field binds to it.
            filter.Add(WithdrawalEntity.Relations.PayeeEntityUsingStrPayeeId, "Withdrawal_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

            ' Create a bucket for the relation predicate(s) 
            Dim relationPredicateBucket As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
            ' As in the paged overload, the value compared is the one currently held in field
            ' index 2 of payeeInstance. Passing Nothing throws before the fetch.
            relationPredicateBucket.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(payeeInstance.Fields(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

            ' perform the query 
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, relationPredicateBucket, filter, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in an unfiltered manner related entities of type 'CashAccount' to a  Entity instance by using a RelationPredicateBucket object.</summary>
        ''' <param name="containingTransaction">The transaction object to use. Will be involved if the containingTransaction is not null, otherwise ignored.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, this limitation is ignored</param>
        ''' <param name="sortClauses">A ISortExpression object to sort the resultset fetched by this method. Pass Nothing if no sorting is required</param>
        ''' <param name="entityFactoryToUse">Factory to generate the necessary entity objects</param>
        ''' <param name="paymentTypeInstance">PaymentType entity which will be used to filter related CashAccount</param>
        ''' <param name="pageNumber">The page number to retrieve</param>
        ''' <param name="pageSize">The page size of the page to retrieve</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Function GetMultiUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As System.Int32, ByVal pageSize As System.Int32) As Boolean
            Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
            ' The join list here is what connects the PaymentType predicate back to CashAccount.
            ' Paging values go to GetMulti untouched.
            Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()

            ' Only cash accounts used by at least one customer receipt voucher of the given
            ' payment type can satisfy the predicate.
            filter.Add(CashAccountEntity.Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId, "CustomerReceiptVoucher_")
            ' The start alias repeats "CustomerReceiptVoucher_" from the line above so both joins
            ' share one voucher row. PaymentType is left unaliased so the predicate field binds to
            ' it.
            filter.Add(CustomerReceiptVoucherEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

            Dim relationPredicateBucket As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
            ' The comparison value comes from field index 0 of paymentTypeInstance as it is at
            ' call time, so that field must hold the payment type to filter on. Changing the field
            ' order of PaymentType changes the filter. A Nothing instance throws here.
            relationPredicateBucket.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(paymentTypeInstance.Fields(0), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

            ' perform the query 
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, relationPredicateBucket, filter, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in an unfiltered manner related entities of type 'CashAccount' to a  Entity instance by using a RelationPredicateBucket object.</summary>
        ''' <param name="containingTransaction">The transaction object to use. Will be involved if the containingTransaction is not null, otherwise ignored.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, this limitation is ignored</param>
        ''' <param name="sortClauses">A ISortExpression object to sort the resultset fetched by this method. Pass Nothing if no sorting is required</param>
        ''' <param name="entityFactoryToUse">Factory to generate the necessary entity objects</param>
        ''' <param name="paymentTypeInstance">PaymentType entity which will be used to filter related CashAccount</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Function GetMultiUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
            Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
            Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()

            ' This prefetch overload has no paging. maxNumberOfItemsToReturn is the only cap on
            ' the rows fetched.
            filter.Add(CashAccountEntity.Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId, "CustomerReceiptVoucher_")
            ' The start alias must stay identical to "CustomerReceiptVoucher_" above, and
            ' PaymentType stays unaliased for the predicate.
            filter.Add(CustomerReceiptVoucherEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

            ' Create a bucket for the relation predicate(s) 
            Dim relationPredicateBucket As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
            ' The value compared is the one held in field index 0 of paymentTypeInstance when the
            ' call is made.
            relationPredicateBucket.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(paymentTypeInstance.Fields(0), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

            ' perform the query 
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, relationPredicateBucket, filter, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in an unfiltered manner related entities of type 'CashAccount' to a  Entity instance by using a RelationPredicateBucket object.</summary>
        ''' <param name="containingTransaction">The transaction object to use. Will be involved if the containingTransaction is not null, otherwise ignored.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, this limitation is ignored</param>
        ''' <param name="sortClauses">A ISortExpression object to sort the resultset fetched by this method. Pass Nothing if no sorting is required</param>
        ''' <param name="entityFactoryToUse">Factory to generate the necessary entity objects</param>
        ''' <param name="paymentTypeInstance">PaymentType entity which will be used to filter related CashAccount</param>
        ''' <param name="pageNumber">The page number to retrieve</param>
        ''' <param name="pageSize">The page size of the page to retrieve</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Function GetMultiUsingPaymentTypeCollectionViaWithdrawal(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As System.Int32, ByVal pageSize As System.Int32) As Boolean
            Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
            ' The relations here are the only link from the PaymentType filter back to
            ' CashAccount. pageNumber and pageSize reach GetMulti as given.
            Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()

            ' The same "Withdrawal_" alias is used as in the payee lookups. It is reused on the
            ' next line as the start alias, so the two must change together.
            filter.Add(CashAccountEntity.Relations.WithdrawalEntityUsingStrCashAccountId, "Withdrawal_")
            ' This join goes through IntWithdrawalTypeId rather than an IntPaymentTypeId column as
            ' the voucher paths do. A cash account therefore matches by the type stored on its
            ' withdrawals.
            filter.Add(WithdrawalEntity.Relations.PaymentTypeEntityUsingIntWithdrawalTypeId, "Withdrawal_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

            Dim relationPredicateBucket As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
            ' The comparison uses the current value of field index 0 of paymentTypeInstance.
            ' Nothing here throws before the query is sent.
            relationPredicateBucket.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(paymentTypeInstance.Fields(0), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

            ' perform the query 
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, relationPredicateBucket, filter, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in an unfiltered manner related entities of type 'CashAccount' to a  Entity instance by using a RelationPredicateBucket object.</summary>
        ''' <param name="containingTransaction">The transaction object to use. Will be involved if the containingTransaction is not null, otherwise ignored.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, this limitation is ignored</param>
        ''' <param name="sortClauses">A ISortExpression object to sort the resultset fetched by this method. Pass Nothing if no sorting is required</param>
        ''' <param name="entityFactoryToUse">Factory to generate the necessary entity objects</param>
        ''' <param name="paymentTypeInstance">PaymentType entity which will be used to filter related CashAccount</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Function GetMultiUsingPaymentTypeCollectionViaWithdrawal(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
            Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
            Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()

            ' This variant swaps paging for a prefetch path, so the related data in
            ' prefetchPathToUse is loaded in the same call.
            filter.Add(CashAccountEntity.Relations.WithdrawalEntityUsingStrCashAccountId, "Withdrawal_")
            ' Like the paged overload, this join uses IntWithdrawalTypeId. The start alias must
            ' equal "Withdrawal_" from the line above.
            filter.Add(WithdrawalEntity.Relations.PaymentTypeEntityUsingIntWithdrawalTypeId, "Withdrawal_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

            ' Create a bucket for the relation predicate(s) 
            Dim relationPredicateBucket As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
            ' The value compared is whatever field index 0 of paymentTypeInstance holds at call
            ' time. A Nothing instance fails here.
            relationPredicateBucket.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(paymentTypeInstance.Fields(0), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

            ' perform the query 
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, relationPredicateBucket, filter, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in an unfiltered manner related entities of type 'CashAccount' to a  Entity instance by using a RelationPredicateBucket object.</summary>
        ''' <param name="containingTransaction">The transaction object to use. Will be involved if the containingTransaction is not null, otherwise ignored.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, this limitation is ignored</param>
        ''' <param name="sortClauses">A ISortExpression object to sort the resultset fetched by this method. Pass Nothing if no sorting is required</param>
        ''' <param name="entityFactoryToUse">Factory to generate the necessary entity objects</param>
        ''' <param name="paymentTypeInstance">PaymentType entity which will be used to filter related CashAccount</param>
        ''' <param name="pageNumber">The page number to retrieve</param>
        ''' <param name="pageSize">The page size of the page to retrieve</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Function GetMultiUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As System.Int32, ByVal pageSize As System.Int32) As Boolean
            Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
            ' The join list links the PaymentType predicate to CashAccount. Paging arguments go
            ' straight to GetMulti.
            Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()

            ' Only cash accounts referenced by a customer payment voucher of the given payment
            ' type can match.
            filter.Add(CashAccountEntity.Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId, "CustomerPaymentVoucher_")
            ' The start alias repeats "CustomerPaymentVoucher_" so both joins refer to one voucher
            ' row. PaymentType keeps no alias so the predicate field binds to it.
            filter.Add(CustomerPaymentVoucherEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

            Dim relationPredicateBucket As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
            ' The filter value is read from field index 0 of paymentTypeInstance when the call is
            ' made, not captured earlier.
            relationPredicateBucket.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(paymentTypeInstance.Fields(0), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

            ' perform the query 
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, relationPredicateBucket, filter, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in an unfiltered manner related entities of type 'CashAccount' to a  Entity instance by using a RelationPredicateBucket object.</summary>
        ''' <param name="containingTransaction">The transaction object to use. Will be involved if the containingTransaction is not null, otherwise ignored.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, this limitation is ignored</param>
        ''' <param name="sortClauses">A ISortExpression object to sort the resultset fetched by this method. Pass Nothing if no sorting is required</param>
        ''' <param name="entityFactoryToUse">Factory to generate the necessary entity objects</param>
        ''' <param name="paymentTypeInstance">PaymentType entity which will be used to filter related CashAccount</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Function GetMultiUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
            Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
            Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()

            ' This prefetch overload has no paging, and maxNumberOfItemsToReturn is the only row
            ' limit.
            filter.Add(CashAccountEntity.Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId, "CustomerPaymentVoucher_")
            ' The alias "CustomerPaymentVoucher_" must match the line above for the join chain to
            ' hold.
            filter.Add(CustomerPaymentVoucherEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

            ' Create a bucket for the relation predicate(s) 
            Dim relationPredicateBucket As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
            ' The comparison takes the current value of field index 0 of paymentTypeInstance.
            ' Passing Nothing throws before the fetch.
            relationPredicateBucket.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(paymentTypeInstance.Fields(0), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

            ' perform the query 
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, relationPredicateBucket, filter, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in an unfiltered manner related entities of type 'CashAccount' to a  Entity instance by using a RelationPredicateBucket object.</summary>
        ''' <param name="containingTransaction">The transaction object to use. Will be involved if the containingTransaction is not null, otherwise ignored.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, this limitation is ignored</param>
        ''' <param name="sortClauses">A ISortExpression object to sort the resultset fetched by this method. Pass Nothing if no sorting is required</param>
        ''' <param name="entityFactoryToUse">Factory to generate the necessary entity objects</param>
        ''' <param name="paymentTypeInstance">PaymentType entity which will be used to filter related CashAccount</param>
        ''' <param name="pageNumber">The page number to retrieve</param>
        ''' <param name="pageSize">The page size of the page to retrieve</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Function GetMultiUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As System.Int32, ByVal pageSize As System.Int32) As Boolean
            Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
            ' These relations carry the PaymentType filter back to CashAccount. Paging values are
            ' passed on as given.
            Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()

            ' Only cash accounts used by a vendor receipt voucher with the given payment type can
            ' satisfy the filter.
            filter.Add(CashAccountEntity.Relations.VendorReceiptVoucherEntityUsingStrCashAccountId, "VendorReceiptVoucher_")
            ' The start alias equals "VendorReceiptVoucher_" from the line above. PaymentType is
            ' unaliased so the predicate can bind to it.
            filter.Add(VendorReceiptVoucherEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorReceiptVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

            Dim relationPredicateBucket As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
            ' The predicate's value is the one held in field index 0 of paymentTypeInstance at
            ' call time.
            relationPredicateBucket.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(paymentTypeInstance.Fields(0), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

            ' perform the query 
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, relationPredicateBucket, filter, pageNumber, pageSize)
        End Function


        ''' <summary>
        ''' Loads the cash accounts linked through vendor receipt vouchers to the payment type in
        ''' paymentTypeInstance, together with the related data named in prefetchPathToUse. This
        ''' overload takes no paging, and maxNumberOfItemsToReturn of 0 means no limit.
        ''' </summary>
        Public Function GetMultiUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
            Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
            Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()

            filter.Add(CashAccountEntity.Relations.VendorReceiptVoucherEntityUsingStrCashAccountId, "VendorReceiptVoucher_")
            ' The start alias must stay "VendorReceiptVoucher_" to match the line above.
            filter.Add(VendorReceiptVoucherEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorReceiptVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

            Dim relationPredicateBucket As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
            ' The value compared is read from field index 0 of paymentTypeInstance. A Nothing
            ' instance throws here.
            relationPredicateBucket.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(paymentTypeInstance.Fields(0), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

            ' perform the query 
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, relationPredicateBucket, filter, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in an unfiltered manner related entities of type 'CashAccount' to a  Entity instance by using a RelationPredicateBucket object.</summary>
        ''' <param name="containingTransaction">The transaction object to use. Will be involved if the containingTransaction is not null, otherwise ignored.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, this limitation is ignored</param>
        ''' <param name="sortClauses">A ISortExpression object to sort the resultset fetched by this method. Pass Nothing if no sorting is required</param>
        ''' <param name="entityFactoryToUse">Factory to generate the necessary entity objects</param>
        ''' <param name="paymentTypeInstance">PaymentType entity which will be used to filter related CashAccount</param>
        ''' <param name="pageNumber">The page number to retrieve</param>
        ''' <param name="pageSize">The page size of the page to retrieve</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Function GetMultiUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As System.Int32, ByVal pageSize As System.Int32) As Boolean
            Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
            ' The join list is what relates the PaymentType predicate to CashAccount. pageNumber
            ' and pageSize are not checked here.
            Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()

            ' Only cash accounts that some employee salary detail row refers to, with the given
            ' payment type, can match.
            filter.Add(CashAccountEntity.Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId, "EmployeeSalaryDetail_")
            ' The start alias repeats "EmployeeSalaryDetail_" so both joins use the same salary
            ' detail row. PaymentType stays unaliased for the predicate.
            filter.Add(EmployeeSalaryDetailEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

            Dim relationPredicateBucket As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
            ' The filter uses the current value of field index 0 of paymentTypeInstance, so that
            ' field must be set before calling.
            relationPredicateBucket.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(paymentTypeInstance.Fields(0), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

            ' perform the query 
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, relationPredicateBucket, filter, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in an unfiltered manner related entities of type 'CashAccount' to a  Entity instance by using a RelationPredicateBucket object.</summary>
        ''' <param name="containingTransaction">The transaction object to use. Will be involved if the containingTransaction is not null, otherwise ignored.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, this limitation is ignored</param>
        ''' <param name="sortClauses">A ISortExpression object to sort the resultset fetched by this method. Pass Nothing if no sorting is required</param>
        ''' <param name="entityFactoryToUse">Factory to generate the necessary entity objects</param>
        ''' <param name="paymentTypeInstance">PaymentType entity which will be used to filter related CashAccount</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Function GetMultiUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
            Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
            Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()

            ' This variant loads the prefetch path instead of paging, and only
            ' maxNumberOfItemsToReturn limits the rows.
            filter.Add(CashAccountEntity.Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId, "EmployeeSalaryDetail_")
            ' The alias "EmployeeSalaryDetail_" must match the line above, or the second join
            ' loses its start table.
            filter.Add(EmployeeSalaryDetailEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

            ' Create a bucket for the relation predicate(s) 
            Dim relationPredicateBucket As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
            ' As in the paged overload, the value comes from field index 0 of paymentTypeInstance
            ' at call time.
            relationPredicateBucket.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(paymentTypeInstance.Fields(0), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

            ' perform the query 
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, relationPredicateBucket, filter, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in an unfiltered manner related entities of type 'CashAccount' to a  Entity instance by using a RelationPredicateBucket object.</summary>
        ''' <param name="containingTransaction">The transaction object to use. Will be involved if the containingTransaction is not null, otherwise ignored.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, this limitation is ignored</param>
        ''' <param name="sortClauses">A ISortExpression object to sort the resultset fetched by this method. Pass Nothing if no sorting is required</param>
        ''' <param name="entityFactoryToUse">Factory to generate the necessary entity objects</param>
        ''' <param name="paymentTypeInstance">PaymentType entity which will be used to filter related CashAccount</param>
        ''' <param name="pageNumber">The page number to retrieve</param>
        ''' <param name="pageSize">The page size of the page to retrieve</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As System.Int32, ByVal pageSize As System.Int32) As Boolean
            Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
            ' Paging values are handed to GetMulti unchanged. The relations below are the only
            ' path from the PaymentType filter to CashAccount.
            Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()

            ' Only cash accounts referenced by a miscellaneous revenue row of the given payment
            ' type can match.
            filter.Add(CashAccountEntity.Relations.MiscellaneousRevenueEntityUsingStrCashAccountId, "MiscellaneousRevenue_")
            ' The start alias must equal "MiscellaneousRevenue_" from the line above. PaymentType
            ' is left unaliased so the predicate binds to it.
            filter.Add(MiscellaneousRevenueEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousRevenue_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

            Dim relationPredicateBucket As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
            ' The comparison value is whatever field index 0 of paymentTypeInstance holds when
            ' called. Nothing throws here.
            relationPredicateBucket.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(paymentTypeInstance.Fields(0), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))

            ' perform the query 
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, relationPredicateBucket, filter, pageNumber, pageSize)
        End Function


    End Class
End Namespace
