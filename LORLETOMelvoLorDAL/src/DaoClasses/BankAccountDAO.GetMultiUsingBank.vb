' Loads bank accounts that are linked to one given bank or cash account through an intermediate
' voucher, revenue or salary table. Each method builds a two-step join from the bank account,
' through the intermediate table under an alias, to the bank or cash account side. It then filters
' that far side on one field value taken from the passed entity, and hands everything to the
' inherited GetMulti. Methods come in pairs: one forwards paging arguments, the other forwards a
' prefetch path. Each call builds its own relations and filter, so the methods share no state and
' need no call order.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace DaoClasses
	Partial Public Class BankAccountDAO
		Inherits DaoBase

        ''' <summary>
        ''' Fills collectionToFill with bank accounts that share at least one MiscellaneousRevenue
        ''' row with the given bank. The page number and page size go to GetMulti unchanged, as does
        ''' the Boolean it returns.
        ''' </summary>
        Public Overloads Function GetMultiUsingBankCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
            Dim relations As IRelationCollection = New RelationCollection()

            ' The first join runs from BankAccount into MiscellaneousRevenue on the bank account
            ' id, and gives the revenue side the alias "MiscellaneousRevenue_". The second join
            ' must start from this same alias text, or it would not continue from this table
            ' instance.
            relations.Add(BankAccountEntity.Relations.MiscellaneousRevenueEntityUsingStrBankAccountId, "MiscellaneousRevenue_")
            ' The second join continues from the aliased revenue rows to Bank on the bank id. The
            ' empty end alias leaves the Bank side unaliased, so the unaliased field in the filter
            ' below refers to this Bank table. JoinHint.None leaves the join type to the
            ' relation's own definition.
            relations.Add(MiscellaneousRevenueEntity.Relations.BankEntityUsingStrBankId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)


            '// Create Filter, using Fields of the Entity the filter will be used on.
            Dim filter As IPredicateExpression = New PredicateExpression()
            ' The predicate takes the field at index 3 of the passed entity's field collection and
            ' compares it for equality with the value that field holds in that instance. So
            ' bankInstance must be a populated Bank entity. If the index no longer matched the
            ' intended Bank column, the filter would compare the wrong column.
            filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

            ' The relations are passed alongside the filter so the query can reach the Bank
            ' columns the predicate names. Without them the filter would refer to a table that is
            ' not part of the query.
            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function


        ''' <summary>
        ''' This overload matches the paged version above in its joins and filter, but takes a
        ''' prefetch path instead of paging. Related entities named in the path can then be loaded
        ''' along with the matching bank accounts.
        ''' </summary>
        Public Overloads Function GetMultiUsingBankCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
            Dim relations As IRelationCollection = New RelationCollection()

            relations.Add(BankAccountEntity.Relations.MiscellaneousRevenueEntityUsingStrBankAccountId, "MiscellaneousRevenue_")
            relations.Add(MiscellaneousRevenueEntity.Relations.BankEntityUsingStrBankId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)


            '// Create Filter, using Fields of the Entity the filter will be used on.
            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

            ' Only the prefetch path differs from the paged call: the same filter and relations go
            ' to the prefetch-capable GetMulti overload.
            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function


        ''' <summary>
        ''' Returns bank accounts that appear together with the given bank on at least one
        ''' EmployeeReceiptVoucher row, one page at a time.
        ''' </summary>
        Public Overloads Function GetMultiUsingBankCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
            Dim relations As IRelationCollection = New RelationCollection()

            ' The alias "EmployeeReceiptVoucher_" names the voucher table for both joins, so the
            ' next line must repeat it exactly as its start alias.
            relations.Add(BankAccountEntity.Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_")
            relations.Add(EmployeeReceiptVoucherEntity.Relations.BankEntityUsingStrBankId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)


            '// Create Filter, using Fields of the Entity the filter will be used on.
            Dim filter As IPredicateExpression = New PredicateExpression()
            ' The comparison value comes from the Bank instance's field at index 3, as in the
            ' revenue variant, so the same populated-entity precondition applies.
            filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function


        ''' <summary>
        ''' This is the prefetch-path twin of the EmployeeReceiptVoucher query. Its joins and filter
        ''' must stay identical to the paged version so that both overloads select the same bank
        ''' accounts.
        ''' </summary>
        Public Overloads Function GetMultiUsingBankCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
            Dim relations As IRelationCollection = New RelationCollection()

            relations.Add(BankAccountEntity.Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_")
            relations.Add(EmployeeReceiptVoucherEntity.Relations.BankEntityUsingStrBankId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)


            '// Create Filter, using Fields of the Entity the filter will be used on.
            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function


        ''' <summary>
        ''' Returns bank accounts that share at least one CustomerReceiptVoucher row with the given
        ''' bank. pageNumber and pageSize are passed through untouched for GetMulti to apply.
        ''' </summary>
        Public Overloads Function GetMultiUsingBankCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
            Dim relations As IRelationCollection = New RelationCollection()

            relations.Add(BankAccountEntity.Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId, "CustomerReceiptVoucher_")
            ' The join continues from the aliased customer voucher rows to Bank on the bank id.
            ' The Bank end is left unaliased so that the filter field from bankInstance binds to
            ' it.
            relations.Add(CustomerReceiptVoucherEntity.Relations.BankEntityUsingStrBankId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)


            '// Create Filter, using Fields of the Entity the filter will be used on.
            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function


        ''' <summary>
        ''' This is the prefetch-path twin of the CustomerReceiptVoucher query. Any change to the
        ''' joins or the field index belongs in both overloads.
        ''' </summary>
        Public Overloads Function GetMultiUsingBankCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
            Dim relations As IRelationCollection = New RelationCollection()

            relations.Add(BankAccountEntity.Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId, "CustomerReceiptVoucher_")
            relations.Add(CustomerReceiptVoucherEntity.Relations.BankEntityUsingStrBankId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)


            '// Create Filter, using Fields of the Entity the filter will be used on.
            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function


        ''' <summary>
        ''' Returns bank accounts reached from the given bank through VendorReceiptVoucher rows,
        ''' with paging forwarded to GetMulti.
        ''' </summary>
        Public Overloads Function GetMultiUsingBankCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
            Dim relations As IRelationCollection = New RelationCollection()

            relations.Add(BankAccountEntity.Relations.VendorReceiptVoucherEntityUsingStrBankAccountId, "VendorReceiptVoucher_")
            ' The start alias "VendorReceiptVoucher_" must equal the end alias set on the previous
            ' line. A mismatch would break the join chain between bank account and bank.
            relations.Add(VendorReceiptVoucherEntity.Relations.BankEntityUsingStrBankId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)


            '// Create Filter, using Fields of the Entity the filter will be used on.
            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function


        ''' <summary>
        ''' This is the prefetch-path twin of the VendorReceiptVoucher query. Its filter again reads
        ''' the field at index 3 of bankInstance.
        ''' </summary>
        Public Overloads Function GetMultiUsingBankCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
            Dim relations As IRelationCollection = New RelationCollection()

            relations.Add(BankAccountEntity.Relations.VendorReceiptVoucherEntityUsingStrBankAccountId, "VendorReceiptVoucher_")
            relations.Add(VendorReceiptVoucherEntity.Relations.BankEntityUsingStrBankId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)


            '// Create Filter, using Fields of the Entity the filter will be used on.
            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function


        ''' <summary>
        ''' Returns bank accounts linked to the given bank through VendorPaymentVoucher rows, with
        ''' paging forwarded to GetMulti.
        ''' </summary>
        Public Overloads Function GetMultiUsingBankCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
            Dim relations As IRelationCollection = New RelationCollection()

            relations.Add(BankAccountEntity.Relations.VendorPaymentVoucherEntityUsingStrBankAccountId, "VendorPaymentVoucher_")
            ' The join goes from the aliased payment voucher rows to Bank on the bank id. This is
            ' the Bank table the filter below is evaluated against.
            relations.Add(VendorPaymentVoucherEntity.Relations.BankEntityUsingStrBankId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)


            '// Create Filter, using Fields of the Entity the filter will be used on.
            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function


        ''' <summary>
        ''' This is the prefetch-path twin of the VendorPaymentVoucher query. It takes the same
        ''' bankInstance precondition and the same two-step join.
        ''' </summary>
        Public Overloads Function GetMultiUsingBankCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
            Dim relations As IRelationCollection = New RelationCollection()

            relations.Add(BankAccountEntity.Relations.VendorPaymentVoucherEntityUsingStrBankAccountId, "VendorPaymentVoucher_")
            relations.Add(VendorPaymentVoucherEntity.Relations.BankEntityUsingStrBankId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)


            '// Create Filter, using Fields of the Entity the filter will be used on.
            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function


        ''' <summary>
        ''' Here the far end of the join is a cash account rather than a bank: it returns bank
        ''' accounts that share at least one MiscellaneousRevenue row with the given cash account,
        ''' paged.
        ''' </summary>
        Public Overloads Function GetMultiUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
            Dim relations As IRelationCollection = New RelationCollection()

            relations.Add(BankAccountEntity.Relations.MiscellaneousRevenueEntityUsingStrBankAccountId, "MiscellaneousRevenue_")
            ' The second join leaves MiscellaneousRevenue through its cash account id instead of
            ' its bank id. It keeps the same "MiscellaneousRevenue_" start alias and an unaliased
            ' CashAccount end.
            relations.Add(MiscellaneousRevenueEntity.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)


            '// Create Filter, using Fields of the Entity the filter will be used on.
            Dim filter As IPredicateExpression = New PredicateExpression()
            ' The cash account variants read the field at index 2, not 3, from the passed entity.
            ' The index belongs to the CashAccount field collection, so passing a Bank entity here
            ' would compare an unrelated column.
            filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function


        ''' <summary>
        ''' This is the prefetch-path twin of the cash account MiscellaneousRevenue query. It takes
        ''' the same index-2 filter taken from cashAccountInstance.
        ''' </summary>
        Public Overloads Function GetMultiUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
            Dim relations As IRelationCollection = New RelationCollection()

            relations.Add(BankAccountEntity.Relations.MiscellaneousRevenueEntityUsingStrBankAccountId, "MiscellaneousRevenue_")
            relations.Add(MiscellaneousRevenueEntity.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)


            '// Create Filter, using Fields of the Entity the filter will be used on.
            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

            ' The same relations and filter go to the prefetch overload of GetMulti. The path
            ' decides which related entities are loaded with the results.
            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function


        ''' <summary>
        ''' Returns bank accounts that share at least one EmployeeSalaryDetail row with the given
        ''' cash account, with paging forwarded. Only this paged form exists for this route.
        ''' </summary>
        Public Overloads Function GetMultiUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim selectFilter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
            Dim relations As IRelationCollection = New RelationCollection()

            ' The salary detail table is joined from BankAccount on the bank account id under the
            ' alias "EmployeeSalaryDetail_". The next join reuses that alias to continue to
            ' CashAccount.
            relations.Add(BankAccountEntity.Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId, "EmployeeSalaryDetail_")
            ' The join chain ends at CashAccount through the salary detail's cash account id, left
            ' unaliased to match the unaliased filter field.
            relations.Add(EmployeeSalaryDetailEntity.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)


            '// Create Filter, using Fields of the Entity the filter will be used on.
            Dim filter As IPredicateExpression = New PredicateExpression()
            ' The filter compares the value held in the cash account entity's field at index 2,
            ' the same index the other cash account queries use.
            filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

            ' The joined query is paged by GetMulti, and its Boolean result is returned to the
            ' caller unchanged.
            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function


	End Class


End Namespace
