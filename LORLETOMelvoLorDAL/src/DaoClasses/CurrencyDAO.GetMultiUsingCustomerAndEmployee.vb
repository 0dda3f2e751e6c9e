' Fetches Currency entities reachable from a given customer, employee or debit memo purpose
' through an intermediate table: customer debit memos, payment vouchers or credit memos, or
' employee payment vouchers, salary details or deductions. Each method takes the same path. It
' builds a two-step join from Currency to the intermediate entity and on to the owner entity, then
' adds one equality predicate on the owner's key field. It hands the collection, sort, factory,
' filter and joins to the inherited GetMulti and returns its Boolean. Most relationships come as a
' pair of overloads that differ only in their last arguments: one passes a page number and page
' size, the other a prefetch path. No state is shared between methods; each call builds its own
' relations and filter.
Imports System
Imports System.Data.Common
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace DaoClasses
Partial Public Class CurrencyDAO
    Inherits DaoBase

#Region "Included code"

#End Region

#Region "Class Code"
#Region "Generated Code"

    ''' <summary>
    ''' Fills collectionToFill with the currencies used on any CustomerDebitMemo row that belongs to
    ''' customerInstance, loading the related entities named by prefetchPathToUse. Example: if
    ''' customerInstance has StrCustomerId "C1", the selected rows are Currency rows whose
    ''' StrCurrencyId matches a debit memo whose StrCustomerId is "C1".
    ''' </summary>
    Public Overloads Function GetMultiUsingCustomerCollectionViaCustomerDebitMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

        Dim selectFilters As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
        Dim relations As New RelationCollection()
        ' The first join links Currency to CustomerDebitMemo on StrCurrencyId and gives the debit
        ' memo side the alias CustomerDebitMemo_.
        relations.Add(CurrencyEntityBase.Relations.CustomerDebitMemoEntityUsingStrCurrencyId, "CustomerDebitMemo_")
        ' This join must start from that same alias so that both joins run through one debit memo
        ' row. The customer end gets no alias, which lets the filter below use customerInstance's
        ' field without an alias and still bind to this joined customer table.
        relations.Add(CustomerDebitMemoEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerDebitMemo_", String.Empty, JoinHint.None)

        Dim mainFilter As IPredicateExpression = New PredicateExpression()
        ' With no value argument, the predicate compares against the value the field currently
        ' holds, so customerInstance must already carry its StrCustomerId. Passing Nothing fails
        ' at the Fields access, before any query runs.
        mainFilter.Add(New FieldCompareValuePredicate(customerInstance.Fields(CustomerFieldIndex.StrCustomerId), ComparisonOperator.Equal))

        ' The base GetMulti runs the query with containingTransaction and reports its outcome as
        ' this method's Boolean result.
        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, mainFilter, relations, prefetchPathToUse)
    End Function

    ''' <summary>
    ''' Paged form of the customer payment voucher lookup. The base class receives pageNumber and
    ''' pageSize in place of a prefetch path, so only one page of matching currencies is loaded and
    ''' no related entities are prefetched.
    ''' </summary>
    Public Overloads Function GetMultiUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

        Dim selectFilters As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
        Dim relations As New RelationCollection()
        ' Currency is joined to CustomerPaymentVoucher on StrCurrencyId, with the voucher aliased
        ' CustomerPaymentVoucher_. The next line reuses that alias as its start so the customer
        ' join hangs off the same voucher.
        relations.Add(CurrencyEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId, "CustomerPaymentVoucher_")
        relations.Add(CustomerPaymentVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

        Dim mainFilter As IPredicateExpression = New PredicateExpression()
        ' The owner key is the only condition, so a customer with no payment vouchers yields no
        ' currencies.
        mainFilter.Add(New FieldCompareValuePredicate(customerInstance.Fields(CustomerFieldIndex.StrCustomerId), ComparisonOperator.Equal))

        ' Paging is applied to the joined, filtered and sorted result, so sortClauses decides
        ' which currencies land on each page.
        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, mainFilter, relations, pageNumber, pageSize)
    End Function

    ''' <summary>
    ''' Builds the same join and filter as the paged overload above; only the final argument
    ''' differs, letting the caller prefetch related entities instead of paging.
    ''' </summary>
    Public Overloads Function GetMultiUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

        Dim selectFilters As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
        Dim relations As New RelationCollection()
        relations.Add(CurrencyEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId, "CustomerPaymentVoucher_")
        relations.Add(CustomerPaymentVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

        Dim mainFilter As IPredicateExpression = New PredicateExpression()
        mainFilter.Add(New FieldCompareValuePredicate(customerInstance.Fields(CustomerFieldIndex.StrCustomerId), ComparisonOperator.Equal))

        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, mainFilter, relations, prefetchPathToUse)
    End Function

    ''' <summary>
    ''' Paged lookup of the currencies used on credit memos of customerInstance, following the same
    ''' two-join pattern through an alias named after the intermediate entity.
    ''' </summary>
    Public Overloads Function GetMultiUsingCustomerCollectionViaCustomerCreditMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

        Dim selectFilters As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
        Dim relations As New RelationCollection()
        ' The alias string here and on the next line must stay identical. If they differ, the
        ' second join no longer starts from the credit memo table joined here.
        relations.Add(CurrencyEntityBase.Relations.CustomerCreditMemoEntityUsingStrCurrencyId, "CustomerCreditMemo_")
        relations.Add(CustomerCreditMemoEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerCreditMemo_", String.Empty, JoinHint.None)

        Dim mainFilter As IPredicateExpression = New PredicateExpression()
        mainFilter.Add(New FieldCompareValuePredicate(customerInstance.Fields(CustomerFieldIndex.StrCustomerId), ComparisonOperator.Equal))

        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, mainFilter, relations, pageNumber, pageSize)
    End Function

    ''' <summary>
    ''' Prefetch form of the credit memo lookup; apart from the last argument it builds the same
    ''' relations and filter as the paged overload.
    ''' </summary>
    Public Overloads Function GetMultiUsingCustomerCollectionViaCustomerCreditMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

        Dim selectFilters As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
        Dim relations As New RelationCollection()
        relations.Add(CurrencyEntityBase.Relations.CustomerCreditMemoEntityUsingStrCurrencyId, "CustomerCreditMemo_")
        relations.Add(CustomerCreditMemoEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerCreditMemo_", String.Empty, JoinHint.None)

        Dim mainFilter As IPredicateExpression = New PredicateExpression()
        mainFilter.Add(New FieldCompareValuePredicate(customerInstance.Fields(CustomerFieldIndex.StrCustomerId), ComparisonOperator.Equal))

        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, mainFilter, relations, prefetchPathToUse)
    End Function


    ''' <summary>
    ''' Here the owner is a debit memo purpose rather than a customer. The currencies returned are
    ''' those used on any customer debit memo that carries the given StrDebitMemoPurposeId, one page
    ''' at a time.
    ''' </summary>
    Public Overloads Function GetMultiUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal debitMemoPurposeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

        Dim selectFilters As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
        Dim relations As New RelationCollection()
        relations.Add(CurrencyEntityBase.Relations.CustomerDebitMemoEntityUsingStrCurrencyId, "CustomerDebitMemo_")
        ' The second step goes from the aliased debit memo to DebitMemoPurpose on
        ' StrDebitMemoPurposeId, reusing the CustomerDebitMemo_ alias as in the customer lookup.
        relations.Add(CustomerDebitMemoEntityBase.Relations.DebitMemoPurposeEntityUsingStrDebitMemoPurposeId, "CustomerDebitMemo_", String.Empty, JoinHint.None)

        Dim mainFilter As IPredicateExpression = New PredicateExpression()
        ' The filter reads the purpose's key from debitMemoPurposeInstance, so that entity must
        ' have its StrDebitMemoPurposeId set before the call.
        mainFilter.Add(New FieldCompareValuePredicate(debitMemoPurposeInstance.Fields(DebitMemoPurposeFieldIndex.StrDebitMemoPurposeId), ComparisonOperator.Equal))

        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, mainFilter, relations, pageNumber, pageSize)
    End Function

    ''' <summary>
    ''' Prefetch form of the debit memo purpose lookup, with the same joins and key filter.
    ''' </summary>
    Public Overloads Function GetMultiUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal debitMemoPurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

        Dim selectFilters As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
        Dim relations As New RelationCollection()
        relations.Add(CurrencyEntityBase.Relations.CustomerDebitMemoEntityUsingStrCurrencyId, "CustomerDebitMemo_")
        relations.Add(CustomerDebitMemoEntityBase.Relations.DebitMemoPurposeEntityUsingStrDebitMemoPurposeId, "CustomerDebitMemo_", String.Empty, JoinHint.None)

        Dim mainFilter As IPredicateExpression = New PredicateExpression()
        mainFilter.Add(New FieldCompareValuePredicate(debitMemoPurposeInstance.Fields(DebitMemoPurposeFieldIndex.StrDebitMemoPurposeId), ComparisonOperator.Equal))

        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, mainFilter, relations, prefetchPathToUse)
    End Function


    ''' <summary>
    ''' The employee-side lookups start here. They join through employee tables and filter on
    ''' StrEmployeeId instead of a customer key. This overload returns one page of the currencies
    ''' used on payment vouchers of employeeInstance.
    ''' </summary>
    Public Overloads Function GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

        Dim selectFilters As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
        Dim relations As New RelationCollection()
        ' The employee voucher alias differs from the customer voucher alias above, and each
        ' method builds its own RelationCollection, so each query carries only its own pair of
        ' joins.
        relations.Add(CurrencyEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId, "EmployeePaymentVoucher_")
        relations.Add(EmployeePaymentVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

        Dim mainFilter As IPredicateExpression = New PredicateExpression()
        ' Example: an employee with StrEmployeeId "E7" gets each currency that appears on at least
        ' one of that employee's payment vouchers.
        mainFilter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))

        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, mainFilter, relations, pageNumber, pageSize)
    End Function

    ''' <summary>
    ''' Prefetch form of the employee payment voucher lookup.
    ''' </summary>
    Public Overloads Function GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

        Dim selectFilters As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
        Dim relations As New RelationCollection()
        relations.Add(CurrencyEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId, "EmployeePaymentVoucher_")
        relations.Add(EmployeePaymentVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

        Dim mainFilter As IPredicateExpression = New PredicateExpression()
        mainFilter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))

        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, mainFilter, relations, prefetchPathToUse)
    End Function


    ''' <summary>
    ''' Paged lookup through EmployeeSalaryDetail, returning the currencies in which any salary
    ''' detail row of employeeInstance is recorded.
    ''' </summary>
    Public Overloads Function GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

        Dim selectFilters As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
        Dim relations As New RelationCollection()
        ' The join from Currency to EmployeeSalaryDetail uses StrCurrencyId, the same key name
        ' used on every intermediate table in this class.
        relations.Add(CurrencyEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId, "EmployeeSalaryDetail_")
        relations.Add(EmployeeSalaryDetailEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

        Dim mainFilter As IPredicateExpression = New PredicateExpression()
        mainFilter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))

        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, mainFilter, relations, pageNumber, pageSize)
    End Function

    ''' <summary>
    ''' Prefetch form of the salary detail lookup, with the same joins and filter.
    ''' </summary>
    Public Overloads Function GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

        Dim selectFilters As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
        Dim relations As New RelationCollection()
        relations.Add(CurrencyEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId, "EmployeeSalaryDetail_")
        relations.Add(EmployeeSalaryDetailEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

        Dim mainFilter As IPredicateExpression = New PredicateExpression()
        mainFilter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))

        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, mainFilter, relations, prefetchPathToUse)
    End Function


    ''' <summary>
    ''' Paged lookup through EmployeeDeduction, returning the currencies used on deductions of
    ''' employeeInstance.
    ''' </summary>
    Public Overloads Function GetMultiUsingEmployeeCollectionViaEmployeeDeduction(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

        Dim selectFilters As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
        Dim relations As New RelationCollection()
        ' As in the other methods, the intermediate table is aliased so that the next relation can
        ' name it as its starting side.
        relations.Add(CurrencyEntityBase.Relations.EmployeeDeductionEntityUsingStrCurrencyId, "EmployeeDeduction_")
        relations.Add(EmployeeDeductionEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeDeduction_", String.Empty, JoinHint.None)

        Dim mainFilter As IPredicateExpression = New PredicateExpression()
        mainFilter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))

        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, mainFilter, relations, pageNumber, pageSize)
    End Function

    ''' <summary>
    ''' Prefetch form of the deduction lookup.
    ''' </summary>
    Public Overloads Function GetMultiUsingEmployeeCollectionViaEmployeeDeduction(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

        Dim selectFilters As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
        Dim relations As New RelationCollection()
        relations.Add(CurrencyEntityBase.Relations.EmployeeDeductionEntityUsingStrCurrencyId, "EmployeeDeduction_")
        relations.Add(EmployeeDeductionEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeDeduction_", String.Empty, JoinHint.None)

        Dim mainFilter As IPredicateExpression = New PredicateExpression()
        ' Only the StrEmployeeId value on employeeInstance is used; no other field of that entity
        ' affects the query.
        mainFilter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(EmployeeFieldIndex.StrEmployeeId), ComparisonOperator.Equal))

        ' The Boolean result comes straight from the base class; this method adds no handling of
        ' its own around the fetch.
        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, mainFilter, relations, prefetchPathToUse)
    End Function

#End Region

#Region "Custom DAO Code"


#End Region

#End Region

End Class
End Namespace
