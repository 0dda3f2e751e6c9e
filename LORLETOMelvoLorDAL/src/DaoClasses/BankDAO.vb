' Loads Bank entities into a caller-supplied collection. It walks from Bank through one
' intermediate voucher or revenue table to a second entity, and keeps only the banks whose joined
' row matches a value taken from one field of a given instance of that second entity. Every lookup
' builds a two-hop RelationCollection. The first hop aliases the intermediate table, and the
' second hop starts from that alias and leaves the end entity unaliased. One equality predicate is
' then built from a fixed field index of the passed instance. Each lookup exists as a pair: one
' overload forwards a page number and page size to the inherited GetMulti, and the other forwards
' a prefetch path instead. The public constructor binds the class to the Access query engine and
' the BankEntity factory. Connection and data-adapter creation are handed to DbUtils, so the
' transaction a caller passes in reaches that helper unchanged.
Option Explicit On
Option Strict On

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace DaoClasses

    ''' <summary>
    ''' Inherits all query execution, entity materialisation and paging from DaoBase. This class
    ''' contributes three things: the constructor arguments, the relation and predicate setup for
    ''' each bank lookup, and the two overrides that route connection and adapter creation to
    ''' DbUtils. Any new lookup should follow the same three steps: build relations, build the
    ''' filter, call MyBase.GetMulti.
    ''' </summary>
    Public Class BankDAO
        Inherits DaoBase
        ''' <summary>
        ''' Parameterless constructor used by ordinary callers. It always supplies the singleton
        ''' inheritance provider, a new Access DynamicQueryEngine, no inheritance hierarchy, the
        ''' entity name "BankEntity" and a new BankEntityFactory. The SQL produced by every lookup
        ''' below is therefore generated by that Access engine unless the Friend constructor is used
        ''' instead.
        ''' </summary>
        Public Sub New()
            ' The entity name string and the factory both identify the Bank entity and are passed
            ' side by side, so they should be changed as a pair. InheritanceHierarchyType.None
            ' tells the base that Bank has no subtype hierarchy to account for when building
            ' queries.
            MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "BankEntity", New LORLETO.MelvoLor.DAL.FactoryClasses.BankEntityFactory())
        End Sub
        ''' <summary>
        ''' Friend overload that lets code inside the same assembly supply its own inheritance
        ''' provider, query engine, hierarchy type, entity name and factory. It forwards all five
        ''' unchanged to DaoBase, with no defaults or checks of its own.
        ''' </summary>
        Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
            MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
        End Sub

        ''' <summary>
        ''' Returns banks as a DataTable rather than as entity objects. The sort, filter, relations,
        ''' row cap and paging arguments are forwarded untouched to
        ''' PerformGetMultiAsDataTableAction. Because it is Overridable, a subclass can replace this
        ''' path without touching the entity-collection lookups below.
        ''' </summary>
        Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
            Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Fills collectionToFill with banks that reach an Account through PaymentVoucher rows,
        ''' keeping those whose Account side matches accountInstance. Only the page selected by
        ''' pageNumber and pageSize is fetched. The Boolean result is whatever the inherited
        ''' GetMulti reports.
        ''' </summary>
        Public Function GetMultiUsingAccountCollectionViaPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            ' First hop: Bank joined to PaymentVoucher through the bank relation, with the
            ' PaymentVoucher side named "PaymentVoucher_". The next Add must name the same alias
            ' as its start, or the two joins would not chain into one path.
            relations.Add(BankEntityBase.Relations.PaymentVoucherEntityUsingStrBankId, "PaymentVoucher_")
            ' Second hop: starts from the aliased PaymentVoucher and reaches Account, leaving
            ' Account unaliased with String.Empty. JoinHint.None keeps the relation's default join
            ' type instead of forcing a left or right join.
            relations.Add(PaymentVoucherEntityBase.Relations.AccountEntityUsingStrAccountId, "PaymentVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' The two-argument predicate takes its comparison value from the field itself, so the
            ' value currently held at index 1 of accountInstance is what filters. For example, if
            ' that field holds "A1", only banks joined to an Account row whose matching column
            ' equals "A1" survive. A Nothing accountInstance fails here, before any query runs.
            filter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

            ' Passing pageNumber and pageSize selects the paging overload of GetMulti. For
            ' example, pageNumber 3 with pageSize 25 asks for the third block of 25 banks after
            ' sortClauses have ordered them.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch twin of the paged PaymentVoucher/Account lookup. It builds the identical join
        ''' path and filter but gives the base prefetchPathToUse in place of paging, so entities
        ''' related to each loaded bank can be fetched along with it.
        ''' </summary>
        Public Function GetMultiUsingAccountCollectionViaPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            ' These relations and the filter below repeat the paged overload exactly. A change to
            ' the join path or the field index in one overload must be copied to the other, or the
            ' two would return different banks for the same account.
            relations.Add(BankEntityBase.Relations.PaymentVoucherEntityUsingStrBankId, "PaymentVoucher_")
            relations.Add(PaymentVoucherEntityBase.Relations.AccountEntityUsingStrAccountId, "PaymentVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

            ' In this overload the prefetch path occupies the argument slot where the paged
            ' version passes pageNumber and pageSize. The base decides the rest.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Same shape as the PaymentVoucher account lookup, but the intermediate table is
        ''' ReceiptVoucher. A bank is kept when one of its ReceiptVoucher rows links to an Account
        ''' whose field matches index 1 of accountInstance. The result is paged by pageNumber and
        ''' pageSize.
        ''' </summary>
        Public Function GetMultiUsingAccountCollectionViaReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            ' The alias "ReceiptVoucher_" is given to the intermediate table here and must be
            ' repeated as the start alias of the next relation.
            relations.Add(BankEntityBase.Relations.ReceiptVoucherEntityUsingStrBankId, "ReceiptVoucher_")
            relations.Add(ReceiptVoucherEntityBase.Relations.AccountEntityUsingStrAccountId, "ReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Field index 1 of accountInstance is used, the same index the PaymentVoucher variant
            ' uses for Account. Only equality is tested, so a bank linked through several matching
            ' receipt vouchers qualifies through each of them.
            filter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the ReceiptVoucher/Account lookup. The relations and predicate
        ''' match the paged overload, and only the last argument to GetMulti differs.
        ''' </summary>
        Public Function GetMultiUsingAccountCollectionViaReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.ReceiptVoucherEntityUsingStrBankId, "ReceiptVoucher_")
            ' Account stays unaliased in the second hop. The predicate built from accountInstance
            ' therefore targets the Account joined here, not a separately aliased copy.
            relations.Add(ReceiptVoucherEntityBase.Relations.AccountEntityUsingStrAccountId, "ReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Finds banks linked to an Account through the BankAccount table. It is the only Account
        ''' route here whose intermediate table is not a voucher. Matching again uses field index 1
        ''' of accountInstance, with paging applied by the base.
        ''' </summary>
        Public Function GetMultiUsingAccountCollectionViaBankAccount(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            ' Bank to BankAccount on the bank relation, with "BankAccount_" naming the
            ' intermediate side. This is the alias the Account hop below starts from.
            relations.Add(BankEntityBase.Relations.BankAccountEntityUsingStrBankId, "BankAccount_")
            relations.Add(BankAccountEntityBase.Relations.AccountEntityUsingStrAccountId, "BankAccount_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Equality on index 1 of accountInstance. If that field has never been set on the
            ' instance, the comparison uses whatever value the field holds when the predicate is
            ' built.
            filter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch version of the BankAccount/Account route. Any prefetch path given is applied to
        ''' the banks loaded through this join, and the filter is unchanged from the paged version.
        ''' </summary>
        Public Function GetMultiUsingAccountCollectionViaBankAccount(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.BankAccountEntityUsingStrBankId, "BankAccount_")
            ' The second relation reuses "BankAccount_" as its start alias, which ties this hop to
            ' the table joined just above.
            relations.Add(BankAccountEntityBase.Relations.AccountEntityUsingStrAccountId, "BankAccount_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Finds banks whose VendorPaymentVoucher rows reference an AccountCheque matching
        ''' accountChequeInstance, returned a page at a time. Unlike the Account lookups, the filter
        ''' here reads field index 2 of the passed instance.
        ''' </summary>
        Public Function GetMultiUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            ' First hop names VendorPaymentVoucher "VendorPaymentVoucher_". Several other lookups
            ' in this class start from the same relation and alias and differ only in their second
            ' hop.
            relations.Add(BankEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankId, "VendorPaymentVoucher_")
            ' The second hop goes from the aliased VendorPaymentVoucher to AccountCheque through
            ' the cheque relation, with AccountCheque left unaliased.
            relations.Add(VendorPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Index 2, not 1, is read from accountChequeInstance. Changing the index would filter
            ' on a different field of the cheque entity and silently change which banks match.
            filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the VendorPaymentVoucher/AccountCheque lookup. It keeps the same
        ''' two hops and the index-2 equality filter.
        ''' </summary>
        Public Function GetMultiUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankId, "VendorPaymentVoucher_")
            relations.Add(VendorPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' As in the paged twin, the comparison value is taken from field 2 of
            ' accountChequeInstance at the moment this predicate is built. Later changes to the
            ' instance do not affect a call already in progress.
            filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks that appear on CustomerReceiptVoucher rows whose BankAccount side matches
        ''' bankAccountInstance. All BankAccount lookups in this class filter on field index 2 of
        ''' the instance.
        ''' </summary>
        Public Function GetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            ' Joins Bank to CustomerReceiptVoucher and aliases the voucher
            ' "CustomerReceiptVoucher_". The same relation and alias open the CashAccount,
            ' Currency, Customer and PaymentType lookups through this voucher.
            relations.Add(BankEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankId, "CustomerReceiptVoucher_")
            ' Continues from the aliased CustomerReceiptVoucher to BankAccount. This hop is what
            ' separates this lookup from the CashAccount one, which takes a different relation
            ' from the same voucher.
            relations.Add(CustomerReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Equality on bankAccountInstance field 2. Because the WHERE clause requires this
            ' equality on the end table, a bank with no linked voucher cannot satisfy it, whatever
            ' join type is used.
            filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the CustomerReceiptVoucher/BankAccount lookup. The relation pair
        ''' and filter are identical to the paged overload.
        ''' </summary>
        Public Function GetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankId, "CustomerReceiptVoucher_")
            relations.Add(CustomerReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

            ' The prefetch path passes through untouched. Nothing in this class checks that it
            ' starts at Bank, so its validity is left to the base.
            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks linked through MiscellaneousRevenue rows to a BankAccount that matches
        ''' bankAccountInstance on field index 2.
        ''' </summary>
        Public Function GetMultiUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            ' "MiscellaneousRevenue_" aliases the revenue table. The BankAccount hop below must
            ' start from exactly this string.
            relations.Add(BankEntityBase.Relations.MiscellaneousRevenueEntityUsingStrBankId, "MiscellaneousRevenue_")
            relations.Add(MiscellaneousRevenueEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Uses the same field index as the other BankAccount routes, so a single
            ' bankAccountInstance filters consistently whichever intermediate table is chosen.
            filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch twin of the MiscellaneousRevenue/BankAccount lookup. It uses the same joins and
        ''' filter and hands the prefetch path to the base.
        ''' </summary>
        Public Function GetMultiUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.MiscellaneousRevenueEntityUsingStrBankId, "MiscellaneousRevenue_")
            ' BankAccount is joined unaliased from the aliased revenue table, matching how the
            ' filter field is built.
            relations.Add(MiscellaneousRevenueEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks whose VendorPaymentVoucher rows reference a BankAccount equal on field 2 to
        ''' bankAccountInstance. It shares its first hop with the AccountCheque, CashAccount,
        ''' PaymentType and Vendor lookups.
        ''' </summary>
        Public Function GetMultiUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankId, "VendorPaymentVoucher_")
            ' Only this second relation differs from the AccountCheque variant. It follows the
            ' voucher's bank-account relation instead of its cheque relation.
            relations.Add(VendorPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Field 2 of bankAccountInstance is compared for equality. A Nothing instance throws
            ' here, before GetMulti is reached.
            filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the VendorPaymentVoucher/BankAccount lookup. Its relations and
        ''' filter are identical to the paged form.
        ''' </summary>
        Public Function GetMultiUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankId, "VendorPaymentVoucher_")
            ' The start alias "VendorPaymentVoucher_" must equal the end alias chosen one line
            ' above, or the two joins would not chain.
            relations.Add(VendorPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks linked through VendorReceiptVoucher rows to a BankAccount matching
        ''' bankAccountInstance on field index 2.
        ''' </summary>
        Public Function GetMultiUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            ' Aliases VendorReceiptVoucher as "VendorReceiptVoucher_". This alias also opens the
            ' CashAccount, PaymentType and Vendor lookups through this voucher.
            relations.Add(BankEntityBase.Relations.VendorReceiptVoucherEntityUsingStrBankId, "VendorReceiptVoucher_")
            relations.Add(VendorReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' The equality test on field 2 is the only filter applied. Any caller-side narrowing,
            ' such as by date, would have to be added to this predicate expression before the
            ' return.
            filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the VendorReceiptVoucher/BankAccount lookup, with the same two
        ''' hops and index-2 filter.
        ''' </summary>
        Public Function GetMultiUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.VendorReceiptVoucherEntityUsingStrBankId, "VendorReceiptVoucher_")
            ' BankAccount is reached from the aliased voucher and left unaliased, keeping the
            ' filter and the joined table in agreement.
            relations.Add(VendorReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks linked through EmployeeReceiptVoucher rows to a BankAccount matching
        ''' bankAccountInstance on field index 2.
        ''' </summary>
        Public Function GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            ' Aliases EmployeeReceiptVoucher as "EmployeeReceiptVoucher_". This voucher has the
            ' most second hops in the class: BankAccount, CashAccount, Currency, Employee,
            ' EmployeePurpose and PaymentType.
            relations.Add(BankEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankId, "EmployeeReceiptVoucher_")
            relations.Add(EmployeeReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Filter value comes from field 2 of bankAccountInstance. If that field holds "B7",
            ' only banks joined through an employee receipt voucher to a BankAccount row with "B7"
            ' in that column are returned.
            filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the EmployeeReceiptVoucher/BankAccount lookup. It differs from
        ''' the paged form only in its final GetMulti argument.
        ''' </summary>
        Public Function GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankId, "EmployeeReceiptVoucher_")
            ' The second hop must start at "EmployeeReceiptVoucher_". Using String.Empty there
            ' instead would detach it from the voucher joined above.
            relations.Add(EmployeeReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks linked through EmployeeReceiptVoucher rows to a CashAccount matching
        ''' cashAccountInstance. All CashAccount routes read field index 2 of the instance.
        ''' </summary>
        Public Function GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankId, "EmployeeReceiptVoucher_")
            ' Takes the voucher's cash-account relation rather than its bank-account relation.
            ' This is the only difference from the BankAccount lookup above.
            relations.Add(EmployeeReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Equality on cashAccountInstance field 2. The index matches the one used for
            ' BankAccount, but it refers to a different entity's field list.
            filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the EmployeeReceiptVoucher/CashAccount lookup, with the same
        ''' relations and filter.
        ''' </summary>
        Public Function GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankId, "EmployeeReceiptVoucher_")
            ' CashAccount is left unaliased so that it is the table the predicate on
            ' cashAccountInstance resolves against.
            relations.Add(EmployeeReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks that reach a CashAccount through MiscellaneousRevenue rows, keeping those
        ''' equal on field 2 to cashAccountInstance.
        ''' </summary>
        Public Function GetMultiUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.MiscellaneousRevenueEntityUsingStrBankId, "MiscellaneousRevenue_")
            ' From the aliased revenue table to CashAccount. The first hop is shared with the
            ' BankAccount, Currency and PaymentType revenue lookups.
            relations.Add(MiscellaneousRevenueEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Single equality predicate. No other condition limits which revenue rows count, so
            ' any matching row links its bank into the result.
            filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the MiscellaneousRevenue/CashAccount lookup.
        ''' </summary>
        Public Function GetMultiUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.MiscellaneousRevenueEntityUsingStrBankId, "MiscellaneousRevenue_")
            ' The second relation chains from "MiscellaneousRevenue_". Keeping the alias strings
            ' identical is what makes the two Adds one join path.
            relations.Add(MiscellaneousRevenueEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks that reach a CashAccount through VendorReceiptVoucher rows, matching field 2
        ''' of cashAccountInstance.
        ''' </summary>
        Public Function GetMultiUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.VendorReceiptVoucherEntityUsingStrBankId, "VendorReceiptVoucher_")
            ' Follows the voucher's cash-account relation from the "VendorReceiptVoucher_" alias.
            relations.Add(VendorReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Equality on field 2 of cashAccountInstance, read when this predicate is constructed.
            filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the VendorReceiptVoucher/CashAccount lookup, identical apart
        ''' from the argument passed to GetMulti.
        ''' </summary>
        Public Function GetMultiUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.VendorReceiptVoucherEntityUsingStrBankId, "VendorReceiptVoucher_")
            ' CashAccount stays unaliased here, as in every second hop of this class.
            relations.Add(VendorReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks reached through CustomerReceiptVoucher rows whose CashAccount side equals
        ''' cashAccountInstance on field 2.
        ''' </summary>
        Public Function GetMultiUsingCashAccountCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankId, "CustomerReceiptVoucher_")
            ' Uses the customer voucher's cash-account relation, starting at
            ' "CustomerReceiptVoucher_".
            relations.Add(CustomerReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' The filter reads index 2 of cashAccountInstance. Pointing it at another index would
            ' compare a different field of CashAccount.
            filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the CustomerReceiptVoucher/CashAccount lookup.
        ''' </summary>
        Public Function GetMultiUsingCashAccountCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankId, "CustomerReceiptVoucher_")
            ' Same relation pair as the paged form. Both must be edited together to keep the
            ' overloads consistent.
            relations.Add(CustomerReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks reached through VendorPaymentVoucher rows whose CashAccount side equals
        ''' cashAccountInstance on field 2.
        ''' </summary>
        Public Function GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankId, "VendorPaymentVoucher_")
            ' Follows the vendor payment voucher's cash-account relation from the shared
            ' "VendorPaymentVoucher_" alias.
            relations.Add(VendorPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Equality on cashAccountInstance field 2, the only condition in the WHERE clause
            ' besides the join conditions.
            filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the VendorPaymentVoucher/CashAccount lookup.
        ''' </summary>
        Public Function GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankId, "VendorPaymentVoucher_")
            ' The chained alias and the unaliased CashAccount mirror the paged overload exactly.
            relations.Add(VendorPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(cashAccountInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks linked through ReceiptVoucher rows to a Currency matching currencyInstance.
        ''' Currency routes compare field index 1, not 2.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.ReceiptVoucherEntityUsingStrBankId, "ReceiptVoucher_")
            ' The second hop takes ReceiptVoucher's currency relation from the "ReceiptVoucher_"
            ' alias. The Account lookup through this voucher takes the account relation instead.
            relations.Add(ReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "ReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Field 1 of currencyInstance supplies the value. For example, if it holds "EUR", only
            ' banks tied by a receipt voucher to a Currency row with "EUR" in that column are
            ' kept.
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the ReceiptVoucher/Currency lookup, sharing its joins and
        ''' filter.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.ReceiptVoucherEntityUsingStrBankId, "ReceiptVoucher_")
            ' Currency is the unaliased end of the path, so the currencyInstance predicate
            ' resolves against it.
            relations.Add(ReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "ReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks linked through PaymentVoucher rows to a Currency matching currencyInstance
        ''' on field 1.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.PaymentVoucherEntityUsingStrBankId, "PaymentVoucher_")
            ' PaymentVoucher's currency relation, chained from "PaymentVoucher_". The first hop is
            ' shared with the PaymentVoucher/Account lookup.
            relations.Add(PaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PaymentVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Equality on field 1 of currencyInstance. Passing an instance of a different entity
            ' type would still build a predicate, but on that entity's field 1.
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the PaymentVoucher/Currency lookup.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.PaymentVoucherEntityUsingStrBankId, "PaymentVoucher_")
            ' Alias chaining and the empty end alias repeat the paged overload.
            relations.Add(PaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PaymentVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks linked through EmployeeReceiptVoucher rows to a Currency matching field 1 of
        ''' currencyInstance.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankId, "EmployeeReceiptVoucher_")
            ' EmployeeReceiptVoucher's currency relation, chained from the
            ' "EmployeeReceiptVoucher_" alias.
            relations.Add(EmployeeReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' The comparison value is taken from currencyInstance field 1 as it stands when this
            ' line runs.
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the EmployeeReceiptVoucher/Currency lookup.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankId, "EmployeeReceiptVoucher_")
            ' The second hop matches the paged overload and must stay that way for both to agree.
            relations.Add(EmployeeReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks linked through MiscellaneousRevenue rows to a Currency matching field 1 of
        ''' currencyInstance.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.MiscellaneousRevenueEntityUsingStrBankId, "MiscellaneousRevenue_")
            ' MiscellaneousRevenue's currency relation from the "MiscellaneousRevenue_" alias,
            ' leaving Currency unaliased.
            relations.Add(MiscellaneousRevenueEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Equality on currencyInstance field 1, consistent with every other Currency route in
            ' this class.
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the MiscellaneousRevenue/Currency lookup.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.MiscellaneousRevenueEntityUsingStrBankId, "MiscellaneousRevenue_")
            ' The same alias pair as the paged form keeps the two joins chained.
            relations.Add(MiscellaneousRevenueEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks linked through CustomerReceiptVoucher rows to a Currency matching field 1 of
        ''' currencyInstance.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankId, "CustomerReceiptVoucher_")
            ' CustomerReceiptVoucher's currency relation, chained from "CustomerReceiptVoucher_".
            relations.Add(CustomerReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Field 1 of currencyInstance is compared with equality only, so partial or range
            ' matches are not possible through this method.
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the CustomerReceiptVoucher/Currency lookup.
        ''' </summary>
        Public Function GetMultiUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankId, "CustomerReceiptVoucher_")
            ' The relation and alias are identical to the paged overload.
            relations.Add(CustomerReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(currencyInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks reached through CustomerReceiptVoucher rows whose Customer side matches
        ''' customerInstance on field index 1. It is the only Customer route in this class.
        ''' </summary>
        Public Function GetMultiUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankId, "CustomerReceiptVoucher_")
            ' Uses the customer voucher's customer relation from the shared
            ' "CustomerReceiptVoucher_" alias.
            relations.Add(CustomerReceiptVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Equality on customerInstance field 1. If that field holds "C42", each bank on a
            ' customer receipt voucher for a Customer row with "C42" there is included.
            filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the CustomerReceiptVoucher/Customer lookup.
        ''' </summary>
        Public Function GetMultiUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankId, "CustomerReceiptVoucher_")
            ' The second hop repeats the paged form and leaves Customer unaliased.
            relations.Add(CustomerReceiptVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(customerInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks reached through EmployeeReceiptVoucher rows whose Employee side matches
        ''' employeeInstance on field index 1.
        ''' </summary>
        Public Function GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankId, "EmployeeReceiptVoucher_")
            ' EmployeeReceiptVoucher's employee relation, chained from the
            ' "EmployeeReceiptVoucher_" alias.
            relations.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Field 1 of employeeInstance provides the value compared for equality.
            filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the EmployeeReceiptVoucher/Employee lookup.
        ''' </summary>
        Public Function GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankId, "EmployeeReceiptVoucher_")
            ' The alias chain matches the paged overload.
            relations.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(employeeInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks reached through EmployeeReceiptVoucher rows whose EmployeePurpose side
        ''' matches employeePurposeInstance. Unlike Employee, this lookup reads field index 2.
        ''' </summary>
        Public Function GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeePurposeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankId, "EmployeeReceiptVoucher_")
            ' EmployeeReceiptVoucher's purpose relation, chained from "EmployeeReceiptVoucher_"
            ' with EmployeePurpose unaliased.
            relations.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Index 2 of employeePurposeInstance is used. Copying the Employee variant's index 1
            ' here would filter on a different field.
            filter.Add(New FieldCompareValuePredicate(employeePurposeInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the EmployeeReceiptVoucher/EmployeePurpose lookup.
        ''' </summary>
        Public Function GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal employeePurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankId, "EmployeeReceiptVoucher_")
            ' Relation and aliases match the paged version.
            relations.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(employeePurposeInstance.Fields(2), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks reached through VendorReceiptVoucher rows whose PaymentType side matches
        ''' paymentTypeInstance. PaymentType routes are the only ones that read field index 0.
        ''' </summary>
        Public Function GetMultiUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.VendorReceiptVoucherEntityUsingStrBankId, "VendorReceiptVoucher_")
            ' The join uses the voucher's relation to PaymentType, chained from
            ' "VendorReceiptVoucher_".
            relations.Add(VendorReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Field 0 of paymentTypeInstance supplies the comparison value. For example, if it
            ' holds 2, only banks on vendor receipt vouchers linked to a PaymentType row with 2 in
            ' that column are returned.
            filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the VendorReceiptVoucher/PaymentType lookup.
        ''' </summary>
        Public Function GetMultiUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.VendorReceiptVoucherEntityUsingStrBankId, "VendorReceiptVoucher_")
            ' PaymentType is joined unaliased from the aliased voucher, as in the paged form.
            relations.Add(VendorReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks reached through VendorPaymentVoucher rows whose PaymentType side matches
        ''' field 0 of paymentTypeInstance.
        ''' </summary>
        Public Function GetMultiUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankId, "VendorPaymentVoucher_")
            ' VendorPaymentVoucher's payment-type relation, chained from the
            ' "VendorPaymentVoucher_" alias.
            relations.Add(VendorPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Equality on index 0 of paymentTypeInstance, consistent with the other PaymentType
            ' routes.
            filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the VendorPaymentVoucher/PaymentType lookup.
        ''' </summary>
        Public Function GetMultiUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankId, "VendorPaymentVoucher_")
            ' Same second hop as the paged overload.
            relations.Add(VendorPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks reached through MiscellaneousRevenue rows whose PaymentType side matches
        ''' field 0 of paymentTypeInstance.
        ''' </summary>
        Public Function GetMultiUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.MiscellaneousRevenueEntityUsingStrBankId, "MiscellaneousRevenue_")
            ' MiscellaneousRevenue's payment-type relation, chained from "MiscellaneousRevenue_".
            relations.Add(MiscellaneousRevenueEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Index 0 of paymentTypeInstance is compared for equality.
            filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the MiscellaneousRevenue/PaymentType lookup.
        ''' </summary>
        Public Function GetMultiUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.MiscellaneousRevenueEntityUsingStrBankId, "MiscellaneousRevenue_")
            ' The aliases repeat the paged form so both overloads build the same join path.
            relations.Add(MiscellaneousRevenueEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks reached through CustomerReceiptVoucher rows whose PaymentType side matches
        ''' field 0 of paymentTypeInstance.
        ''' </summary>
        Public Function GetMultiUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankId, "CustomerReceiptVoucher_")
            ' CustomerReceiptVoucher's payment-type relation from the "CustomerReceiptVoucher_"
            ' alias.
            relations.Add(CustomerReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Equality on paymentTypeInstance field 0.
            filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the CustomerReceiptVoucher/PaymentType lookup.
        ''' </summary>
        Public Function GetMultiUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.CustomerReceiptVoucherEntityUsingStrBankId, "CustomerReceiptVoucher_")
            ' Relation pair identical to the paged version.
            relations.Add(CustomerReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks reached through EmployeeReceiptVoucher rows whose PaymentType side matches
        ''' field 0 of paymentTypeInstance.
        ''' </summary>
        Public Function GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankId, "EmployeeReceiptVoucher_")
            ' EmployeeReceiptVoucher's payment-type relation, chained from
            ' "EmployeeReceiptVoucher_".
            relations.Add(EmployeeReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Index 0 of paymentTypeInstance supplies the filter value.
            filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the EmployeeReceiptVoucher/PaymentType lookup.
        ''' </summary>
        Public Function GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrBankId, "EmployeeReceiptVoucher_")
            ' Second hop as in the paged overload, with PaymentType unaliased.
            relations.Add(EmployeeReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(paymentTypeInstance.Fields(0), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks reached through VendorReceiptVoucher rows whose Vendor side matches
        ''' vendorInstance on field index 1.
        ''' </summary>
        Public Function GetMultiUsingVendorCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.VendorReceiptVoucherEntityUsingStrBankId, "VendorReceiptVoucher_")
            ' VendorReceiptVoucher's vendor relation, chained from the "VendorReceiptVoucher_"
            ' alias.
            relations.Add(VendorReceiptVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Equality on field 1 of vendorInstance. For example, if it holds "V9", the banks on
            ' vendor receipt vouchers for that vendor row are returned.
            filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the VendorReceiptVoucher/Vendor lookup.
        ''' </summary>
        Public Function GetMultiUsingVendorCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.VendorReceiptVoucherEntityUsingStrBankId, "VendorReceiptVoucher_")
            ' The alias chain repeats the paged form.
            relations.Add(VendorReceiptVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Pages banks reached through VendorPaymentVoucher rows whose Vendor side matches
        ''' vendorInstance on field index 1.
        ''' </summary>
        Public Function GetMultiUsingVendorCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankId, "VendorPaymentVoucher_")
            ' VendorPaymentVoucher's vendor relation, chained from the shared
            ' "VendorPaymentVoucher_" alias.
            relations.Add(VendorPaymentVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' Field 1 of vendorInstance is compared for equality, the same index as the
            ' VendorReceiptVoucher route.
            filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>
        ''' Prefetch counterpart of the VendorPaymentVoucher/Vendor lookup, and the last of the
        ''' paired bank lookups.
        ''' </summary>
        Public Function GetMultiUsingVendorCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankEntity)
            Dim relations As RelationCollection = New RelationCollection()
            relations.Add(BankEntityBase.Relations.VendorPaymentVoucherEntityUsingStrBankId, "VendorPaymentVoucher_")
            ' Same relation and aliases as the paged overload.
            relations.Add(VendorPaymentVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

            Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>
        ''' Base hook for choosing the database connection. The transaction the base passes in,
        ''' which may be Nothing, is forwarded unchanged, so the choice of connection is made
        ''' entirely inside DbUtils.DetermineConnectionToUse.
        ''' </summary>
        Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction) As System.Data.IDbConnection
            Return DbUtils.DetermineConnectionToUse(transactionToUse)
        End Function

        ''' <summary>
        ''' Base hook for building the data adapter. Nothing here configures the adapter further, so
        ''' its settings are whatever DbUtils.CreateDataAdapter returns.
        ''' </summary>
        Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
            Return DbUtils.CreateDataAdapter()
        End Function


    End Class
End Namespace
