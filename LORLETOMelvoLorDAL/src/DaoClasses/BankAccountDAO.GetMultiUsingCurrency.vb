' Fetches bank account entities linked to a given currency or customer through one intermediate
' record type. Each method builds a two-step join and a single equality filter, then hands both to
' the inherited GetMulti. Lookups come in overload pairs that build the same query: one passes a
' page number and size, the other a prefetch path, each to the matching GetMulti overload. The
' intermediate entity gets an alias in the first join, and the same alias starts the second join,
' so both relations meet on one joined table. No state is kept between calls; results go into the
' caller's collection.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
    Partial Public Class BankAccountDAO
        Inherits DaoBase

        ''' <summary>
        ''' Selects bank accounts that appear on employee salary detail rows whose currency matches
        ''' currencyInstance, and loads related data through prefetchPathToUse. Passing Nothing for
        ''' currencyInstance throws when its Fields are read, before any query runs.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSelect As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity)

            ' The relations are built fresh on every call, so overloads and repeated calls never
            ' share join state.
            Dim relations As RelationCollection = New RelationCollection()
            ' Joins bank account to salary detail and names the salary detail side
            ' "EmployeeSalaryDetail_"; the next relation must use exactly this alias or the two
            ' joins would not connect.
            relations.Add(BankAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId, "EmployeeSalaryDetail_")
            ' Starts from the aliased salary detail and leaves the currency side unaliased
            ' (String.Empty), matching the unaliased currency field used in the filter below;
            ' JoinHint.None leaves the join type to the relation itself.
            relations.Add(EmployeeSalaryDetailEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Without an explicit value, the predicate compares against the current value held in
            ' the field at index 1 of the passed entity. That entity must therefore be populated
            ' before the call; an unset field yields a filter on an empty value.
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            ' The boolean result and the filling of collectionToFill come from the inherited
            ' GetMulti; maxNumberOfItemsToReturn and sortClauses pass through unchanged.
            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Paged variant over employee payment vouchers: bank accounts are matched through the
        ''' vouchers that reference both the account and the given currency. pageNumber and pageSize
        ''' go straight to GetMulti without checks here.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
            Dim fieldsToSelect As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()
            ' The voucher table is aliased "EmployeePaymentVoucher_" so the currency relation
            ' below can attach to this same joined instance.
            relations.Add(BankAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId, "EmployeePaymentVoucher_")
            ' The currency end has no alias, because the filter field taken from currencyInstance
            ' carries none and must bind to this join.
            relations.Add(EmployeePaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Same filter shape as every other method here: field index 1 of the supplied entity,
            ' compared for equality using its current value.
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            ' This overload passes paging arguments instead of a prefetch path, so related
            ' entities are not loaded alongside the page.
            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch variant of the employee payment voucher lookup; the join and filter are
        ''' identical to the paged overload above, and only the final GetMulti overload differs.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSelect As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()
            ' Keep this alias text identical to the one in the paged overload and to the start
            ' alias in the next line; a mismatch breaks the join chain.
            relations.Add(BankAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId, "EmployeePaymentVoucher_")
            relations.Add(EmployeePaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            ' prefetchPathToUse is handed on as given; what it loads is decided by the caller.
            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Paged lookup of bank accounts used on customer payment vouchers in the given currency.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
            Dim fieldsToSelect As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()
            ' Joins through customer payment vouchers under the alias "CustomerPaymentVoucher_",
            ' which the following relation reuses as its start alias.
            relations.Add(BankAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId, "CustomerPaymentVoucher_")
            ' Ends at currency with an empty alias, so the unaliased currency filter field applies
            ' to this join.
            relations.Add(CustomerPaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            ' Paging parameters pass unchanged to GetMulti, as in the other paged overloads.
            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the customer payment voucher lookup; it builds the same join and
        ''' filter as the paged version.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSelect As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId, "CustomerPaymentVoucher_")
            ' Same aliasing as above: voucher aliased, currency left unaliased for the filter.
            relations.Add(CustomerPaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            ' Returns whatever the inherited prefetch-aware GetMulti returns.
            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Paged lookup of bank accounts referenced by employee receipt vouchers whose currency
        ''' equals the given one.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
            Dim fieldsToSelect As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()
            ' Aliases the employee receipt voucher side so the currency relation can start from
            ' the same joined rows.
            relations.Add(BankAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_")
            ' Currency end unaliased; if an alias were set here, the filter field would have to
            ' carry the same alias to match.
            relations.Add(EmployeeReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            ' Hands the joined, filtered query to the paging GetMulti overload.
            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch variant of the employee receipt voucher lookup, identical in query shape to the
        ''' paged overload.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSelect As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankAccountEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_")
            ' The start alias "EmployeeReceiptVoucher_" must equal the end alias given in the line
            ' above.
            relations.Add(EmployeeReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            ' Related entities named in prefetchPathToUse are loaded for the fetched accounts by
            ' the inherited GetMulti.
            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Paged lookup of bank accounts that have bank cash deposits recorded in the given
        ''' currency.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaBankDepositCash(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
            Dim fieldsToSelect As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()
            ' Joins bank account to its cash deposits, aliasing the deposit side
            ' "BankDepositCash_".
            relations.Add(BankAccountEntityBase.Relations.BankDepositCashEntityUsingStrBankAccountId, "BankDepositCash_")
            ' Continues from the aliased deposit to its currency, leaving currency unaliased so
            ' the filter below binds to it.
            relations.Add(BankDepositCashEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "BankDepositCash_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' The value compared is read from currencyInstance when this predicate is evaluated,
            ' so it uses the instance's current value.
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            ' Paging and row limits are applied by GetMulti, not here.
            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch variant of the bank cash deposit lookup; the join and filter match the paged
        ''' overload above.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaBankDepositCash(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSelect As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankAccountEntityBase.Relations.BankDepositCashEntityUsingStrBankAccountId, "BankDepositCash_")
            ' Reuses the "BankDepositCash_" alias from the previous relation so both joins
            ' describe the same deposit rows.
            relations.Add(BankDepositCashEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "BankDepositCash_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            ' Result and filling of collectionToFill come from the prefetch-aware GetMulti.
            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Paged lookup of bank accounts referenced by customer receipt vouchers in the given
        ''' currency.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
            Dim fieldsToSelect As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()
            ' Aliases the customer receipt voucher side so the currency relation can chain from
            ' it.
            relations.Add(BankAccountEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId, "CustomerReceiptVoucher_")
            ' The currency end stays unaliased to match the filter field taken from
            ' currencyInstance.
            relations.Add(CustomerReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            ' Passes pageNumber and pageSize through to the paged GetMulti overload.
            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch variant of the customer receipt voucher lookup, with the same query as the
        ''' paged overload.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSelect As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankAccountEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId, "CustomerReceiptVoucher_")
            ' Start alias must stay identical to "CustomerReceiptVoucher_" above for the join
            ' chain to hold.
            relations.Add(CustomerReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            ' Delegates to the prefetch-aware GetMulti with the built filter and relations.
            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Paged lookup that filters by customer rather than currency: it selects bank accounts
        ''' appearing on customer payment vouchers that belong to customerInstance.
        ''' </summary>
        Public Function GetMultiUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
            Dim fieldsToSelect As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()
            ' Joins through customer payment vouchers, aliased "CustomerPaymentVoucher_", the same
            ' alias the currency-based voucher lookups use.
            relations.Add(BankAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId, "CustomerPaymentVoucher_")
            ' The second hop ends at customer instead of currency, again with no alias so the
            ' customer filter field matches it.
            relations.Add(CustomerPaymentVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Compares the field at index 1 of customerInstance against its current value, the
            ' same pattern the currency filters use.
            filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))

            ' Paging is applied by the inherited GetMulti.
            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch variant of the customer-based lookup, with the same join and filter as the
        ''' paged overload just above.
        ''' </summary>
        Public Function GetMultiUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fieldsToSelect As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId, "CustomerPaymentVoucher_")
            ' Voucher alias carried into the customer relation so both joins refer to the same
            ' voucher rows.
            relations.Add(CustomerPaymentVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' customerInstance must be non-null and populated; its current value at index 1
            ' becomes the filter value.
            filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))

            ' Returns the inherited GetMulti result after it fills collectionToFill and loads
            ' prefetchPathToUse.
            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

    End Class
End Namespace
