Imports System.Data.SqlTypes
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace CollectionClasses
    ''' <summary>
    ''' Collection class for storing and retrieving collections of Customer which are mapped onto the Customer table.<br/><br/>
    ''' <br/><br/>
    ''' More information: <br/>
    ''' - For selecting collections of entities: <EM>Using a resultset to fill a collection</EM> and <EM>Loader paradigm</EM><br/>
    ''' - For querying the database: <EM>Using LLBLGen Pro queries to retrieve entities</EM><br/>
    ''' </summary>
    <Serializable()> _
    Public Class CustomerCollection
        Inherits EntityCollectionBase(Of CustomerEntity)


        ''' <summary>Empty ctor. Creates an empty collection</summary>
        Public Sub New()
            ' The factory given here becomes EntityFactoryToUse, which every DAO fetch below
            ' receives to build the customer entities it fills in.
            MyBase.New(New CustomerEntityFactory())
        End Sub


        ''' <summary>CTor. Creates a collection using the objects passed to it.</summary>
        ''' <param name="initialContents">The Customer objects to add to this collection.</param>
        Public Sub New(initialContents As IList(Of CustomerEntity))
            ' Base construction runs first so the factory is in place before any entity is added.
            MyBase.New(New CustomerEntityFactory())

            ' Entities are added in the order the list holds them.
            Me.AddRange(initialContents)
        End Sub


        ''' <summary>CTor. Used by constructor calling base ctor which creates.</summary>
        ''' <param name="entityFactoryToUse">the entity factory to use, preinstantiated. Ensure it's castable to the factory type needed for this collection.</param>
        Public Sub New(entityFactoryToUse As IEntityFactory)
            ' Lets a derived collection supply its own factory. Because EntityFactoryToUse goes to
            ' every DAO fetch, this factory decides what object each fetched row becomes.
            MyBase.New(entityFactoryToUse)
        End Sub


        ''' <summary>CTor. Used by serialization</summary>
        ''' <param name="info">The info.</param>
        ''' <param name="context">The context.</param>
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            ' Deserialization constructor for the Serializable attribute. The base class restores
            ' its state from info and context; this class declares no fields of its own to
            ' restore.
            MyBase.New(info, context)
        End Sub


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a relation of type 'FK_Customer_Account' to the specified AccountEntity.</summary>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        ''' <param name="accountInstance">AccountEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overloads Function GetMultiManyToOne(accountInstance As IEntity) As Boolean
            ' The short overloads read MyBase.MaxNumberOfItemsToReturn and MyBase.SortClauses at
            ' call time, and pass Nothing as filter with 0 for page number and size.
            Return GetMultiManyToOne(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a relation of type 'FK_Customer_Account' to the specified AccountEntity.</summary>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        ''' <param name="accountInstance">AccountEntity instance which is the target of the relation</param>
        ''' <param name="Filter">Extra filter to limit the resultset. </param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overloads Function GetMultiManyToOne(accountInstance As IEntity,
             Filter As IPredicateExpression) As Boolean
            ' Same defaults as the one-argument form, with Filter added. A Nothing accountInstance
            ' still falls back to a plain fetch restricted by Filter.
            Return GetMultiManyToOne(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
        End Function


        ''' <summary> Retrieves in this collection all CustomerEntity objects which are related via a relation of type 'FK_Customer_Account' to the specified AccountEntity. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="accountInstance">AccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="Filter">Extra filter to limit the resultset.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overloads Function GetMultiManyToOne(accountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression) As Boolean
            ' The caller's limit and sort clauses replace the collection's defaults; page number
            ' and size stay 0.
            Return GetMultiManyToOne(accountInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
        End Function


        ''' <summary> Retrieves in this collection all CustomerEntity objects which are related via a relation of type 'FK_Customer_Account' to the specified AccountEntity. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="accountInstance">AccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="Filter">Extra filter to limit the resultset.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToOne(accountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' toReturn does not hold the method's result here; it only records whether a related
            ' instance was given. It is built with Or so that each further related instance could
            ' switch the relation path on as well.
            Dim toReturn As Boolean = False
            ' check whether filters are available. If so, construct full relations, paged if paging is on.
            toReturn = toReturn Or (accountInstance IsNot Nothing)
            ' With accountInstance Nothing, no account restriction applies: the call becomes a
            ' plain GetMulti bounded only by Filter, the item limit, the sort clauses and the page
            ' values.
            If Not toReturn Then
                ' This return comes before the SuppressClearInGetMulti check below, so any
                ' clearing on this path is left to GetMulti itself; this method clears nothing
                ' here.
                Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
            End If
            ' Only the account path reaches this check. With SuppressClearInGetMulti true, the
            ' customers already held are not removed before the account query runs.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' Clearing has already happened, so if the DAO call fails the collection is left empty
            ' rather than holding what it had before.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' Both Filter and accountInstance reach the DAO, so rows have to pass the extra filter
            ' as well as belong to the account. This relation has no prefetch overload in this
            ' class, unlike the many-to-many lookups.
            Return dao.GetMulti(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, Filter, accountInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Deletes in this collection all CustomerEntity objects which are related via a relation of type 'FK_Customer_Account' to the specified AccountEntity.</summary>
        ''' <param name="accountInstance">AccountEntity instance which is the target of the relation</param>
        ''' <returns>Amount of deleted Customer objects</returns>
        Public Overloads Function DeleteMultiManyToOne(accountInstance As IEntity) As Integer
            ' DeleteMulti works on stored rows through the DAO. This collection is neither cleared
            ' nor changed, so entities already loaded here remain in it after their rows are
            ' deleted, and SuppressClearInGetMulti plays no part.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' The result is the count of deleted rows, not a success flag like the GetMulti
            ' methods return.
            Return dao.DeleteMulti(Transaction, accountInstance)
        End Function


        ''' <summary>Updates in this collection all CustomerEntity objects which are related via a relation of type 'FK_Customer_Account' to the specified AccountEntity.</summary>
        ''' <remarks>The update is executed on the persistent storage.</remarks>
        ''' <param name="entityWithNewValues">Entity which holds the new values to set.</param>
        ''' <param name="accountInstance">AccountEntity instance which is the target of the relation</param>
        ''' <returns>Amount of updated Customer objects</returns>
        Public Overloads Function UpdateMultiManyToOne(entityWithNewValues As CustomerEntity, accountInstance As IEntity) As Integer
            ' The values set on entityWithNewValues are written to every row related to
            ' accountInstance. Customers already loaded in this collection keep their old values
            ' until they are fetched again.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' The result is the count of updated rows; the collection's Transaction is passed, and
            ' Me is not.
            Return dao.UpdateMulti(entityWithNewValues, Transaction, accountInstance)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to AccountChequeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="accountChequeInstance">AccountChequeEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance As IEntity) As Boolean
            ' Default overload and the only AccountCheque lookup in this class. The limit and sort
            ' clauses come from the collection at call time, and page 0 of size 0 is asked for.
            Return GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to AccountChequeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="accountChequeInstance">AccountChequeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Keeps the caller's limit and sort clauses but adds no paging: 0 and 0 go on as page
            ' number and size.
            Return GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to AccountChequeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="accountChequeInstance">AccountChequeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' Unless SuppressClearInGetMulti is set, earlier contents are dropped so the
            ' collection holds only customers reached through CustomerPaymentVoucher; with it set,
            ' they are kept.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' Clearing has already happened, so a failing DAO call leaves the collection empty
            ' rather than as it was.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' accountChequeInstance goes to the DAO as given: unlike GetMultiManyToOne there is no
            ' Nothing check that picks another query, and no extra filter parameter.
            Return dao.GetMultiUsingAccountChequeCollectionViaCustomerPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to AccountChequeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="accountChequeInstance">AccountChequeEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Forwards to the prefetch overload, which takes no page number or size, so a
            ' prefetching AccountCheque lookup is never paged through this class.
            Return GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to AccountChequeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="accountChequeInstance">AccountChequeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Same clearing rule as the paged overload, applied before the prefetch query runs.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' Prefetch variant of the DAO method the paged overload calls; prefetchPathToUse takes
            ' the place of the page arguments at the end of the list.
            Return dao.GetMultiUsingAccountChequeCollectionViaCustomerPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to BankEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="bankInstance">BankEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance As IEntity) As Boolean
            ' Default overload and the only Bank lookup in this class. CustomerReceiptVoucher is
            ' also the link for four other lookups here, each with its own DAO method.
            Return GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to BankEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="bankInstance">BankEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' The caller's limit and sort clauses are kept; page number and size go on as 0 and 0,
            ' so nothing is paged.
            Return GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to BankEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="bankInstance">BankEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' With SuppressClearInGetMulti true, customers already in the collection stay and this
            ' Bank query does not remove them; otherwise the collection is emptied first.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' The collection is already cleared here, so an exception from the DAO leaves it
            ' empty, not restored.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' bankInstance is handed to the DAO unchecked and without an extra filter, unlike the
            ' account lookup, which falls back to a plain fetch for Nothing.
            Return dao.GetMultiUsingBankCollectionViaCustomerReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to BankEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="bankInstance">BankEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Routes to the prefetch overload, which has no page parameters; prefetching and
            ' paging cannot be combined for this lookup through this class.
            Return GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to BankEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="bankInstance">BankEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Clears under the same rule as the paged overload, before the prefetch query is
            ' issued.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' Uses the prefetch form of the Bank-via-CustomerReceiptVoucher DAO call; the leading
            ' arguments match the paged form in kind and order.
            Return dao.GetMultiUsingBankCollectionViaCustomerReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to BankAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="bankAccountInstance">BankAccountEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance As IEntity) As Boolean
            ' Default overload for BankAccount through CustomerReceiptVoucher, one of two
            ' BankAccount lookups in this class; the other goes through CustomerPaymentVoucher.
            Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to BankAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="bankAccountInstance">BankAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Only the limit and sort clauses are caller-chosen here; page number and size are
            ' fixed at 0 and 0.
            Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to BankAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="bankAccountInstance">BankAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' Skipped when SuppressClearInGetMulti is true, in which case customers loaded by an
            ' earlier call stay alongside this query's.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' Clear runs before the query, so a failed query leaves an emptied collection behind.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' bankAccountInstance reaches the DAO as given; no Nothing check or extra filter sits
            ' in front of it here.
            Return dao.GetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to BankAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="bankAccountInstance">BankAccountEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Goes to the prefetch overload, which offers no paging; the limit and sort clauses
            ' are read from the collection at call time.
            Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to BankAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="bankAccountInstance">BankAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Same rule as the paged overload: earlier contents go unless SuppressClearInGetMulti
            ' is set.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' The prefetch DAO call for this path; prefetchPathToUse stands where the paged call
            ' has page number and size.
            Return dao.GetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to BankAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="bankAccountInstance">BankAccountEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance As IEntity) As Boolean
            ' Default overload for BankAccount through CustomerPaymentVoucher; the
            ' CustomerReceiptVoucher path above is a separate query and returns a separate set.
            Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to BankAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="bankAccountInstance">BankAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Adds nothing but the caller's limit and sort clauses; 0 and 0 are passed for the
            ' page values.
            Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to BankAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="bankAccountInstance">BankAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' Earlier contents are dropped unless SuppressClearInGetMulti is true, so repeated
            ' calls replace rather than add by default.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' By this point the collection may already be empty; a DAO failure does not bring the
            ' old entities back.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' bankAccountInstance goes straight to the DAO, with no Nothing test and no extra
            ' filter parameter on this path.
            Return dao.GetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to BankAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="bankAccountInstance">BankAccountEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Forwards to the prefetch overload; no overload in this class takes both a prefetch
            ' path and page values.
            Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to BankAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="bankAccountInstance">BankAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Clearing rule matches the paged overload and happens before the prefetch query.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' Prefetch form of the same DAO lookup the paged overload uses, with the prefetch path
            ' last in place of the page values.
            Return dao.GetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerAssetSale, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(cashAccountInstance As IEntity) As Boolean
            ' Default overload for CashAccount through CustomerAssetSale, one of five CashAccount
            ' lookups in this class, each through a different intermediate table.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerAssetSale, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(cashAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller sets the limit and sort clauses; paging stays off with 0 and 0.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerAssetSale, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(cashAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' With SuppressClearInGetMulti set, previously loaded customers remain; otherwise only
            ' the customers of this CustomerAssetSale lookup end up in the collection.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' Clearing precedes the query, so if the DAO throws the collection stays empty.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' cashAccountInstance is handed on unchecked; there is no extra filter on the
            ' many-to-many paths.
            Return dao.GetMultiUsingCashAccountCollectionViaCustomerAssetSale(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerAssetSale, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(cashAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Routes to the prefetch overload, which takes no page number or size.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerAssetSale, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(cashAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Same clearing rule as the paged overload, applied before the prefetch query.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' Prefetch variant of the DAO method used by the paged overload; only the last
            ' argument differs.
            Return dao.GetMultiUsingCashAccountCollectionViaCustomerAssetSale(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerServiceSale, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerServiceSale(cashAccountInstance As IEntity) As Boolean
            ' Default overload for CashAccount through CustomerServiceSale; the other four
            ' CashAccount paths in this class go through CustomerAssetSale,
            ' CustomerReceiptVoucher, CustomerSale and CustomerPaymentVoucher.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerServiceSale(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerServiceSale, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerServiceSale(cashAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Keeps the caller's limit and sort clauses and passes 0 and 0 for the page values.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerServiceSale(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerServiceSale, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerServiceSale(cashAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' Unless SuppressClearInGetMulti is true, the collection is emptied so it holds only
            ' this query's customers.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' A DAO failure after this point leaves the collection cleared, not as it was.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' cashAccountInstance reaches the DAO as given, without the Nothing fallback the
            ' account lookup has.
            Return dao.GetMultiUsingCashAccountCollectionViaCustomerServiceSale(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerServiceSale, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerServiceSale(cashAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Goes to the prefetch overload; prefetching through CustomerServiceSale is never
            ' paged by this class.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerServiceSale(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerServiceSale, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerServiceSale(cashAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Clears under the same rule as the paged overload before prefetching.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' The prefetch DAO entry point for this path; prefetchPathToUse replaces the page
            ' arguments.
            Return dao.GetMultiUsingCashAccountCollectionViaCustomerServiceSale(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance As IEntity) As Boolean
            ' Default overload for CashAccount through CustomerReceiptVoucher. That table links
            ' five lookups in this class, each calling its own DAO method.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Only the limit and sort clauses come from the caller; page number and size are 0.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' With SuppressClearInGetMulti set, earlier customers are kept and this query's
            ' results are not isolated from them.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' Clearing has already run, so a failing query leaves an empty collection.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' cashAccountInstance goes to the DAO unchecked and with no extra filter parameter.
            Return dao.GetMultiUsingCashAccountCollectionViaCustomerReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Forwards to the prefetch overload, which cannot be paged.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Same clearing rule as the paged overload.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' Prefetch form of the DAO call the paged overload makes; the prefetch path is the
            ' last argument.
            Return dao.GetMultiUsingCashAccountCollectionViaCustomerReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerSale, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(cashAccountInstance As IEntity) As Boolean
            ' Default overload for CashAccount through CustomerSale; CustomerSale also links the
            ' Employee and Warehouse lookups in this class.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerSale, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(cashAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Passes the caller's limit and sort clauses, with 0 and 0 as page values.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerSale, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(cashAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' Skipped when SuppressClearInGetMulti is true, leaving earlier customers in place
            ' next to this query's.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' The collection is emptied before the DAO runs, so an exception here leaves it empty.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' cashAccountInstance is passed on as given; no Nothing fallback exists on this path.
            Return dao.GetMultiUsingCashAccountCollectionViaCustomerSale(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerSale, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(cashAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Routes to the prefetch overload, which has no page number or size.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerSale, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(cashAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Clears under the paged overload's rule before the prefetch query.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' Prefetch variant of the CashAccount-via-CustomerSale DAO call, with
            ' prefetchPathToUse in place of the page values.
            Return dao.GetMultiUsingCashAccountCollectionViaCustomerSale(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance As IEntity) As Boolean
            ' Default overload for CashAccount through CustomerPaymentVoucher, the fifth
            ' CashAccount path in this class.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller controls limit and sort clauses; paging stays at 0 and 0.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' Unless SuppressClearInGetMulti is true, earlier contents are removed first.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' Clearing comes before the query, so a DAO failure leaves the collection empty.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' cashAccountInstance reaches the DAO as given, with no extra filter.
            Return dao.GetMultiUsingCashAccountCollectionViaCustomerPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Forwards to the prefetch overload, which takes no page values.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to CashAccountEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="cashAccountInstance">CashAccountEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Same clearing rule as the paged overload.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' The prefetch DAO entry point for this path; its leading arguments match the paged
            ' call.
            Return dao.GetMultiUsingCashAccountCollectionViaCustomerPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerCreditMemo, to CreditMemoPurposeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="creditMemoPurposeInstance">CreditMemoPurposeEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(creditMemoPurposeInstance As IEntity) As Boolean
            ' Default overload and the only CreditMemoPurpose lookup in this class;
            ' CustomerCreditMemo also links the Currency lookup.
            Return GetMultiManyToManyUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(creditMemoPurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerCreditMemo, to CreditMemoPurposeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="creditMemoPurposeInstance">CreditMemoPurposeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(creditMemoPurposeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Keeps the caller's limit and sort clauses; 0 and 0 are passed as page number and
            ' size.
            Return GetMultiManyToManyUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(creditMemoPurposeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerCreditMemo, to CreditMemoPurposeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="creditMemoPurposeInstance">CreditMemoPurposeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(creditMemoPurposeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' With SuppressClearInGetMulti set, customers from earlier calls stay; otherwise only
            ' those linked through CustomerCreditMemo remain.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' A DAO failure after this point leaves the collection cleared.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' creditMemoPurposeInstance is handed to the DAO unchecked and without an extra
            ' filter.
            Return dao.GetMultiUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, creditMemoPurposeInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerCreditMemo, to CreditMemoPurposeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="creditMemoPurposeInstance">CreditMemoPurposeEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(creditMemoPurposeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Routes to the prefetch overload; prefetching here is never paged through this class.
            Return GetMultiManyToManyUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(creditMemoPurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerCreditMemo, to CreditMemoPurposeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="creditMemoPurposeInstance">CreditMemoPurposeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(creditMemoPurposeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Same clearing rule as the paged overload, before the prefetch query.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' Prefetch form of the DAO call used by the paged overload; prefetchPathToUse is last.
            Return dao.GetMultiUsingCreditMemoPurposeCollectionViaCustomerCreditMemo(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, creditMemoPurposeInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to CurrencyEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="currencyInstance">CurrencyEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance As IEntity) As Boolean
            ' Default overload for Currency through CustomerReceiptVoucher, one of four Currency
            ' lookups in this class; the others go through CustomerCreditMemo, CustomerDebitMemo
            ' and CustomerPaymentVoucher.
            Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to CurrencyEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Only the limit and sort clauses are caller-chosen; page values are 0 and 0.
            Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to CurrencyEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' Unless SuppressClearInGetMulti is true, the collection is emptied so it holds only
            ' this Currency query's customers.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' Clearing has already happened, so a failing DAO call leaves the collection empty.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' currencyInstance goes to the DAO as given; there is no Nothing check or extra filter
            ' here.
            Return dao.GetMultiUsingCurrencyCollectionViaCustomerReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to CurrencyEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Forwards to the prefetch overload, which has no paging parameters.
            Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to CurrencyEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Same clearing rule as the paged overload.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' Prefetch variant of the same DAO lookup; the prefetch path stands where the page
            ' values are in the paged call.
            Return dao.GetMultiUsingCurrencyCollectionViaCustomerReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, currencyInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerCreditMemo, to CurrencyEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="currencyInstance">CurrencyEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerCreditMemo(currencyInstance As IEntity) As Boolean
            ' Default overload for Currency through CustomerCreditMemo; the other three Currency
            ' paths run separate DAO queries.
            Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerCreditMemo(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerCreditMemo, to CurrencyEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerCreditMemo(currencyInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort clauses, no paging: 0 and 0.
            Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerCreditMemo(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerCreditMemo, to CurrencyEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerCreditMemo(currencyInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' With SuppressClearInGetMulti true, earlier customers stay in the collection
            ' alongside this query's.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' The collection is cleared before the query, so an exception leaves it empty.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' currencyInstance is passed unchecked, with no extra filter parameter.
            Return dao.GetMultiUsingCurrencyCollectionViaCustomerCreditMemo(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerCreditMemo, to CurrencyEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerCreditMemo(currencyInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Goes to the prefetch overload; no overload combines prefetching with paging.
            Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerCreditMemo(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerCreditMemo, to CurrencyEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerCreditMemo(currencyInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Clears under the same rule as the paged overload.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' The prefetch DAO entry point for Currency through CustomerCreditMemo.
            Return dao.GetMultiUsingCurrencyCollectionViaCustomerCreditMemo(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, currencyInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerDebitMemo, to CurrencyEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="currencyInstance">CurrencyEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerDebitMemo(currencyInstance As IEntity) As Boolean
            ' Default overload for Currency through CustomerDebitMemo; CustomerDebitMemo also
            ' links the DebitMemoPurpose lookup.
            Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerDebitMemo(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerDebitMemo, to CurrencyEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerDebitMemo(currencyInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Keeps the caller's limit and sort clauses and asks for no page.
            Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerDebitMemo(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerDebitMemo, to CurrencyEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerDebitMemo(currencyInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' Unless SuppressClearInGetMulti is set, only this query's customers remain
            ' afterwards.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' Clearing precedes the DAO call, so a failure leaves the collection empty.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' currencyInstance reaches the DAO unchecked; no Nothing fallback applies.
            Return dao.GetMultiUsingCurrencyCollectionViaCustomerDebitMemo(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerDebitMemo, to CurrencyEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerDebitMemo(currencyInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Routes to the prefetch overload, which takes no page number or size.
            Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerDebitMemo(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerDebitMemo, to CurrencyEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerDebitMemo(currencyInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Same clearing rule as the paged overload, before prefetching.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' Prefetch variant of the DAO call the paged overload makes.
            Return dao.GetMultiUsingCurrencyCollectionViaCustomerDebitMemo(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, currencyInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to CurrencyEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="currencyInstance">CurrencyEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(currencyInstance As IEntity) As Boolean
            ' Default overload for Currency through CustomerPaymentVoucher, the fourth Currency
            ' path in this class.
            Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to CurrencyEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(currencyInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Only the limit and sort clauses come from the caller; page values stay 0.
            Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to CurrencyEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(currencyInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' With SuppressClearInGetMulti set, earlier contents are kept; otherwise they are
            ' removed first.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' A DAO failure after this point leaves the collection cleared.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' currencyInstance is handed to the DAO as given, with no extra filter.
            Return dao.GetMultiUsingCurrencyCollectionViaCustomerPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to CurrencyEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(currencyInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Forwards to the prefetch overload, which cannot be paged.
            Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to CurrencyEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(currencyInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Same clearing rule as the paged overload.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' Prefetch form of this path's DAO call; prefetchPathToUse is the last argument.
            Return dao.GetMultiUsingCurrencyCollectionViaCustomerPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, currencyInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerDebitMemo, to DebitMemoPurposeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="debitMemoPurposeInstance">DebitMemoPurposeEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(debitMemoPurposeInstance As IEntity) As Boolean
            ' Default overload and the only DebitMemoPurpose lookup in this class.
            Return GetMultiManyToManyUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(debitMemoPurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerDebitMemo, to DebitMemoPurposeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="debitMemoPurposeInstance">DebitMemoPurposeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(debitMemoPurposeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller sets the limit and sort clauses; 0 and 0 go on as page values.
            Return GetMultiManyToManyUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(debitMemoPurposeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerDebitMemo, to DebitMemoPurposeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="debitMemoPurposeInstance">DebitMemoPurposeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(debitMemoPurposeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' Unless SuppressClearInGetMulti is true, earlier customers are removed so only those
            ' linked through CustomerDebitMemo remain.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' Clearing has already run, so a failing query leaves the collection empty.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' debitMemoPurposeInstance goes to the DAO unchecked and without an extra filter.
            Return dao.GetMultiUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, debitMemoPurposeInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerDebitMemo, to DebitMemoPurposeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="debitMemoPurposeInstance">DebitMemoPurposeEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(debitMemoPurposeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Routes to the prefetch overload, which has no page number or size.
            Return GetMultiManyToManyUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(debitMemoPurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerDebitMemo, to DebitMemoPurposeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="debitMemoPurposeInstance">DebitMemoPurposeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(debitMemoPurposeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Clears under the paged overload's rule before the prefetch query.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' The prefetch DAO entry point for DebitMemoPurpose through CustomerDebitMemo.
            Return dao.GetMultiUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, debitMemoPurposeInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerSale, to EmployeeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="employeeInstance">EmployeeEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(employeeInstance As IEntity) As Boolean
            ' Default overload for Employee through CustomerSale, one of four Employee lookups in
            ' this class; the others go through CustomerServiceSale, CustomerQuotation and
            ' CustomerAssetSale.
            Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerSale, to EmployeeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="employeeInstance">EmployeeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(employeeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Keeps the caller's limit and sort clauses; paging stays off with 0 and 0.
            Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerSale, to EmployeeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="employeeInstance">EmployeeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(employeeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' With SuppressClearInGetMulti set, customers from earlier calls remain next to this
            ' query's.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' The collection is emptied before the query, so an exception leaves it empty.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' employeeInstance is passed on as given, with no Nothing check and no extra filter.
            Return dao.GetMultiUsingEmployeeCollectionViaCustomerSale(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerSale, to EmployeeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="employeeInstance">EmployeeEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(employeeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Forwards to the prefetch overload; prefetching through CustomerSale is never paged
            ' by this class.
            Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerSale, to EmployeeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="employeeInstance">EmployeeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(employeeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Same clearing rule as the paged overload.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' Prefetch variant of the Employee-via-CustomerSale DAO call.
            Return dao.GetMultiUsingEmployeeCollectionViaCustomerSale(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerServiceSale, to EmployeeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="employeeInstance">EmployeeEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerServiceSale(employeeInstance As IEntity) As Boolean
            ' Default overload for Employee through CustomerServiceSale; each Employee path is its
            ' own DAO query and returns its own set.
            Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerServiceSale(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerServiceSale, to EmployeeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="employeeInstance">EmployeeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerServiceSale(employeeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Only the limit and sort clauses are caller-chosen; page values are 0 and 0.
            Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerServiceSale(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerServiceSale, to EmployeeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="employeeInstance">EmployeeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerServiceSale(employeeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' Unless SuppressClearInGetMulti is true, the collection is emptied first.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' Clearing has already happened, so a DAO failure leaves the collection empty.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' employeeInstance reaches the DAO unchecked; no extra filter can be added here.
            Return dao.GetMultiUsingEmployeeCollectionViaCustomerServiceSale(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerServiceSale, to EmployeeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="employeeInstance">EmployeeEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerServiceSale(employeeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Goes to the prefetch overload, which takes no page values.
            Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerServiceSale(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerServiceSale, to EmployeeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="employeeInstance">EmployeeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerServiceSale(employeeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Same clearing rule as the paged overload, applied before prefetching.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' The prefetch DAO entry point for this path, with prefetchPathToUse in place of the
            ' page arguments.
            Return dao.GetMultiUsingEmployeeCollectionViaCustomerServiceSale(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerQuotation, to EmployeeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="employeeInstance">EmployeeEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerQuotation(employeeInstance As IEntity) As Boolean
            ' Default overload for Employee through CustomerQuotation; CustomerQuotation also
            ' links the Warehouse lookup.
            Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerQuotation(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerQuotation, to EmployeeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="employeeInstance">EmployeeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerQuotation(employeeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort clauses, with 0 and 0 for the page values.
            Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerQuotation(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerQuotation, to EmployeeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="employeeInstance">EmployeeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerQuotation(employeeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' With SuppressClearInGetMulti true, earlier customers are kept; otherwise only this
            ' query's customers remain.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' A failing DAO call after this point leaves the collection cleared.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' employeeInstance is handed to the DAO as given, without the Nothing fallback of the
            ' account lookup.
            Return dao.GetMultiUsingEmployeeCollectionViaCustomerQuotation(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerQuotation, to EmployeeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="employeeInstance">EmployeeEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerQuotation(employeeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Routes to the prefetch overload, which has no paging parameters.
            Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerQuotation(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerQuotation, to EmployeeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="employeeInstance">EmployeeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerQuotation(employeeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Clears under the same rule as the paged overload.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' Prefetch form of the DAO call used by the paged overload.
            Return dao.GetMultiUsingEmployeeCollectionViaCustomerQuotation(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerAssetSale, to EmployeeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="employeeInstance">EmployeeEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(employeeInstance As IEntity) As Boolean
            ' Default overload for Employee through CustomerAssetSale, the fourth Employee path in
            ' this class.
            Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerAssetSale, to EmployeeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="employeeInstance">EmployeeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(employeeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Keeps the caller's limit and sort clauses and asks for no page.
            Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerAssetSale, to EmployeeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="employeeInstance">EmployeeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(employeeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' Unless SuppressClearInGetMulti is set, earlier contents are dropped first.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' Clearing comes before the query, so an exception leaves the collection empty.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' employeeInstance goes to the DAO unchecked, with no extra filter parameter.
            Return dao.GetMultiUsingEmployeeCollectionViaCustomerAssetSale(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerAssetSale, to EmployeeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="employeeInstance">EmployeeEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(employeeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Forwards to the prefetch overload; no overload here takes both a prefetch path and
            ' page values.
            Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerAssetSale, to EmployeeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="employeeInstance">EmployeeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(employeeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Same clearing rule as the paged overload.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' The prefetch DAO entry point for Employee through CustomerAssetSale.
            Return dao.GetMultiUsingEmployeeCollectionViaCustomerAssetSale(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to PaymentTypeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="paymentTypeInstance">PaymentTypeEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(paymentTypeInstance As IEntity) As Boolean
            ' Default overload for PaymentType through CustomerReceiptVoucher, one of two
            ' PaymentType lookups in this class; the other goes through CustomerPaymentVoucher.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to PaymentTypeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="paymentTypeInstance">PaymentTypeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(paymentTypeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Only the limit and sort clauses come from the caller; paging stays at 0 and 0.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to PaymentTypeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="paymentTypeInstance">PaymentTypeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(paymentTypeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' With SuppressClearInGetMulti set, customers loaded earlier stay in the collection.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' The collection is already cleared here, so a DAO failure leaves it empty.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' paymentTypeInstance reaches the DAO as given, with no Nothing check and no extra
            ' filter.
            Return dao.GetMultiUsingPaymentTypeCollectionViaCustomerReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to PaymentTypeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="paymentTypeInstance">PaymentTypeEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(paymentTypeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Routes to the prefetch overload, which takes no page number or size.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReceiptVoucher, to PaymentTypeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="paymentTypeInstance">PaymentTypeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(paymentTypeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Same clearing rule as the paged overload, before the prefetch query.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' Prefetch variant of this path's DAO call; prefetchPathToUse is last.
            Return dao.GetMultiUsingPaymentTypeCollectionViaCustomerReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to PaymentTypeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="paymentTypeInstance">PaymentTypeEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance As IEntity) As Boolean
            ' Default overload for PaymentType through CustomerPaymentVoucher; the
            ' CustomerReceiptVoucher path above is a separate query.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to PaymentTypeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="paymentTypeInstance">PaymentTypeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller sets the limit and sort clauses; page number and size stay 0.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to PaymentTypeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="paymentTypeInstance">PaymentTypeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' Unless SuppressClearInGetMulti is true, earlier customers are removed first.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' Clearing precedes the DAO call, so a failure leaves the collection empty.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' paymentTypeInstance is passed unchecked, without an extra filter.
            Return dao.GetMultiUsingPaymentTypeCollectionViaCustomerPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to PaymentTypeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="paymentTypeInstance">PaymentTypeEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Goes to the prefetch overload, which cannot be paged.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerPaymentVoucher, to PaymentTypeEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="paymentTypeInstance">PaymentTypeEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Clears under the paged overload's rule.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' The prefetch DAO entry point for PaymentType through CustomerPaymentVoucher.
            Return dao.GetMultiUsingPaymentTypeCollectionViaCustomerPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerAssetSale, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance As IEntity) As Boolean
            ' Default overload for Warehouse through CustomerAssetSale, one of six Warehouse
            ' lookups in this class; the others go through Pos, CustomerSale, CustomerReturn,
            ' CustomerQuotation and CustomerDeliveryNote.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerAssetSale, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Keeps the caller's limit and sort clauses; 0 and 0 go on as page values.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerAssetSale, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' With SuppressClearInGetMulti true, earlier customers remain beside this query's;
            ' otherwise they are removed.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' Clearing has already run, so a DAO failure leaves the collection empty.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' warehouseInstance goes to the DAO as given; no Nothing fallback or extra filter
            ' applies.
            Return dao.GetMultiUsingWarehouseCollectionViaCustomerAssetSale(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, warehouseInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerAssetSale, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Routes to the prefetch overload, which has no page number or size.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerAssetSale, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Same clearing rule as the paged overload.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' Prefetch variant of the Warehouse-via-CustomerAssetSale DAO call.
            Return dao.GetMultiUsingWarehouseCollectionViaCustomerAssetSale(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, warehouseInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  Pos, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaPos(warehouseInstance As IEntity) As Boolean
            ' Default overload for Warehouse through Pos; Pos is the only intermediate table in
            ' this class whose name does not start with Customer.
            Return GetMultiManyToManyUsingWarehouseCollectionViaPos(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  Pos, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaPos(warehouseInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Only the limit and sort clauses are caller-chosen; page values are 0 and 0.
            Return GetMultiManyToManyUsingWarehouseCollectionViaPos(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  Pos, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaPos(warehouseInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' Unless SuppressClearInGetMulti is set, the collection is emptied so it holds only
            ' customers linked through Pos.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' The collection is cleared before the query, so an exception leaves it empty.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' warehouseInstance is handed to the DAO unchecked, with no extra filter parameter.
            Return dao.GetMultiUsingWarehouseCollectionViaPos(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, warehouseInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  Pos, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaPos(warehouseInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Forwards to the prefetch overload, which takes no page values.
            Return GetMultiManyToManyUsingWarehouseCollectionViaPos(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  Pos, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaPos(warehouseInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Same clearing rule as the paged overload, applied before prefetching.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' The prefetch DAO entry point for Warehouse through Pos.
            Return dao.GetMultiUsingWarehouseCollectionViaPos(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, warehouseInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerSale, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(warehouseInstance As IEntity) As Boolean
            ' Default overload for Warehouse through CustomerSale; each of the six Warehouse paths
            ' is a separate DAO query.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerSale, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(warehouseInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort clauses, no paging: 0 and 0.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerSale, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(warehouseInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' With SuppressClearInGetMulti set, earlier customers stay; otherwise only this
            ' query's remain.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' A DAO failure after this point leaves the collection cleared.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' warehouseInstance reaches the DAO as given, with no Nothing check.
            Return dao.GetMultiUsingWarehouseCollectionViaCustomerSale(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, warehouseInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerSale, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(warehouseInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Routes to the prefetch overload; prefetching through CustomerSale is never paged by
            ' this class.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerSale, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(warehouseInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Clears under the same rule as the paged overload.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' Prefetch form of the DAO call the paged overload makes.
            Return dao.GetMultiUsingWarehouseCollectionViaCustomerSale(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, warehouseInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReturn, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerReturn(warehouseInstance As IEntity) As Boolean
            ' Default overload for Warehouse through CustomerReturn, the only lookup in this class
            ' that goes through CustomerReturn.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerReturn(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReturn, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerReturn(warehouseInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Keeps the caller's limit and sort clauses and asks for no page.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerReturn(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReturn, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerReturn(warehouseInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' Unless SuppressClearInGetMulti is true, earlier contents are dropped first.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' Clearing precedes the query, so an exception leaves the collection empty.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' warehouseInstance is passed on unchecked, with no extra filter.
            Return dao.GetMultiUsingWarehouseCollectionViaCustomerReturn(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, warehouseInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReturn, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerReturn(warehouseInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Goes to the prefetch overload, which has no paging parameters.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerReturn(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerReturn, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerReturn(warehouseInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Same clearing rule as the paged overload.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' The prefetch DAO entry point for Warehouse through CustomerReturn.
            Return dao.GetMultiUsingWarehouseCollectionViaCustomerReturn(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, warehouseInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerQuotation, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerQuotation(warehouseInstance As IEntity) As Boolean
            ' Default overload for Warehouse through CustomerQuotation; the Employee lookup
            ' through CustomerQuotation is a separate query.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerQuotation(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerQuotation, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerQuotation(warehouseInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Only the limit and sort clauses come from the caller; page values stay 0.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerQuotation(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerQuotation, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerQuotation(warehouseInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' With SuppressClearInGetMulti true, customers loaded earlier are kept in the
            ' collection.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' The collection is already cleared, so a failing DAO call leaves it empty.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' warehouseInstance goes to the DAO as given, without an extra filter.
            Return dao.GetMultiUsingWarehouseCollectionViaCustomerQuotation(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, warehouseInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerQuotation, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerQuotation(warehouseInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Forwards to the prefetch overload, which takes no page number or size.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerQuotation(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerQuotation, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerQuotation(warehouseInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Same clearing rule as the paged overload, before the prefetch query.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' Prefetch variant of the Warehouse-via-CustomerQuotation DAO call.
            Return dao.GetMultiUsingWarehouseCollectionViaCustomerQuotation(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, warehouseInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerDeliveryNote, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities. </summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerDeliveryNote(warehouseInstance As IEntity) As Boolean
            ' Default overload for Warehouse through CustomerDeliveryNote, the only lookup in this
            ' class that goes through CustomerDeliveryNote.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerDeliveryNote(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerDeliveryNote, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerDeliveryNote(warehouseInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller sets the limit and sort clauses; 0 and 0 are passed for the page values.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerDeliveryNote(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerDeliveryNote, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerDeliveryNote(warehouseInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

            ' Unless SuppressClearInGetMulti is set, the collection is emptied so it holds only
            ' this query's customers.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' Clearing has already happened, so a DAO failure leaves the collection empty.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' warehouseInstance reaches the DAO unchecked, with no Nothing fallback and no extra
            ' filter.
            Return dao.GetMultiUsingWarehouseCollectionViaCustomerDeliveryNote(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, warehouseInstance, pageNumber, pageSize)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerDeliveryNote, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>This method uses the default values for the query, like sorting clauses, maxnumberofitemstoreturn etc.</remarks>
        Public Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerDeliveryNote(warehouseInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Routes to the prefetch overload; no overload in this class combines a prefetch path
            ' with paging.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerDeliveryNote(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves in this collection all CustomerEntity objects which are related via a projection of many-to-many relations,
        ''' over the intermediate table  CustomerDeliveryNote, to WarehouseEntity objects. This overrule uses the datamember filter and sort clauses to get the to-many related entities.</summary>
        ''' <param name="warehouseInstance">WarehouseEntity instance which is the target of the relation</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. This overrule uses these sort clauses instead of the internally cached sortclauses.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this query. Do not use Nothing but an empty instance of a prefetch path if you don't want to prefetch entities.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public  Overridable Overloads Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerDeliveryNote(warehouseInstance As IEntity,
             maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean

            ' Clears under the same rule as the paged overload.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' The prefetch DAO entry point for Warehouse through CustomerDeliveryNote, with
            ' prefetchPathToUse in place of the page arguments.
            Return dao.GetMultiUsingWarehouseCollectionViaCustomerDeliveryNote(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, warehouseInstance, prefetchPathToUse)
        End Function


        ''' <summary>Retrieves all rows from the database and creates for every row a new entity object and returns these fully populated objects as a datatable. It uses a
        ''' the sortexpression to sort the rows in the database.</summary>
        ''' <param name="selectFilter">The predicate expression to use as the filter for the query.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. Specify Nothing or null if no sorting is desired.</param>
        ''' <returns>a datatable filled with entities.</returns>
        ''' <remarks>This method uses the default values for the query, like referenced relations to get related entities, prefetch info etc.</remarks>
        Public Overloads Shared Function GetMultiAsDataTable(selectFilter As IPredicate,
         maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As DataTable
            ' Passes no relations and page 0 of size 0, the same values the other unpaged calls in
            ' this class use.
            Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
        End Function


        ''' <summary>Retrieves all rows from the database and creates for every row a new entity object and returns these fully populated objects as a datatable.
        ''' It uses a sortexpression to sort the rows in the database and creates the datatable with columns names as specified in the fieldNames array.</summary>
        ''' <param name="selectFilter">The predicate to use as the filter for the query</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. Specify Nothing or null if no sorting is desired.</param>
        ''' <param name="relations">The related entities to include in the resultset.</param>
        ''' <returns>a datatable filled with entities.</returns>
        Public Overloads Shared Function GetMultiAsDataTable(selectFilter As IPredicate,
         maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection) As DataTable
            ' Keeps the caller's relations and passes page 0 of size 0, so no page is asked for.
            Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
        End Function


        ''' <summary>Retrieves all rows from the database and creates for every row a new entity object and returns these fully populated objects as a datatable.
        ''' It uses a sortexpression to sort the rows in the database and creates the datatable with columns names as specified in the fieldNames array.</summary>
        ''' <param name="selectFilter">The predicate to use as the filter for the query</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting, specified in SortExpression objects. Specify Nothing or null if no sorting is desired.</param>
        ''' <param name="relations">The related entities to include in the resultset.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>a datatable filled with entities.</returns>
        Public Overloads Shared Function GetMultiAsDataTable(selectFilter As IPredicate,
         maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
            ' Being Shared, the data-table methods have no collection instance, so no Transaction
            ' is handed to the DAO, unlike every instance fetch in this class.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            ' The DAO takes its arguments in a different order from this method: limit and sort
            ' clauses come before selectFilter and relations.
            Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function


        ''' <summary>Gets a scalar value. This can be used to perform aggregate selects, e.g., SELECT MAX(Fieldname) FROM Table </summary>
        ''' <param name="fieldIndex">The field index of the scalar value to retrieve. Mandatory</param>
        ''' <param name="aggregateToApply">The aggregate function to apply to the field value</param>
        ''' <returns>scalar value</returns>
        ''' <remarks>This method uses the default values for the query, like filters, prefetch info etc.</remarks>
        Public Overloads Function GetScalar(fieldIndex As CustomerFieldIndex, aggregateToApply As AggregateFunction) As Object
            ' Passes no expression, filter, relations or grouping. A Nothing expression does not
            ' overwrite one the field already carries, and AggregateFunction.None would not
            ' overwrite a preset aggregate.
            Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
        End Function


        ''' <summary>Gets a scalar value. This can be used to perform aggregate selects, e.g., SELECT Customer, MAX(Fieldname) FROM Table GROUP BY Customer </summary>
        ''' <param name="fieldIndex">The field index of the scalar value to retrieve. Mandatory</param>
        ''' <param name="expressionToExecute">If you want to execute an aggregate function, use this parameter to indicate the expression to execute. If left null, the field's columnname will be passed to the aggregate function</param>
        ''' <param name="aggregateToApply">The aggregate function to apply to the field value</param>
        ''' <returns>scalar value</returns>
        Public Overloads Function GetScalar(fieldIndex As CustomerFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
            ' Filter, relations and grouping all stay Nothing, so only the field, the expression
            ' and the aggregate shape the query.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
        End Function


        ''' <summary>Gets a scalar value. This can be used to perform aggregate selects, e.g., SELECT Customer, MAX(Fieldname) FROM Table GROUP BY Customer </summary>
        ''' <param name="fieldIndex">The field index of the scalar value to retrieve. Mandatory</param>
        ''' <param name="expressionToExecute">If you want to execute an aggregate function, use this parameter to indicate the expression to execute. If left null, the field's columnname will be passed to the aggregate function</param>
        ''' <param name="aggregateToApply">The aggregate function to apply to the field value</param>
        ''' <param name="Filter">The filter to apply</param>
        ''' <returns>scalar value</returns>
        Public Overloads Function GetScalar(fieldIndex As CustomerFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction,
             Filter As IPredicate) As Object
            ' Relations and grouping stay Nothing; use the six-argument overload when the filter
            ' refers to fields reached through relations.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
        End Function


        ''' <summary>Gets a scalar value. This can be used to perform aggregate selects, e.g., SELECT Customer, MAX(Fieldname) FROM Table GROUP BY Customer </summary>
        ''' <param name="fieldIndex">The field index of the scalar value to retrieve. Mandatory</param>
        ''' <param name="expressionToExecute">If you want to execute an aggregate function, use this parameter to indicate the expression to execute. If left null, the field's columnname will be passed to the aggregate function</param>
        ''' <param name="aggregateToApply">The aggregate function to apply to the field value</param>
        ''' <param name="Filter">The filter to apply</param>
        ''' <param name="groupByClause">The group by fields for the aggregate query. If not aggregate function is specified, specify Nothing or null.</param>
        ''' <returns>scalar value</returns>
        Public Overloads Function GetScalar(fieldIndex As CustomerFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction,
             Filter As IPredicate, groupByClause As IGroupByCollection) As Object
            ' Relations go in as Nothing between Filter and groupByClause; the six-argument
            ' overload takes them in that position.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
        End Function


        ''' <summary>Gets a scalar value. This can be used to perform aggregate selects, e.g., SELECT Customer, MAX(Fieldname) FROM Table GROUP BY Customer </summary>
        ''' <param name="fieldIndex">The field index of the scalar value to retrieve. Mandatory</param>
        ''' <param name="expressionToExecute">If you want to execute an aggregate function, use this parameter to indicate the expression to execute. If left null, the field's columnname will be passed to the aggregate function</param>
        ''' <param name="aggregateToApply">The aggregate function to apply to the field value</param>
        ''' <param name="Filter">The filter to apply</param>
        ''' <param name="relations">The relations needed to execute the query.</param>
        ''' <param name="groupByClause">The group by fields for the aggregate query. If not aggregate function is specified, specify Nothing or null.</param>
        ''' <returns>scalar value</returns>
        Public Overridable Overloads Function GetScalar(fieldIndex As CustomerFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction,
             Filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
            ' A one-field projection: slot 0 is the only field, and the scalar is read from it.
            Dim fields As New EntityFields(1)
            ' The field for fieldIndex comes with whatever expression and aggregate it carries by
            ' default; the two checks below decide whether the caller's values replace them.
            fields(0) = EntityFieldFactory.Create(fieldIndex)
            ' The caller's expression wins unless it is Nothing and the field already carries one.
            ' Example: field has expression E and caller passes Nothing, E is kept; caller passes
            ' F, F replaces E; field has none and caller passes Nothing, Nothing is written, which
            ' changes nothing.
            If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
                fields(0).ExpressionToApply = expressionToExecute
            End If
            ' Same rule for the aggregate. Example: field preset to Sum and caller passes None,
            ' Sum is kept; caller passes Max, Max replaces Sum; field None and caller None, None
            ' stays.
            If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
                fields(0).AggregateFunctionToApply = aggregateToApply
            End If
            ' Unlike the Shared GetMultiAsDataTable, this instance method hands the collection's
            ' Transaction to the DAO.
            Dim dao As CustomerDAO = DAOFactory.CreateCustomerDAO()
            Return dao.GetScalar(fields, Transaction, Filter, relations, groupByClause)
        End Function


        ''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
        ''' <returns>Fully instantiated DAO of the right type</returns>
        Protected Overrides Function CreateDAOInstance() As IDao
            ' Keeps base-class operations on the same DAO type that every method in this class
            ' creates through DAOFactory.CreateCustomerDAO.
            Return DAOFactory.CreateCustomerDAO()
        End Function


        ''' <summary>Creates a new transaction object</summary>
        ''' <param name="levelOfIsolation">The level of isolation.</param>
        ''' <param name="name">The name.</param>
        ''' <returns></returns>
        Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As ITransaction
            ' Both arguments go straight to the Transaction constructor; this method does not
            ' store the new transaction on the collection.
            Return New Transaction(levelOfIsolation, name)
        End Function

    End Class
End Namespace
