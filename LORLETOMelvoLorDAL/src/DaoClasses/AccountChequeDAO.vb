Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace DaoClasses
    Partial Public Class AccountChequeDAO
        Inherits DaoBase

#Region "Custom Methods"
#Region "GetMulti overloads"

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">The transaction object this DAO call is part of</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.
        ''' The max number of items to return can be used to limit the number of items returned from an SQL query. This can be used to prevent out-of-memory issues. Set to
        ''' default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting. use a no-limit sort expression to have no maximum in the number of items returned</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="Filter">Predicate expression (filter) to apply to the query</param>
        ''' <param name="bankAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' The factory is set on the DAO rather than passed, because PerformGetMultiAction
            ' below takes no factory argument.
            MyBase.EntityFactoryToUse = entityFactoryToUse
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)
            ' With bankAccountInstance Nothing this returns an empty expression rather than
            ' Nothing, so the AddWithAnd below needs no null check. Any other non-Nothing entity
            ' type fails the BankAccountEntity cast with an InvalidCastException.
            Dim filterUsingForeignKey As IPredicateExpression = CreateFilterUsingForeignKeys(bankAccountInstance, fieldsToSet)
            ' Worked cases: with an instance and a Filter, a row needs the key match AND the
            ' Filter. With the instance Nothing, only Filter applies. With both Nothing, no
            ' condition is added at all.
            If Not Filter Is Nothing Then
                filterUsingForeignKey.AddWithAnd(Filter)
            End If

            ' Unlike GetMultiAsDataTable, this method accepts no relations, so Filter can only
            ' rely on the cheque's own fields. The bank account match here uses the cheque's own
            ' StrBankAccountId column, not any voucher or payment link.
            Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterUsingForeignKey, Nothing, Nothing, Nothing, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in an DataTable all AccountChequeEntity objects which match with the specified parameters</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.
        ''' The max number of items to return can be used to limit the number of items returned from an SQL query. This can be used to prevent out-of-memory issues. Set to
        ''' default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="selectFilter">Predicate expression (filter) to apply to the query</param>
        ''' <param name="relations">The set of relations to join to, in order to be able to filter on its related entities in the filter and/or specify a prefetch/sortclauses which reference related entities.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
            ' There is no transaction parameter, so this read cannot take part in a caller's
            ' transaction. The rows come back as a DataTable, not as entities.
            Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function
#End Region

#Region "Insert methods"
#Region "Relations with closed sets"
#End Region

#End Region

#Region "Update methods"
#End Region

#Region "Fetch relations"

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="bankInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingBankCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Only cheques reached through a vendor payment voucher whose bank matches are
            ' returned. The cheque's own bank account column plays no part in this match.
            Dim relations As RelationCollection = New RelationCollection

            ' The voucher side is aliased "VendorPaymentVoucher_" so the next join can start from
            ' this same voucher instance.
            relations.Add(AccountChequeEntity.Relations.VendorPaymentVoucherEntityUsingStrChequeId, "VendorPaymentVoucher_")

            ' This start alias must equal the end alias above. Renaming one without the other
            ' breaks the chain from cheque through voucher to bank. The bank end is left unaliased
            ' so the unaliased filter field below refers to it.
            relations.Add(VendorPaymentVoucherEntity.Relations.BankEntityUsingStrBankId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' No separate value is passed, so the comparison rests on the StrBankId field taken
            ' from bankInstance itself. bankInstance must therefore be a bank entity. Nothing
            ' throws a NullReferenceException here, before any query is built.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(bankInstance.Fields(BankFieldIndex.StrBankId), ComparisonOperator.Equal))

            ' This overload pages the result. The overload below does the same join with a
            ' prefetch path instead, and neither offers both.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="bankInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingBankCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same join and filter as the paged overload above; keep the two in step when either
            ' changes.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.VendorPaymentVoucherEntityUsingStrChequeId, "VendorPaymentVoucher_")

            ' "VendorPaymentVoucher_" must match the end alias given on the join above, as in the
            ' paged overload.
            relations.Add(VendorPaymentVoucherEntity.Relations.BankEntityUsingStrBankId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' bankInstance must be a bank entity; Nothing throws a NullReferenceException before
            ' the query is built.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(bankInstance.Fields(BankFieldIndex.StrBankId), ComparisonOperator.Equal))

            ' This call passes no page arguments, so maxNumberOfItemsToReturn is the only size
            ' limit it supplies.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="bankAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' The bank account matched here is the one on the linked employee salary detail row.
            ' DeleteMulti and UpdateMulti instead use the cheque's own StrBankAccountId, which is
            ' a different column.
            Dim relations As RelationCollection = New RelationCollection

            ' The salary detail side is aliased "EmployeeSalaryDetail_" so the bank account join
            ' below starts from this same row.
            relations.Add(AccountChequeEntity.Relations.EmployeeSalaryDetailEntityUsingStrChequeId, "EmployeeSalaryDetail_")

            ' The start alias must equal the end alias above, or the bank account join no longer
            ' hangs off the salary detail just joined. The bank account end stays unaliased to
            ' match the filter field.
            relations.Add(EmployeeSalaryDetailEntity.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value comes from bankAccountInstance's own StrBankAccountId field. Passing
            ' Nothing throws a NullReferenceException. Passing another entity type reads whatever
            ' field sits at that index.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(BankAccountFieldIndex.StrBankAccountId), ComparisonOperator.Equal))

            ' This overload pages the result; the prefetch overload below takes no page arguments.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="bankAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same salary detail join and filter as the paged overload above; change both
            ' together.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.EmployeeSalaryDetailEntityUsingStrChequeId, "EmployeeSalaryDetail_")

            ' "EmployeeSalaryDetail_" must match the end alias of the join above.
            relations.Add(EmployeeSalaryDetailEntity.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' bankAccountInstance must be a bank account entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(BankAccountFieldIndex.StrBankAccountId), ComparisonOperator.Equal))

            ' No page arguments are passed here; maxNumberOfItemsToReturn is the only size limit
            ' this call supplies.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="bankAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingBankAccountCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Cheques are matched through withdrawals that reference them, by the withdrawal's
            ' bank account. The cheque's own StrBankAccountId is not consulted.
            Dim relations As RelationCollection = New RelationCollection

            ' The withdrawal side is aliased "Withdrawal_" so the bank account join below
            ' continues from this same withdrawal.
            relations.Add(AccountChequeEntity.Relations.WithdrawalEntityUsingStrChequeId, "Withdrawal_")

            ' The start alias must equal "Withdrawal_" above, or the chain from cheque through
            ' withdrawal to bank account breaks. The bank account end stays unaliased for the
            ' filter field.
            relations.Add(WithdrawalEntity.Relations.BankAccountEntityUsingStrBankAccountId, "Withdrawal_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value is read from bankAccountInstance's StrBankAccountId field. Nothing throws
            ' a NullReferenceException before any query runs.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(BankAccountFieldIndex.StrBankAccountId), ComparisonOperator.Equal))

            ' This overload pages; the overload below swaps paging for a prefetch path.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="bankAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingBankAccountCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same withdrawal join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.WithdrawalEntityUsingStrChequeId, "Withdrawal_")

            ' "Withdrawal_" must match the end alias of the join above.
            relations.Add(WithdrawalEntity.Relations.BankAccountEntityUsingStrBankAccountId, "Withdrawal_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' bankAccountInstance must be a bank account entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(BankAccountFieldIndex.StrBankAccountId), ComparisonOperator.Equal))

            ' No page arguments; only maxNumberOfItemsToReturn bounds the result from this call.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="bankAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the bank account recorded on the vendor payment voucher, not on the
            ' cheque. Compare GetMultiUsingBankCollectionViaVendorPaymentVoucher, which joins the
            ' voucher's bank instead.
            Dim relations As RelationCollection = New RelationCollection

            ' The voucher side is aliased "VendorPaymentVoucher_" so the next join starts from the
            ' same voucher.
            relations.Add(AccountChequeEntity.Relations.VendorPaymentVoucherEntityUsingStrChequeId, "VendorPaymentVoucher_")

            ' The start alias must equal the end alias above. The bank account end stays unaliased
            ' so the unaliased filter field applies to it.
            relations.Add(VendorPaymentVoucherEntity.Relations.BankAccountEntityUsingStrBankAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value is taken from bankAccountInstance's key field. Nothing throws a
            ' NullReferenceException here.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(BankAccountFieldIndex.StrBankAccountId), ComparisonOperator.Equal))

            ' This overload pages; the prefetch overload below takes no page arguments.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="bankAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same join and filter as the paged overload above; keep both in step.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.VendorPaymentVoucherEntityUsingStrChequeId, "VendorPaymentVoucher_")

            ' "VendorPaymentVoucher_" must match the end alias on the join above.
            relations.Add(VendorPaymentVoucherEntity.Relations.BankAccountEntityUsingStrBankAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' bankAccountInstance must be a bank account entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(BankAccountFieldIndex.StrBankAccountId), ComparisonOperator.Equal))

            ' No page arguments; maxNumberOfItemsToReturn is the only limit passed.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="bankAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the bank account recorded on the customer payment voucher that references
            ' the cheque. The cheque's own bank account column is not used.
            Dim relations As RelationCollection = New RelationCollection

            ' The voucher side is aliased "CustomerPaymentVoucher_" so the bank account join
            ' continues from this voucher.
            relations.Add(AccountChequeEntity.Relations.CustomerPaymentVoucherEntityUsingStrChequeId, "CustomerPaymentVoucher_")

            ' The start alias must equal the end alias above, or the join no longer follows the
            ' voucher just joined. The bank account end is left unaliased.
            relations.Add(CustomerPaymentVoucherEntity.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value is read from bankAccountInstance's StrBankAccountId field. Nothing throws
            ' a NullReferenceException.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(BankAccountFieldIndex.StrBankAccountId), ComparisonOperator.Equal))

            ' This overload pages; the overload below uses a prefetch path instead.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="bankAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same customer voucher join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.CustomerPaymentVoucherEntityUsingStrChequeId, "CustomerPaymentVoucher_")

            ' "CustomerPaymentVoucher_" must match the end alias of the join above.
            relations.Add(CustomerPaymentVoucherEntity.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' bankAccountInstance must be a bank account entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(BankAccountFieldIndex.StrBankAccountId), ComparisonOperator.Equal))

            ' No page arguments are passed from this overload.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="bankAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingBankAccountCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the bank account of the miscellaneous payment that references the cheque,
            ' not on the cheque's own column.
            Dim relations As RelationCollection = New RelationCollection

            ' The payment side is aliased "MiscellaneousPayment_" so the next join starts from
            ' this same payment row.
            relations.Add(AccountChequeEntity.Relations.MiscellaneousPaymentEntityUsingStrChequeId, "MiscellaneousPayment_")

            ' The start alias must equal the end alias above. The bank account end stays unaliased
            ' so the filter field refers to it.
            relations.Add(MiscellaneousPaymentEntity.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value comes from bankAccountInstance's key field. Nothing throws before any
            ' query is built.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(BankAccountFieldIndex.StrBankAccountId), ComparisonOperator.Equal))

            ' This overload pages; the one below takes a prefetch path and no page arguments.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="bankAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingBankAccountCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same miscellaneous payment join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.MiscellaneousPaymentEntityUsingStrChequeId, "MiscellaneousPayment_")

            ' "MiscellaneousPayment_" must match the end alias on the join above.
            relations.Add(MiscellaneousPaymentEntity.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' bankAccountInstance must be a bank account entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(BankAccountFieldIndex.StrBankAccountId), ComparisonOperator.Equal))

            ' No page arguments; maxNumberOfItemsToReturn is the only size limit this call
            ' supplies.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="bankAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the bank account of the employee payment voucher that references the
            ' cheque. The cheque's own StrBankAccountId plays no part.
            Dim relations As RelationCollection = New RelationCollection

            ' The voucher side is aliased "EmployeePaymentVoucher_" so the bank account join
            ' continues from this voucher.
            relations.Add(AccountChequeEntity.Relations.EmployeePaymentVoucherEntityUsingStrChequeId, "EmployeePaymentVoucher_")

            ' The start alias must equal the end alias above, or the chain from cheque to bank
            ' account breaks. The bank account end is unaliased.
            relations.Add(EmployeePaymentVoucherEntity.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value is read from bankAccountInstance's StrBankAccountId field. Nothing throws
            ' a NullReferenceException.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(BankAccountFieldIndex.StrBankAccountId), ComparisonOperator.Equal))

            ' This overload pages; the overload below trades paging for a prefetch path.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="bankAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same employee voucher join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.EmployeePaymentVoucherEntityUsingStrChequeId, "EmployeePaymentVoucher_")

            ' "EmployeePaymentVoucher_" must match the end alias of the join above.
            relations.Add(EmployeePaymentVoucherEntity.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' bankAccountInstance must be a bank account entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(BankAccountFieldIndex.StrBankAccountId), ComparisonOperator.Equal))

            ' No page arguments are passed here.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="cashAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Cheques are matched by the cash account on the linked employee salary detail row.
            ' The cheque table itself is not filtered on any cash account column.
            Dim relations As RelationCollection = New RelationCollection

            ' The salary detail side is aliased "EmployeeSalaryDetail_" so the cash account join
            ' starts from this same row.
            relations.Add(AccountChequeEntity.Relations.EmployeeSalaryDetailEntityUsingStrChequeId, "EmployeeSalaryDetail_")

            ' The start alias must equal the end alias above. The cash account end stays unaliased
            ' so the unaliased filter field lands on it.
            relations.Add(EmployeeSalaryDetailEntity.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value comes from cashAccountInstance's StrCashAccountId field. Nothing throws a
            ' NullReferenceException. Another entity type reads whatever field sits at that index.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(CashAccountFieldIndex.StrCashAccountId), ComparisonOperator.Equal))

            ' This overload pages; the prefetch overload below takes no page arguments.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="cashAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same join and filter as the paged overload above; change both together.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.EmployeeSalaryDetailEntityUsingStrChequeId, "EmployeeSalaryDetail_")

            ' "EmployeeSalaryDetail_" must match the end alias of the join above.
            relations.Add(EmployeeSalaryDetailEntity.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' cashAccountInstance must be a cash account entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(CashAccountFieldIndex.StrCashAccountId), ComparisonOperator.Equal))

            ' No page arguments; only maxNumberOfItemsToReturn bounds this call.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="cashAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCashAccountCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the cash account of the miscellaneous payment that references the cheque.
            Dim relations As RelationCollection = New RelationCollection

            ' The payment side is aliased "MiscellaneousPayment_" so the cash account join
            ' continues from this payment.
            relations.Add(AccountChequeEntity.Relations.MiscellaneousPaymentEntityUsingStrChequeId, "MiscellaneousPayment_")

            ' The start alias must equal the end alias above, or the cash account join no longer
            ' hangs off the payment just joined.
            relations.Add(MiscellaneousPaymentEntity.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value is read from cashAccountInstance's key field. Nothing throws before any
            ' query runs.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(CashAccountFieldIndex.StrCashAccountId), ComparisonOperator.Equal))

            ' This overload pages; the one below uses a prefetch path.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="cashAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCashAccountCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same miscellaneous payment join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.MiscellaneousPaymentEntityUsingStrChequeId, "MiscellaneousPayment_")

            ' "MiscellaneousPayment_" must match the end alias on the join above.
            relations.Add(MiscellaneousPaymentEntity.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' cashAccountInstance must be a cash account entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(CashAccountFieldIndex.StrCashAccountId), ComparisonOperator.Equal))

            ' No page arguments are passed from this overload.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="cashAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the cash account recorded on the vendor payment voucher that references
            ' the cheque.
            Dim relations As RelationCollection = New RelationCollection

            ' The voucher side is aliased "VendorPaymentVoucher_" so the next join starts from the
            ' same voucher.
            relations.Add(AccountChequeEntity.Relations.VendorPaymentVoucherEntityUsingStrChequeId, "VendorPaymentVoucher_")

            ' The start alias must equal the end alias above. The cash account end stays unaliased
            ' for the filter field.
            relations.Add(VendorPaymentVoucherEntity.Relations.CashAccountEntityUsingStrCashAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value comes from cashAccountInstance's StrCashAccountId field. Nothing throws a
            ' NullReferenceException.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(CashAccountFieldIndex.StrCashAccountId), ComparisonOperator.Equal))

            ' This overload pages; the prefetch overload below has no page arguments.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="cashAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same vendor voucher join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.VendorPaymentVoucherEntityUsingStrChequeId, "VendorPaymentVoucher_")

            ' "VendorPaymentVoucher_" must match the end alias of the join above.
            relations.Add(VendorPaymentVoucherEntity.Relations.CashAccountEntityUsingStrCashAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' cashAccountInstance must be a cash account entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(CashAccountFieldIndex.StrCashAccountId), ComparisonOperator.Equal))

            ' No page arguments; maxNumberOfItemsToReturn is the only limit passed.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="cashAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the cash account of the customer payment voucher that references the
            ' cheque.
            Dim relations As RelationCollection = New RelationCollection

            ' The voucher side is aliased "CustomerPaymentVoucher_" so the cash account join
            ' continues from it.
            relations.Add(AccountChequeEntity.Relations.CustomerPaymentVoucherEntityUsingStrChequeId, "CustomerPaymentVoucher_")

            ' The start alias must equal the end alias above, or the chain from cheque through
            ' voucher breaks.
            relations.Add(CustomerPaymentVoucherEntity.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value is read from cashAccountInstance's key field. Nothing throws before the
            ' query is built.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(CashAccountFieldIndex.StrCashAccountId), ComparisonOperator.Equal))

            ' This overload pages; the one below takes a prefetch path instead.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="cashAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same customer voucher join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.CustomerPaymentVoucherEntityUsingStrChequeId, "CustomerPaymentVoucher_")

            ' "CustomerPaymentVoucher_" must match the end alias on the join above.
            relations.Add(CustomerPaymentVoucherEntity.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' cashAccountInstance must be a cash account entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(CashAccountFieldIndex.StrCashAccountId), ComparisonOperator.Equal))

            ' No page arguments are passed here.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="cashAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCashAccountCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the cash account of the withdrawal that references the cheque.
            Dim relations As RelationCollection = New RelationCollection

            ' The withdrawal side is aliased "Withdrawal_" so the cash account join starts from
            ' this same withdrawal.
            relations.Add(AccountChequeEntity.Relations.WithdrawalEntityUsingStrChequeId, "Withdrawal_")

            ' The start alias must equal "Withdrawal_" above. The cash account end stays unaliased
            ' so the filter field refers to it.
            relations.Add(WithdrawalEntity.Relations.CashAccountEntityUsingStrCashAccountId, "Withdrawal_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value comes from cashAccountInstance's StrCashAccountId field. Nothing throws a
            ' NullReferenceException.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(CashAccountFieldIndex.StrCashAccountId), ComparisonOperator.Equal))

            ' This overload pages; the overload below uses a prefetch path and no paging.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="cashAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCashAccountCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same withdrawal join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.WithdrawalEntityUsingStrChequeId, "Withdrawal_")

            ' "Withdrawal_" must match the end alias of the join above.
            relations.Add(WithdrawalEntity.Relations.CashAccountEntityUsingStrCashAccountId, "Withdrawal_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' cashAccountInstance must be a cash account entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(CashAccountFieldIndex.StrCashAccountId), ComparisonOperator.Equal))

            ' No page arguments; only maxNumberOfItemsToReturn bounds this call.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="cashAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the cash account of the employee payment voucher that references the
            ' cheque.
            Dim relations As RelationCollection = New RelationCollection

            ' The voucher side is aliased "EmployeePaymentVoucher_" so the next join continues
            ' from this voucher.
            relations.Add(AccountChequeEntity.Relations.EmployeePaymentVoucherEntityUsingStrChequeId, "EmployeePaymentVoucher_")

            ' The start alias must equal the end alias above, or the cash account join detaches
            ' from the voucher.
            relations.Add(EmployeePaymentVoucherEntity.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value is read from cashAccountInstance's key field. Nothing throws before any
            ' query runs.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(CashAccountFieldIndex.StrCashAccountId), ComparisonOperator.Equal))

            ' This overload pages; the one below takes a prefetch path.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="cashAccountInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same employee voucher join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.EmployeePaymentVoucherEntityUsingStrChequeId, "EmployeePaymentVoucher_")

            ' "EmployeePaymentVoucher_" must match the end alias on the join above.
            relations.Add(EmployeePaymentVoucherEntity.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' cashAccountInstance must be a cash account entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(CashAccountFieldIndex.StrCashAccountId), ComparisonOperator.Equal))

            ' No page arguments are passed from this overload.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="currencyInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' The currency matched is the one on the employee payment voucher. The cheque has no
            ' currency column in this filter.
            Dim relations As RelationCollection = New RelationCollection

            ' The voucher side is aliased "EmployeePaymentVoucher_" so the currency join starts
            ' from this same voucher.
            relations.Add(AccountChequeEntity.Relations.EmployeePaymentVoucherEntityUsingStrChequeId, "EmployeePaymentVoucher_")

            ' The start alias must equal the end alias above. The currency end stays unaliased so
            ' the unaliased filter field lands on it.
            relations.Add(EmployeePaymentVoucherEntity.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value comes from currencyInstance's StrCurrencyId field. Nothing throws a
            ' NullReferenceException. Another entity type reads whatever field sits at that index.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(currencyInstance.Fields(CurrencyFieldIndex.StrCurrencyId), ComparisonOperator.Equal))

            ' This overload pages; the prefetch overload below takes no page arguments.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="currencyInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same join and filter as the paged overload above; change both together.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.EmployeePaymentVoucherEntityUsingStrChequeId, "EmployeePaymentVoucher_")

            ' "EmployeePaymentVoucher_" must match the end alias of the join above.
            relations.Add(EmployeePaymentVoucherEntity.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' currencyInstance must be a currency entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(currencyInstance.Fields(CurrencyFieldIndex.StrCurrencyId), ComparisonOperator.Equal))

            ' No page arguments; maxNumberOfItemsToReturn is the only size limit supplied.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="currencyInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the currency of the customer payment voucher that references the cheque.
            Dim relations As RelationCollection = New RelationCollection

            ' The voucher side is aliased "CustomerPaymentVoucher_" so the currency join continues
            ' from this voucher.
            relations.Add(AccountChequeEntity.Relations.CustomerPaymentVoucherEntityUsingStrChequeId, "CustomerPaymentVoucher_")

            ' The start alias must equal the end alias above, or the chain from cheque to currency
            ' breaks.
            relations.Add(CustomerPaymentVoucherEntity.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value is read from currencyInstance's key field. Nothing throws before the query
            ' is built.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(currencyInstance.Fields(CurrencyFieldIndex.StrCurrencyId), ComparisonOperator.Equal))

            ' This overload pages; the one below uses a prefetch path instead.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="currencyInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same customer voucher join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.CustomerPaymentVoucherEntityUsingStrChequeId, "CustomerPaymentVoucher_")

            ' "CustomerPaymentVoucher_" must match the end alias on the join above.
            relations.Add(CustomerPaymentVoucherEntity.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' currencyInstance must be a currency entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(currencyInstance.Fields(CurrencyFieldIndex.StrCurrencyId), ComparisonOperator.Equal))

            ' No page arguments are passed here.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="currencyInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCurrencyCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the currency of the miscellaneous payment that references the cheque.
            Dim relations As RelationCollection = New RelationCollection

            ' The payment side is aliased "MiscellaneousPayment_" so the currency join starts from
            ' this same payment.
            relations.Add(AccountChequeEntity.Relations.MiscellaneousPaymentEntityUsingStrChequeId, "MiscellaneousPayment_")

            ' The start alias must equal the end alias above. The currency end stays unaliased for
            ' the filter field.
            relations.Add(MiscellaneousPaymentEntity.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value comes from currencyInstance's StrCurrencyId field. Nothing throws a
            ' NullReferenceException.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(currencyInstance.Fields(CurrencyFieldIndex.StrCurrencyId), ComparisonOperator.Equal))

            ' This overload pages; the prefetch overload below has no page arguments.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="currencyInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCurrencyCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same miscellaneous payment join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.MiscellaneousPaymentEntityUsingStrChequeId, "MiscellaneousPayment_")

            ' "MiscellaneousPayment_" must match the end alias of the join above.
            relations.Add(MiscellaneousPaymentEntity.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' currencyInstance must be a currency entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(currencyInstance.Fields(CurrencyFieldIndex.StrCurrencyId), ComparisonOperator.Equal))

            ' No page arguments; only maxNumberOfItemsToReturn bounds this call.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="currencyInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the currency of the employee salary detail row that references the
            ' cheque.
            Dim relations As RelationCollection = New RelationCollection

            ' The salary detail side is aliased "EmployeeSalaryDetail_" so the currency join
            ' continues from it.
            relations.Add(AccountChequeEntity.Relations.EmployeeSalaryDetailEntityUsingStrChequeId, "EmployeeSalaryDetail_")

            ' The start alias must equal the end alias above, or the currency join detaches from
            ' the salary detail row.
            relations.Add(EmployeeSalaryDetailEntity.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value is read from currencyInstance's key field. Nothing throws before any query
            ' runs.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(currencyInstance.Fields(CurrencyFieldIndex.StrCurrencyId), ComparisonOperator.Equal))

            ' This overload pages; the one below takes a prefetch path.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="currencyInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same salary detail join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.EmployeeSalaryDetailEntityUsingStrChequeId, "EmployeeSalaryDetail_")

            ' "EmployeeSalaryDetail_" must match the end alias on the join above.
            relations.Add(EmployeeSalaryDetailEntity.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' currencyInstance must be a currency entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(currencyInstance.Fields(CurrencyFieldIndex.StrCurrencyId), ComparisonOperator.Equal))

            ' No page arguments are passed from this overload.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="customerInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Cheques are matched through customer payment vouchers by the voucher's customer. A
            ' cheque with no such voucher is never returned.
            Dim relations As RelationCollection = New RelationCollection

            ' The voucher side is aliased "CustomerPaymentVoucher_" so the customer join starts
            ' from this same voucher.
            relations.Add(AccountChequeEntity.Relations.CustomerPaymentVoucherEntityUsingStrChequeId, "CustomerPaymentVoucher_")

            ' The start alias must equal the end alias above. The customer end stays unaliased so
            ' the unaliased filter field refers to it.
            relations.Add(CustomerPaymentVoucherEntity.Relations.CustomerEntityUsingStrCustomerId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value comes from customerInstance's StrCustomerId field. Nothing throws a
            ' NullReferenceException. Another entity type reads whatever field sits at that index.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(customerInstance.Fields(CustomerFieldIndex.StrCustomerId), ComparisonOperator.Equal))

            ' This overload pages; the prefetch overload below takes no page arguments.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="customerInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same join and filter as the paged overload above; keep both in step.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.CustomerPaymentVoucherEntityUsingStrChequeId, "CustomerPaymentVoucher_")

            ' "CustomerPaymentVoucher_" must match the end alias of the join above.
            relations.Add(CustomerPaymentVoucherEntity.Relations.CustomerEntityUsingStrCustomerId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' customerInstance must be a customer entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(customerInstance.Fields(CustomerFieldIndex.StrCustomerId), ComparisonOperator.Equal))

            ' No page arguments; maxNumberOfItemsToReturn is the only limit passed.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="employeeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the employee of the employee payment voucher that references the cheque.
            ' Salary detail links are not included; see the EmployeeSalaryDetail overloads.
            Dim relations As RelationCollection = New RelationCollection

            ' The voucher side is aliased "EmployeePaymentVoucher_" so the employee join continues
            ' from this voucher.
            relations.Add(AccountChequeEntity.Relations.EmployeePaymentVoucherEntityUsingStrChequeId, "EmployeePaymentVoucher_")

            ' The start alias must equal the end alias above. The employee end stays unaliased for
            ' the filter field.
            relations.Add(EmployeePaymentVoucherEntity.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value is read from employeeInstance's StrEmployeeId field. Nothing throws a
            ' NullReferenceException.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))

            ' This overload pages; the one below uses a prefetch path instead.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="employeeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same employee voucher join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.EmployeePaymentVoucherEntityUsingStrChequeId, "EmployeePaymentVoucher_")

            ' "EmployeePaymentVoucher_" must match the end alias on the join above.
            relations.Add(EmployeePaymentVoucherEntity.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' employeeInstance must be an employee entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))

            ' No page arguments are passed here.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="employeeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the employee of the salary detail row that references the cheque. Payment
            ' voucher links are not included here.
            Dim relations As RelationCollection = New RelationCollection

            ' The salary detail side is aliased "EmployeeSalaryDetail_" so the employee join
            ' starts from this same row.
            relations.Add(AccountChequeEntity.Relations.EmployeeSalaryDetailEntityUsingStrChequeId, "EmployeeSalaryDetail_")

            ' The start alias must equal the end alias above, or the chain from cheque to employee
            ' breaks.
            relations.Add(EmployeeSalaryDetailEntity.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value comes from employeeInstance's key field. Nothing throws before any query
            ' is built.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))

            ' This overload pages; the prefetch overload below has no page arguments.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="employeeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same salary detail join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.EmployeeSalaryDetailEntityUsingStrChequeId, "EmployeeSalaryDetail_")

            ' "EmployeeSalaryDetail_" must match the end alias of the join above.
            relations.Add(EmployeeSalaryDetailEntity.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' employeeInstance must be an employee entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))

            ' No page arguments; only maxNumberOfItemsToReturn bounds this call.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="employeePurposeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeePurposeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the employee purpose recorded on the employee payment voucher that
            ' references the cheque.
            Dim relations As RelationCollection = New RelationCollection

            ' The voucher side is aliased "EmployeePaymentVoucher_" so the purpose join continues
            ' from this voucher.
            relations.Add(AccountChequeEntity.Relations.EmployeePaymentVoucherEntityUsingStrChequeId, "EmployeePaymentVoucher_")

            ' The start alias must equal the end alias above. The purpose end stays unaliased so
            ' the filter field lands on it.
            relations.Add(EmployeePaymentVoucherEntity.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value is read from employeePurposeInstance's StrEmployeePurposeId field. Nothing
            ' throws a NullReferenceException.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(employeePurposeInstance.Fields(EmployeePurposeFieldIndex.StrEmployeePurposeId), ComparisonOperator.Equal))

            ' This overload pages; the one below takes a prefetch path.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="employeePurposeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeePurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same join and filter as the paged overload above; change both together.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.EmployeePaymentVoucherEntityUsingStrChequeId, "EmployeePaymentVoucher_")

            ' "EmployeePaymentVoucher_" must match the end alias on the join above.
            relations.Add(EmployeePaymentVoucherEntity.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' employeePurposeInstance must be an employee purpose entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(employeePurposeInstance.Fields(EmployeePurposeFieldIndex.StrEmployeePurposeId), ComparisonOperator.Equal))

            ' No page arguments are passed from this overload.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="employeeSalaryInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeSalaryInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the employee salary that the referencing salary detail row belongs to.
            Dim relations As RelationCollection = New RelationCollection

            ' The salary detail side is aliased "EmployeeSalaryDetail_" so the salary join starts
            ' from this same row.
            relations.Add(AccountChequeEntity.Relations.EmployeeSalaryDetailEntityUsingStrChequeId, "EmployeeSalaryDetail_")

            ' The start alias must equal the end alias above, or the salary join detaches from the
            ' detail row. The salary end stays unaliased.
            relations.Add(EmployeeSalaryDetailEntity.Relations.EmployeeSalaryEntityUsingStrEmployeeSalaryId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value comes from employeeSalaryInstance's StrEmployeeSalaryId field. Nothing
            ' throws before any query runs.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(employeeSalaryInstance.Fields(EmployeeSalaryFieldIndex.StrEmployeeSalaryId), ComparisonOperator.Equal))

            ' This overload pages; the prefetch overload below takes no page arguments.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="employeeSalaryInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeSalaryInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same salary detail join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.EmployeeSalaryDetailEntityUsingStrChequeId, "EmployeeSalaryDetail_")

            ' "EmployeeSalaryDetail_" must match the end alias of the join above.
            relations.Add(EmployeeSalaryDetailEntity.Relations.EmployeeSalaryEntityUsingStrEmployeeSalaryId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' employeeSalaryInstance must be an employee salary entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(employeeSalaryInstance.Fields(EmployeeSalaryFieldIndex.StrEmployeeSalaryId), ComparisonOperator.Equal))

            ' No page arguments; maxNumberOfItemsToReturn is the only size limit supplied.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="payeeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingPayeeCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal payeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the payee of the withdrawal that references the cheque. Miscellaneous
            ' payments to the same payee are covered by a separate overload.
            Dim relations As RelationCollection = New RelationCollection

            ' The withdrawal side is aliased "Withdrawal_" so the payee join continues from this
            ' withdrawal.
            relations.Add(AccountChequeEntity.Relations.WithdrawalEntityUsingStrChequeId, "Withdrawal_")

            ' The start alias must equal "Withdrawal_" above. The payee end stays unaliased for
            ' the filter field.
            relations.Add(WithdrawalEntity.Relations.PayeeEntityUsingStrPayeeId, "Withdrawal_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value is read from payeeInstance's StrPayeeId field. Nothing throws a
            ' NullReferenceException.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(payeeInstance.Fields(PayeeFieldIndex.StrPayeeId), ComparisonOperator.Equal))

            ' This overload pages; the one below uses a prefetch path instead.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="payeeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingPayeeCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal payeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same withdrawal join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.WithdrawalEntityUsingStrChequeId, "Withdrawal_")

            ' "Withdrawal_" must match the end alias on the join above.
            relations.Add(WithdrawalEntity.Relations.PayeeEntityUsingStrPayeeId, "Withdrawal_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' payeeInstance must be a payee entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(payeeInstance.Fields(PayeeFieldIndex.StrPayeeId), ComparisonOperator.Equal))

            ' No page arguments are passed here.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="payeeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingPayeeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal payeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the payee of the miscellaneous payment that references the cheque.
            ' Withdrawals are not included here.
            Dim relations As RelationCollection = New RelationCollection

            ' The payment side is aliased "MiscellaneousPayment_" so the payee join starts from
            ' this same payment.
            relations.Add(AccountChequeEntity.Relations.MiscellaneousPaymentEntityUsingStrChequeId, "MiscellaneousPayment_")

            ' The start alias must equal the end alias above, or the chain from cheque to payee
            ' breaks.
            relations.Add(MiscellaneousPaymentEntity.Relations.PayeeEntityUsingStrPayeeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value comes from payeeInstance's key field. Nothing throws before the query is
            ' built.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(payeeInstance.Fields(PayeeFieldIndex.StrPayeeId), ComparisonOperator.Equal))

            ' This overload pages; the prefetch overload below has no page arguments.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="payeeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingPayeeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal payeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same miscellaneous payment join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.MiscellaneousPaymentEntityUsingStrChequeId, "MiscellaneousPayment_")

            ' "MiscellaneousPayment_" must match the end alias of the join above.
            relations.Add(MiscellaneousPaymentEntity.Relations.PayeeEntityUsingStrPayeeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' payeeInstance must be a payee entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(payeeInstance.Fields(PayeeFieldIndex.StrPayeeId), ComparisonOperator.Equal))

            ' No page arguments; only maxNumberOfItemsToReturn bounds this call.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="paymentTypeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the payment type of the employee payment voucher that references the
            ' cheque.
            Dim relations As RelationCollection = New RelationCollection

            ' The voucher side is aliased "EmployeePaymentVoucher_" so the payment type join
            ' continues from this voucher.
            relations.Add(AccountChequeEntity.Relations.EmployeePaymentVoucherEntityUsingStrChequeId, "EmployeePaymentVoucher_")

            ' The start alias must equal the end alias above. The payment type end stays unaliased
            ' so the filter field refers to it.
            relations.Add(EmployeePaymentVoucherEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The key here is IntPaymentTypeId, read from paymentTypeInstance. Nothing throws a
            ' NullReferenceException. Another entity type reads whatever field sits at that index.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(PaymentTypeFieldIndex.IntPaymentTypeId), ComparisonOperator.Equal))

            ' This overload pages; the one below takes a prefetch path.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="paymentTypeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same join and filter as the paged overload above; keep both in step.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.EmployeePaymentVoucherEntityUsingStrChequeId, "EmployeePaymentVoucher_")

            ' "EmployeePaymentVoucher_" must match the end alias on the join above.
            relations.Add(EmployeePaymentVoucherEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' paymentTypeInstance must be a payment type entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(PaymentTypeFieldIndex.IntPaymentTypeId), ComparisonOperator.Equal))

            ' No page arguments are passed from this overload.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="paymentTypeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the payment type of the customer payment voucher that references the
            ' cheque.
            Dim relations As RelationCollection = New RelationCollection

            ' The voucher side is aliased "CustomerPaymentVoucher_" so the payment type join
            ' starts from it.
            relations.Add(AccountChequeEntity.Relations.CustomerPaymentVoucherEntityUsingStrChequeId, "CustomerPaymentVoucher_")

            ' The start alias must equal the end alias above, or the payment type join detaches
            ' from the voucher.
            relations.Add(CustomerPaymentVoucherEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value is read from paymentTypeInstance's IntPaymentTypeId field. Nothing throws
            ' before any query runs.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(PaymentTypeFieldIndex.IntPaymentTypeId), ComparisonOperator.Equal))

            ' This overload pages; the prefetch overload below has no page arguments.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="paymentTypeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same customer voucher join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.CustomerPaymentVoucherEntityUsingStrChequeId, "CustomerPaymentVoucher_")

            ' "CustomerPaymentVoucher_" must match the end alias of the join above.
            relations.Add(CustomerPaymentVoucherEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' paymentTypeInstance must be a payment type entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(PaymentTypeFieldIndex.IntPaymentTypeId), ComparisonOperator.Equal))

            ' No page arguments; maxNumberOfItemsToReturn is the only limit passed.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="paymentTypeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingPaymentTypeCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the payment type the referencing withdrawal points to.
            Dim relations As RelationCollection = New RelationCollection

            ' The withdrawal side is aliased "Withdrawal_" so the payment type join continues from
            ' this withdrawal.
            relations.Add(AccountChequeEntity.Relations.WithdrawalEntityUsingStrChequeId, "Withdrawal_")

            ' Unlike the other payment type paths, the withdrawal reaches the payment type through
            ' its IntWithdrawalTypeId column. The start alias must still equal "Withdrawal_"
            ' above.
            relations.Add(WithdrawalEntity.Relations.PaymentTypeEntityUsingIntWithdrawalTypeId, "Withdrawal_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The filter still uses the payment type's own IntPaymentTypeId key, not the
            ' withdrawal's column name. Nothing throws a NullReferenceException.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(PaymentTypeFieldIndex.IntPaymentTypeId), ComparisonOperator.Equal))

            ' This overload pages; the one below uses a prefetch path instead.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="paymentTypeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingPaymentTypeCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same withdrawal join and filter as the paged overload above, including the
            ' IntWithdrawalTypeId relation.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.WithdrawalEntityUsingStrChequeId, "Withdrawal_")

            ' The withdrawal joins on IntWithdrawalTypeId; "Withdrawal_" must match the end alias
            ' above.
            relations.Add(WithdrawalEntity.Relations.PaymentTypeEntityUsingIntWithdrawalTypeId, "Withdrawal_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' paymentTypeInstance must be a payment type entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(PaymentTypeFieldIndex.IntPaymentTypeId), ComparisonOperator.Equal))

            ' No page arguments are passed here.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="paymentTypeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the payment type of the employee salary detail row that references the
            ' cheque.
            Dim relations As RelationCollection = New RelationCollection

            ' The salary detail side is aliased "EmployeeSalaryDetail_" so the payment type join
            ' starts from this same row.
            relations.Add(AccountChequeEntity.Relations.EmployeeSalaryDetailEntityUsingStrChequeId, "EmployeeSalaryDetail_")

            ' The start alias must equal the end alias above. The payment type end stays unaliased
            ' for the filter field.
            relations.Add(EmployeeSalaryDetailEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value comes from paymentTypeInstance's IntPaymentTypeId field. Nothing throws
            ' before the query is built.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(PaymentTypeFieldIndex.IntPaymentTypeId), ComparisonOperator.Equal))

            ' This overload pages; the prefetch overload below takes no page arguments.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="paymentTypeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same salary detail join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.EmployeeSalaryDetailEntityUsingStrChequeId, "EmployeeSalaryDetail_")

            ' "EmployeeSalaryDetail_" must match the end alias on the join above.
            relations.Add(EmployeeSalaryDetailEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' paymentTypeInstance must be a payment type entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(PaymentTypeFieldIndex.IntPaymentTypeId), ComparisonOperator.Equal))

            ' No page arguments; only maxNumberOfItemsToReturn bounds this call.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="paymentTypeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the payment type of the miscellaneous payment that references the cheque.
            Dim relations As RelationCollection = New RelationCollection

            ' The payment side is aliased "MiscellaneousPayment_" so the payment type join
            ' continues from this payment.
            relations.Add(AccountChequeEntity.Relations.MiscellaneousPaymentEntityUsingStrChequeId, "MiscellaneousPayment_")

            ' The start alias must equal the end alias above, or the chain from cheque to payment
            ' type breaks.
            relations.Add(MiscellaneousPaymentEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value is read from paymentTypeInstance's key field. Nothing throws a
            ' NullReferenceException.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(PaymentTypeFieldIndex.IntPaymentTypeId), ComparisonOperator.Equal))

            ' This overload pages; the one below takes a prefetch path.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="paymentTypeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same miscellaneous payment join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.MiscellaneousPaymentEntityUsingStrChequeId, "MiscellaneousPayment_")

            ' "MiscellaneousPayment_" must match the end alias of the join above.
            relations.Add(MiscellaneousPaymentEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' paymentTypeInstance must be a payment type entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(PaymentTypeFieldIndex.IntPaymentTypeId), ComparisonOperator.Equal))

            ' No page arguments are passed from this overload.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="paymentTypeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the payment type of the vendor payment voucher that references the
            ' cheque.
            Dim relations As RelationCollection = New RelationCollection

            ' The voucher side is aliased "VendorPaymentVoucher_" so the payment type join starts
            ' from this same voucher.
            relations.Add(AccountChequeEntity.Relations.VendorPaymentVoucherEntityUsingStrChequeId, "VendorPaymentVoucher_")

            ' The start alias must equal the end alias above. The payment type end stays unaliased
            ' so the filter field lands on it.
            relations.Add(VendorPaymentVoucherEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value comes from paymentTypeInstance's IntPaymentTypeId field. Nothing throws
            ' before any query runs.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(PaymentTypeFieldIndex.IntPaymentTypeId), ComparisonOperator.Equal))

            ' This overload pages; the prefetch overload below has no page arguments.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="paymentTypeInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same vendor voucher join and filter as the paged overload above.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.VendorPaymentVoucherEntityUsingStrChequeId, "VendorPaymentVoucher_")

            ' "VendorPaymentVoucher_" must match the end alias on the join above.
            relations.Add(VendorPaymentVoucherEntity.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' paymentTypeInstance must be a payment type entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(PaymentTypeFieldIndex.IntPaymentTypeId), ComparisonOperator.Equal))

            ' No page arguments; maxNumberOfItemsToReturn is the only limit passed.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="vendorInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name = "pageNumber">Page target of the Query</param>
        ''' <param name = "pageSize">PageSize target of the Query</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingVendorCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Matches on the vendor of the vendor payment voucher that references the cheque. A
            ' cheque with no such voucher is never returned.
            Dim relations As RelationCollection = New RelationCollection

            ' The voucher side is aliased "VendorPaymentVoucher_" so the vendor join continues
            ' from this voucher.
            relations.Add(AccountChequeEntity.Relations.VendorPaymentVoucherEntityUsingStrChequeId, "VendorPaymentVoucher_")

            ' The start alias must equal the end alias above. The vendor end stays unaliased for
            ' the filter field.
            relations.Add(VendorPaymentVoucherEntity.Relations.VendorEntityUsingStrVendorId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' The value is read from vendorInstance's StrVendorId field. Nothing throws a
            ' NullReferenceException. Another entity type reads whatever field sits at that index.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(vendorInstance.Fields(VendorFieldIndex.StrVendorId), ComparisonOperator.Equal))

            ' This overload pages; the one below uses a prefetch path instead.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves a Entity collection with filtering.</summary>
        ''' <param name="containingTransaction">Transaction to use for this fetch or Nothing</param>
        ''' <param name="collectionToFill">Collection which has to be filled. If collection is empty, a new one will be created for you</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to default (0) to have no maximum.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, if any. Pass null for no sorting.</param>
        ''' <param name="entityFactoryToUse">The factory to use, responsible to create an instance of the entity to fill.</param>
        ''' <param name="vendorInstance">Entity instance which is related to the entities to load.</param>
        ''' <param name="prefetchPathToUse">IPrefetchPath which contains the relation tree which has to be walked to fetch necessary entities.</param>
        ''' <remarks>Uses inheritance information inside entityFactoryToUse to produce the right subtype</remarks>
        Public Function GetMultiUsingVendorCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            ' Same join and filter as the paged overload above; change both together.
            Dim relations As RelationCollection = New RelationCollection

            relations.Add(AccountChequeEntity.Relations.VendorPaymentVoucherEntityUsingStrChequeId, "VendorPaymentVoucher_")

            ' "VendorPaymentVoucher_" must match the end alias of the join above.
            relations.Add(VendorPaymentVoucherEntity.Relations.VendorEntityUsingStrVendorId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filterUsingForeignKey As IPredicateExpression = New PredicateExpression
            ' vendorInstance must be a vendor entity and not Nothing.
            filterUsingForeignKey.Add(New FieldCompareValuePredicate(vendorInstance.Fields(VendorFieldIndex.StrVendorId), ComparisonOperator.Equal))

            ' No page arguments are passed here.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsingForeignKey, relations, prefetchPathToUse)
        End Function

#End Region

#Region "DeleteMulti routine"
        ''' <summary>
        ''' Deletes entities directly from the persistent storage.
        ''' </summary>
        ''' <param name="containingTransaction">Transaction to use for this delete or Nothing</param>
        ''' <param name="bankAccountInstance">Entity instance which is related to the entities to delete</param>
        Public Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal bankAccountInstance As IEntity) As Integer
            Dim filterUsingMFKs As IPredicateExpression

            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)
            ' With bankAccountInstance Nothing the filter is empty, so the delete is not narrowed
            ' to any bank account. Any other non-Nothing entity type fails the BankAccountEntity
            ' cast with an InvalidCastException.
            filterUsingMFKs = CreateFilterUsingForeignKeys(bankAccountInstance, fieldsToSet)

            ' Rows are chosen by the cheque's own StrBankAccountId only. Voucher, withdrawal and
            ' salary detail links are not consulted, so this can match different cheques than the
            ' GetMultiUsingBankAccount fetches.
            Return MyBase.DeleteMulti(containingTransaction, filterUsingMFKs)
        End Function
#End Region

#Region "UpdateMulti routine"
        ''' <summary>
        ''' Updates in bulk all entities in the persistent storage which are related to the specified bank account using the changed values in the specified entityWithNewValues.
        ''' </summary>
        ''' <param name="entityWithNewValues">Entity with the new values to put on the selected entities in persistent storage.</param>
        ''' <param name="containingTransaction">Transaction to use for this update or Nothing</param>
        ''' <param name="bankAccountInstance">Entity instance which is related to the entities to update</param>
        Public Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal bankAccountInstance As IEntity) As Integer
            Dim fieldsToSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AccountChequeEntity)

            Dim filterUsingMFKs As IPredicateExpression
            ' Same filter as DeleteMulti: Nothing leaves no bank account condition, and a
            ' non-bank-account entity fails the cast.
            filterUsingMFKs = CreateFilterUsingForeignKeys(bankAccountInstance, fieldsToSet)

            ' Only the cheque's own StrBankAccountId decides which rows change. The returned
            ' Integer is whatever the base update reports.
            Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filterUsingMFKs)
        End Function

#End Region

#Region "Custom DAO code"
#End Region
#End Region
    End Class

End Namespace
