Imports System.Data.Common

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports System.EnterpriseServices

Namespace DaoClasses
    Partial Public Class BankAccountDAO
        Inherits DaoBase
#Region "Constructors"

        ''' <summary>
        ''' CTor
        ''' </summary>
        Public Sub New()
            ' Default setup: queries are built by the Access dynamic query engine, so the
            ' generated SQL follows that dialect, and no inheritance hierarchy is resolved for
            ' bank accounts. The entity name string must match the name the factory and the
            ' inheritance provider use for this entity.
            MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "BankAccountEntity", New BankAccountEntityFactory())
        End Sub

        ''' <summary>
        ''' CTor
        ''' </summary>
        ''' <param name="inheritanceInfoProviderToUse">The inheritance info provider to use.</param>
        ''' <param name="dqeToUse">The dynamic query engine to use.</param>
        ''' <param name="typeOfInheritance">The type of inheritance.</param>
        ''' <param name="entityName">Name of the entity.</param>
        ''' <param name="entityFactory">The entity factory.</param>
        Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
            ' Lets code in the same assembly supply its own query engine, inheritance settings or
            ' factory. The public constructor above is this call with fixed values.
            MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
        End Sub

#End Region

#Region "Methods adhering to query specifications"

        ''' <summary>
        ''' Retrieves a collection of entities based on the filter handed in.
        ''' </summary>
        ''' <param name="containingTransaction">the transaction object.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity data</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting order</param>
        ''' <param name="entityFactoryToUse">The IEntityFactory to use for creating the entities.</param>
        ''' <param name="Filter">Filter to be used</param>
        ''' <param name="accountInstance">IEntity to be used for FK relation with Account</param>
        ''' <param name="bankInstance">IEntity to be used for FK relation with Bank</param>
        ''' <param name="pageNumber">Pagenumber of resultset chunk; pass -1 for returning all = resultset not chunked.</param>
        ''' <param name="pageSize">Size of the resultset chunk, pass -1 for returning all = resultset not chunked.</param>
        Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, _
                                    ByVal Filter As IPredicateExpression, ByVal accountInstance As IEntity, ByVal bankInstance As IEntity, _
                                    ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

            ' The factory is stored on the DAO instance, not just used for this call. It stays in
            ' effect for any later fetch made through the same instance.
            Me.EntityFactoryToUse = entityFactoryToUse
            ' A fresh fields set for BankAccountEntity, used here only to build the foreign key
            ' filter on the next line.
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
            ' The foreign key filter comes from accountInstance and bankInstance. What it holds
            ' when either of them is Nothing is decided by CreateFilterUsingForeignKeys.
            Dim filterToUse As IPredicateExpression = Me.CreateFilterUsingForeignKeys(accountInstance, bankInstance, fields)
            ' With no extra filter, only the foreign key filter applies.
            If Filter Is Nothing Then
            Else
                ' The extra filter is joined with AND, so it can only narrow the set picked by the
                ' foreign keys, never widen it. Example: account A, bank B and an extra condition
                ' return only the bank accounts linked to A and B that also meet the condition.
                filterToUse.AddWithAnd(Filter)
            End If
            ' Paging values go through unchanged. The result is bounded by
            ' maxNumberOfItemsToReturn as well as by the page.
            Return PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterToUse, Nothing, Nothing, Nothing, pageNumber, pageSize)

        End Function

#End Region

#Region "GetMultiAsDataTable"

        ''' <summary>
        ''' Retrieves in a DataTable all entities which match the filter specified, including related entities specified via the relations collection.
        ''' All expressions used in the query have to be bound to tables in the query.
        ''' If no related entities have to be considered in the query, pass Nothing as relations parameter.
        ''' </summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. This will be the max rows being returned.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting order</param>
        ''' <param name="selectFilter">The filter to use as where clause in the elementary query.</param>
        ''' <param name="relations">The set of relations to walk for additional filtering and/or sorting and/or prefetching of related data.</param>
        ''' <param name="pageNumber">Pagenumber of resultset chunk; pass -1 for returning all = resultset not chunked.</param>
        ''' <param name="pageSize">Size of the resultset chunk, pass -1 for returning all = resultset not chunked.</param>
        Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
            ' Nothing is added to the filter here, unlike GetMulti above. The caller's filter and
            ' relations are used as given, so every field in selectFilter must belong to a table
            ' the relations bring into the query.
            Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function

#End Region

#Region "GetMulti for FK relations"

        ''' <summary>
        ''' Retrieves a related collection as well as a filtered collection based on the relation parameter specified.
        ''' This method is helpful if you want to retrieve a certain collection and a related collection in 1 call. The relation specified as the parameter
        ''' is used to specify a relatedcollection, which will be loaded using a subquery. All collections which are about to be loaded have to be
        ''' fetched in this way.
        ''' </summary>
        ''' <param name="containingTransaction">the transaction object.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity data</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting order</param>
        ''' <param name="entityFactoryToUse">The IEntityFactory to use for creating the entities.</param>
        ''' <param name="accountChequeInstance">IEntity to be used for RV: account cheque with this bank account</param>
        ''' <param name="pageNumber">Pagenumber of resultset chunk; pass -1 for returning all = resultset not chunked.</param>
        ''' <param name="pageSize">Size of the resultset chunk; pass -1 for returning all = resultset not chunked.</param>
        Public Overloads Function GetMultiUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, _
            ByVal accountChequeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)

            ' A new relation collection on each call, so joins from one fetch never carry over
            ' into another.
            Dim relations As RelationCollection = New RelationCollection()

            ' First join: bank account to employee salary detail. The salary detail side is
            ' aliased "EmployeeSalaryDetail_".
            relations.Add(BankAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId, "EmployeeSalaryDetail_")
            ' This join starts from the alias set on the line above, so both strings must stay
            ' identical or the join cannot be resolved. The cheque side gets an empty alias, which
            ' lets the un-aliased cheque field in the filter below bind to this join.
            relations.Add(EmployeeSalaryDetailEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

            Dim filtertoUse As IPredicateExpression = New PredicateExpression()
            ' accountChequeInstance must not be Nothing; reading its Fields throws otherwise. The
            ' predicate compares against the value the field holds on the instance at call time,
            ' so edits made to it before the call are what gets queried. Index 2 is positional:
            ' reordering the cheque entity's fields changes which column is compared.
            filtertoUse.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

            ' Join and filter together select the bank accounts that have an employee salary
            ' detail referencing this cheque.
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filtertoUse, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Retrieves a related collection as well as a filtered collection based on the relation parameter specified.
        ''' This method is helpful if you want to retrieve a certain collection and a related collection in 1 call. The relation specified as the parameter
        ''' is used to specify a relatedcollection, which will be loaded using a subquery. All collections which are about to be loaded have to be
        ''' fetched in this way.
        ''' </summary>
        ''' <param name="containingTransaction">the transaction object.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity data</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting order</param>
        ''' <param name="entityFactoryToUse">The IEntityFactory to use for creating the entities.</param>
        ''' <param name="accountChequeInstance">IEntity to be used for RV: account cheque with this bank account</param>
        ''' <param name="prefetchPathToUse">the path object of which the embedded PrefteXX methods to execute during the fetch.</param>
        Public Overloads Function GetMultiUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, _
            ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()

            ' Same two joins and alias rule as the paged overload above.
            relations.Add(BankAccountEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId, "EmployeeSalaryDetail_")
            relations.Add(EmployeeSalaryDetailEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

            Dim filtertoUse As IPredicateExpression = New PredicateExpression()
            ' Same requirements as above: a non-null cheque instance, and a positional field
            ' index.
            filtertoUse.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

            ' This overload takes no page values, so all matching rows up to
            ' maxNumberOfItemsToReturn are fetched. The prefetch path decides which related
            ' entities are loaded with them.
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filtertoUse, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Retrieves a related collection as well as a filtered collection based on the relation parameter specified.
        ''' This method is helpful if you want to retrieve a certain collection and a related collection in 1 call. The relation specified as the parameter
        ''' is used to specify a relatedcollection, which will be loaded using a subquery. All collections which are about to be loaded have to be
        ''' fetched in this way.
        ''' </summary>
        ''' <param name="containingTransaction">the transaction object.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity data</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting order</param>
        ''' <param name="entityFactoryToUse">The IEntityFactory to use for creating the entities.</param>
        ''' <param name="accountChequeInstance">IEntity to be used for RV: account cheque with this bank account</param>
        ''' <param name="pageNumber">Pagenumber of resultset chunk; pass -1 for returning all = resultset not chunked.</param>
        ''' <param name="pageSize">Size of the resultset chunk; pass -1 for returning all = resultset not chunked.</param>
        Public Overloads Function GetMultiUsingAccountChequeCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, _
            ByVal accountChequeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()

            ' Join through withdrawals, aliased "Withdrawal_".
            relations.Add(BankAccountEntityBase.Relations.WithdrawalEntityUsingStrBankAccountId, "Withdrawal_")
            ' Must name the same alias as the line above. The cheque side stays un-aliased so the
            ' filter field binds to it.
            relations.Add(WithdrawalEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "Withdrawal_", String.Empty, JoinHint.None)

            Dim filterToUse As IPredicateExpression = New PredicateExpression()
            ' accountChequeInstance must not be Nothing. The comparison uses the current value of
            ' field index 2, which is positional.
            filterToUse.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

            ' Selects the bank accounts with a withdrawal that references this cheque, paged as
            ' requested.
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterToUse, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Retrieves a related collection as well as a filtered collection based on the relation parameter specified.
        ''' This method is helpful if you want to retrieve a certain collection and a related collection in 1 call. The relation specified as the parameter
        ''' is used to specify a relatedcollection, which will be loaded using a subquery. All collections which are about to be loaded have to be
        ''' fetched in this way.
        ''' </summary>
        ''' <param name="containingTransaction">the transaction object.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity data</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting order</param>
        ''' <param name="entityFactoryToUse">The IEntityFactory to use for creating the entities.</param>
        ''' <param name="accountChequeInstance">IEntity to be used for RV: account cheque with this bank account</param>
        ''' <param name="prefetchPathToUse">the path object of which the embedded PrefteXX methods to execute during the fetch.</param>
        Public Overloads Function GetMultiUsingAccountChequeCollectionViaWithdrawal(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, _
            ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()

            ' Same withdrawal joins and alias rule as the paged overload.
            relations.Add(BankAccountEntityBase.Relations.WithdrawalEntityUsingStrBankAccountId, "Withdrawal_")
            relations.Add(WithdrawalEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "Withdrawal_", String.Empty, JoinHint.None)

            Dim filtertoUse As IPredicateExpression = New PredicateExpression()
            ' Same non-null and positional-index requirements as the paged withdrawal overload.
            filtertoUse.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

            ' No paging here; the prefetch path decides which related entities are loaded with the
            ' result.
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filtertoUse, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Retrieves a related collection as well as a filtered collection based on the relation parameter specified.
        ''' This method is helpful if you want to retrieve a certain collection and a related collection in 1 call. The relation specified as the parameter
        ''' is used to specify a relatedcollection, which will be loaded using a subquery. All collections which are about to be loaded have to be
        ''' fetched in this way.
        ''' </summary>
        ''' <param name="containingTransaction">the transaction object.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity data</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting order</param>
        ''' <param name="entityFactoryToUse">The IEntityFactory to use for creating the entities.</param>
        ''' <param name="accountChequeInstance">IEntity to be used for RV: cheque with this bank account</param>
        ''' <param name="pageNumber">Pagenumber of resultset chunk; pass -1 for returning all = resultset not chunked.</param>
        ''' <param name="pageSize">Size of the resultset chunk; pass -1 for returning all = resultset not chunked.</param>
        Public Overloads Function GetMultiUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, _
            ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()

            ' Join through miscellaneous payments, aliased "MiscellaneousPayment_".
            relations.Add(BankAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrBankAccountId, "MiscellaneousPayment_")
            ' The alias must match the line above exactly. The empty alias on the cheque side lets
            ' the un-aliased filter field bind to this join.
            relations.Add(MiscellaneousPaymentEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

            Dim filtertoUse As IPredicateExpression = New PredicateExpression()
            ' accountChequeInstance must not be Nothing. Field index 2 is read positionally, using
            ' its current value on the instance.
            filtertoUse.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

            ' Selects the bank accounts with a miscellaneous payment that references this cheque.
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filtertoUse, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Retrieves a related collection as well as a filtered collection based on the relation parameter specified.
        ''' This method is helpful if you want to retrieve a certain collection and a related collection in 1 call. The relation specified as the parameter
        ''' is used to specify a relatedcollection, which will be loaded using a subquery. All collections which are about to be loaded have to be
        ''' fetched in this way.
        ''' </summary>
        ''' <param name="containingTransaction">the transaction object.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity data</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting order</param>
        ''' <param name="entityFactoryToUse">The IEntityFactory to use for creating the entities.</param>
        ''' <param name="accountChequeInstance">IEntity to be used for RV: cheque with this bank account</param>
        ''' <param name="prefetchPathToUse">the path object of which the embedded PrefteXX methods to execute during the fetch.</param>
        Public Overloads Function GetMultiUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, _
            ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()

            ' Same miscellaneous payment joins and alias rule as the paged overload.
            relations.Add(BankAccountEntityBase.Relations.MiscellaneousPaymentEntityUsingStrBankAccountId, "MiscellaneousPayment_")
            relations.Add(MiscellaneousPaymentEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

            Dim filtertoUse As IPredicateExpression = New PredicateExpression()
            ' Same non-null and positional-index requirements as the paged overload.
            filtertoUse.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

            ' Fetches every match without paging; related data comes from the prefetch path.
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filtertoUse, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Retrieves a related collection as well as a filtered collection based on the relation parameter specified.
        ''' This method is helpful if you want to retrieve a certain collection and a related collection in 1 call. The relation specified as the parameter
        ''' is used to specify a relatedcollection, which will be loaded using a subquery. All collections which are about to be loaded have to be
        ''' fetched in this way.
        ''' </summary>
        ''' <param name="containingTransaction">the transaction object.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity data</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting order</param>
        ''' <param name="entityFactoryToUse">The IEntityFactory to use for creating the entities.</param>
        ''' <param name="accountChequeInstance">IEntity to be used for RV: cheque with this bank account</param>
        ''' <param name="pageNumber">Pagenumber of resultset chunk; pass -1 for returning all = resultset not chunked.</param>
        ''' <param name="pageSize">Size of the resultset chunk; pass -1 for returning all = resultset not chunked.</param>
        Public Overloads Function GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, _
            ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()

            ' Join through employee payment vouchers, aliased "EmployeePaymentVoucher_".
            relations.Add(BankAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId, "EmployeePaymentVoucher_")
            ' The alias has to repeat the one set above. The cheque side is left un-aliased for
            ' the filter.
            relations.Add(EmployeePaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

            Dim filtertoUse As IPredicateExpression = New PredicateExpression()
            ' accountChequeInstance must not be Nothing. The comparison takes the current value of
            ' its field at index 2.
            filtertoUse.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

            ' Selects the bank accounts with an employee payment voucher that references this
            ' cheque.
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filtertoUse, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Retrieves a related collection as well as a filtered collection based on the relation parameter specified.
        ''' This method is helpful if you want to retrieve a certain collection and a related collection in 1 call. The relation specified as the parameter
        ''' is used to specify a relatedcollection, which will be loaded using a subquery. All collections which are about to be loaded have to be
        ''' fetched in this way.
        ''' </summary>
        ''' <param name="containingTransaction">the transaction object.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity data</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting order</param>
        ''' <param name="entityFactoryToUse">The IEntityFactory to use for creating the entities.</param>
        ''' <param name="accountChequeInstance">IEntity to be used for RV: cheque with this bank account</param>
        ''' <param name="prefetchPathToUse">the path object of which the embedded PrefteXX methods to execute during the fetch.</param>
        Public Overloads Function GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, _
            ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()

            ' Same employee payment voucher joins and alias rule as the paged overload.
            relations.Add(BankAccountEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId, "EmployeePaymentVoucher_")
            relations.Add(EmployeePaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

            Dim filtertoUse As IPredicateExpression = New PredicateExpression()
            ' Same non-null and positional-index requirements as the paged overload.
            filtertoUse.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

            ' No paging; the prefetch path controls which related entities are loaded.
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filtertoUse, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Retrieves a related collection as well as a filtered collection based on the relation parameter specified.
        ''' This method is helpful if you want to retrieve a certain collection and a related collection in 1 call. The relation specified as the parameter
        ''' is used to specify a relatedcollection, which will be loaded using a subquery. All collections which are about to be loaded have to be
        ''' fetched in this way.
        ''' </summary>
        ''' <param name="containingTransaction">the transaction object.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity data</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting order</param>
        ''' <param name="entityFactoryToUse">The IEntityFactory to use for creating the entities.</param>
        ''' <param name="accountChequeInstance">IEntity to be used for RV: cheque with this bank account</param>
        ''' <param name="pageNumber">Pagenumber of resultset chunk; pass -1 for returning all = resultset not chunked.</param>
        ''' <param name="pageSize">Size of the resultset chunk; pass -1 for returning all = resultset not chunked.</param>
        Public Overloads Function GetMultiUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, _
            ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()

            ' Join through vendor payment vouchers, aliased "VendorPaymentVoucher_".
            relations.Add(BankAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankAccountId, "VendorPaymentVoucher_")
            ' Must reuse the alias from the line above. The cheque side stays un-aliased so the
            ' filter field binds to it.
            relations.Add(VendorPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filtertoUse As IPredicateExpression = New PredicateExpression()
            ' accountChequeInstance must not be Nothing. Field index 2 is positional and its
            ' current value is compared.
            filtertoUse.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

            ' Selects the bank accounts with a vendor payment voucher that references this cheque.
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filtertoUse, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Retrieves a related collection as well as a filtered collection based on the relation parameter specified.
        ''' This method is helpful if you want to retrieve a certain collection and a related collection in 1 call. The relation specified as the parameter
        ''' is used to specify a relatedcollection, which will be loaded using a subquery. All collections which are about to be loaded have to be
        ''' fetched in this way.
        ''' </summary>
        ''' <param name="containingTransaction">the transaction object.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity data</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting order</param>
        ''' <param name="entityFactoryToUse">The IEntityFactory to use for creating the entities.</param>
        ''' <param name="accountChequeInstance">IEntity to be used for RV: cheque with this bank account</param>
        ''' <param name="prefetchPathToUse">the path object of which the embedded PrefteXX methods to execute during the fetch.</param>
        Public Overloads Function GetMultiUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, _
            ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()

            ' Same vendor payment voucher joins and alias rule as the paged overload.
            relations.Add(BankAccountEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankAccountId, "VendorPaymentVoucher_")
            relations.Add(VendorPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filtertoUse As IPredicateExpression = New PredicateExpression()
            ' Same non-null and positional-index requirements as the paged overload.
            filtertoUse.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

            ' Fetches every match without paging; related data comes from the prefetch path.
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filtertoUse, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Retrieves a related collection as well as a filtered collection based on the relation parameter specified.
        ''' This method is helpful if you want to retrieve a certain collection and a related collection in 1 call. The relation specified as the parameter
        ''' is used to specify a relatedcollection, which will be loaded using a subquery. All collections which are about to be loaded have to be
        ''' fetched in this way.
        ''' </summary>
        ''' <param name="containingTransaction">the transaction object.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity data</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting order</param>
        ''' <param name="entityFactoryToUse">The IEntityFactory to use for creating the entities.</param>
        ''' <param name="accountChequeInstance">IEntity to be used for RV: cheque with this bank account</param>
        ''' <param name="pageNumber">Pagenumber of resultset chunk; pass -1 for returning all = resultset not chunked.</param>
        ''' <param name="pageSize">Size of the resultset chunk; pass -1 for returning all = resultset not chunked.</param>
        Public Overloads Function GetMultiUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, _
            ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()

            ' Join through customer payment vouchers, aliased "CustomerPaymentVoucher_".
            relations.Add(BankAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId, "CustomerPaymentVoucher_")
            ' The alias must match the line above. The cheque side keeps an empty alias so the
            ' un-aliased filter field binds to it.
            relations.Add(CustomerPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filtertoUse As IPredicateExpression = New PredicateExpression()
            ' accountChequeInstance must not be Nothing. The current value of its field at index 2
            ' is compared, by position.
            filtertoUse.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

            ' Selects the bank accounts with a customer payment voucher that references this
            ' cheque.
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filtertoUse, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Retrieves a related collection as well as a filtered collection based on the relation parameter specified.
        ''' This method is helpful if you want to retrieve a certain collection and a related collection in 1 call. The relation specified as the parameter
        ''' is used to specify a relatedcollection, which will be loaded using a subquery. All collections which are about to be loaded have to be
        ''' fetched in this way.
        ''' </summary>
        ''' <param name="containingTransaction">the transaction object.</param>
        ''' <param name="collectionToFill">Collection to fill with the entity data</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting order</param>
        ''' <param name="entityFactoryToUse">The IEntityFactory to use for creating the entities.</param>
        ''' <param name="accountChequeInstance">IEntity to be used for RV: cheque with this bank account</param>
        ''' <param name="prefetchPathToUse">the path object of which the embedded PrefteXX methods to execute during the fetch.</param>
        Public Overloads Function GetMultiUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, _
            ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)

            Dim relations As RelationCollection = New RelationCollection()

            ' Same customer payment voucher joins and alias rule as the paged overload.
            relations.Add(BankAccountEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId, "CustomerPaymentVoucher_")
            relations.Add(CustomerPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filtertoUse As IPredicateExpression = New PredicateExpression()
            ' Same non-null and positional-index requirements as the paged overload.
            filtertoUse.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

            ' No paging here; the prefetch path decides which related entities are loaded with the
            ' result.
            Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filtertoUse, relations, prefetchPathToUse)
        End Function

#End Region

    End Class

End Namespace
