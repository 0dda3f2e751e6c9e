' Loads BankEntity objects into this collection through BankDAO queries keyed on one other entity,
' and also offers shared DataTable queries and single-value aggregate queries over bank fields.
' Every relation lookup comes in five overloads. The shorter ones fill in the collection's own
' item limit and sort, and either a page number and size of zero or a prefetch path, then call the
' fullest overload for that relation. Each fullest overload empties the collection unless
' SuppressClearInGetMulti is set, gets a BankDAO from DAOFactory, and hands it the current
' transaction, this collection, limit, sort, entity factory, the related entity and the paging
' pair or prefetch path. It returns the DAO's Boolean unchanged. The two overridden members at the
' end supply the DAO and transaction objects the base class asks for.
Option Strict Off
Option Explicit On

Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace CollectionClasses


    ''' <summary>Collection class for type 'BankEntity'</summary>
    <Serializable()> _
    Public Class BankCollection
        Inherits EntityCollectionBase(Of BankEntity)

#Region "Class Constructors"
        ''' <summary>
        ''' CTor
        ''' </summary>
        public Sub New()
            ' Uses a new BankEntityFactory, which the base class keeps. Every fetch overload below
            ' reads it back through MyBase.EntityFactoryToUse and passes it to the DAO, so
            ' entities built for this collection come from it.
            MyBase.New (New BankEntityFactory)
        End Sub
        
        ''' <summary>CTor</summary>
        ''' <param name="initialContents">The initial contents of this collection.</param>
        Public Sub New(ByVal initialContents As IList(Of BankEntity))
            ' The base constructor runs first, so the factory is in place before AddRange puts the
            ' given entities into the collection.
            MyBase.New(New BankEntityFactory())
            AddRange(initialContents)
        End Sub
        ''' <summary>CTor</summary>
        ''' <param name="entityFactoryToUse">Factory to use when this collection creates new entity objects.</param>
        Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
            ' Lets a caller supply a different factory. The base class receives it, and every
            ' relation fetch and prefetch fetch below passes it on through
            ' MyBase.EntityFactoryToUse, so it changes what the DAO is given to build entities
            ' with.
            MyBase.New(entityFactoryToUse)
        End Sub
        
        #Region "Serialization constructor"

        ''' <summary>CTor</summary>
        ''' <param name="info">The serialization info.</param>
        ''' <param name="context">The serialization context.</param>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' The SerializationInfo and StreamingContext go to the base class unchanged, so all
            ' restored state comes from EntityCollectionBase. Being Protected, this constructor is
            ' reached only through deserialization or a subclass constructor.
            MyBase.New(info, context)
        End Sub

        #End Region
#End Region

#Region "Custom CollectionBase Code"
     
	
		' __LLBLGENPRO_USER_CODE_REGION_START CollectionMethods
        Public Function GetMultiManyToManyUsingAccountCollectionViaPaymentVoucher(ByVal accountInstance As IEntity) As Boolean

            ' Reads the collection's MaxNumberOfItemsToReturn and SortClauses at the moment of the
            ' call, so setting those properties beforehand changes this fetch. For example, with a
            ' limit of 50 and a sort set, this becomes the paging overload with (accountInstance,
            ' 50, sort, 0, 0).
            Return GetMultiManyToManyUsingAccountCollectionViaPaymentVoucher(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingAccountCollectionViaPaymentVoucher(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            ' Takes the caller's limit and sort in place of the collection's own, and still passes
            ' zero for both page number and page size, so it lands in the same paging overload as
            ' the one-argument form.
            Return GetMultiManyToManyUsingAccountCollectionViaPaymentVoucher(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        ''' <summary>
        ''' End point of both shorter non-prefetch overloads for this relation. It is not
        ''' Overridable, so a subclass cannot intercept this chain, unlike the prefetch form below.
        ''' The two chains never meet, so one call can carry paging values or a prefetch path but
        ''' not both.
        ''' </summary>
        Public Function GetMultiManyToManyUsingAccountCollectionViaPaymentVoucher(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' When SuppressClearInGetMulti is False the collection is emptied first, so afterwards
            ' it holds only what this fetch produces. When True, entities already present stay in
            ' place across the call.
            If (Not Me.SuppressClearInGetMulti) Then
                ' Clearing has to come before the DAO call, because the DAO receives this same
                ' collection as an argument; emptying it afterwards would throw away what the
                ' fetch put there.
                Me.Clear()
            End If
            ' A fresh BankDAO comes from DAOFactory on every call. No DAO is kept in a field of
            ' this class, so nothing carries over between fetches through a DAO object.
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' Argument order matters: transaction, this collection, limit, sort, entity factory,
            ' the related entity, then page number and page size. MyBase.Transaction ties the
            ' fetch to any transaction the collection takes part in. accountInstance is typed
            ' IEntity, so nothing here stops an entity of another type from reaching the DAO.
            return dao.GetMultiUsingAccountCollectionViaPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, accountInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingAccountCollectionViaPaymentVoucher(ByVal accountInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            ' Starts the prefetch chain. It reads the collection's own limit and sort, then calls
            ' the Overridable prefetch overload through Me, so an override in a subclass also runs
            ' for callers of this shorter form.
            Return GetMultiManyToManyUsingAccountCollectionViaPaymentVoucher(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        ''' <summary>
        ''' Overridable fullest form for fetches that also take a prefetch path. It has no page
        ''' arguments; the DAO method it calls takes the path where the paging form passes page
        ''' number and size.
        ''' </summary>
        Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaPaymentVoucher(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            ' Same clear rule as the paging form. Setting SuppressClearInGetMulti leaves items
            ' from earlier fetches in the collection when this one runs.
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' Same arguments in the same order as the paging call up to accountInstance, with
            ' prefetchPathToUse last. A Nothing path is passed on without any check here.
            return dao.GetMultiUsingAccountCollectionViaPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingAccountCollectionViaReceiptVoucher(ByVal accountInstance As IEntity) As Boolean

            ' Defaults exactly like the PaymentVoucher lookup above, and only the relation
            ' differs. It takes the collection's limit and sort plus page number 0 and page size
            ' 0, and forwards to the paging overload for ReceiptVoucher.
            Return GetMultiManyToManyUsingAccountCollectionViaReceiptVoucher(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingAccountCollectionViaReceiptVoucher(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            Return GetMultiManyToManyUsingAccountCollectionViaReceiptVoucher(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingAccountCollectionViaReceiptVoucher(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' Passes the same eight arguments in the same order as the PaymentVoucher call. Only
            ' the DAO method that receives them changes, so both lookups share every rule about
            ' clearing, transaction and factory.
            return dao.GetMultiUsingAccountCollectionViaReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, accountInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingAccountCollectionViaReceiptVoucher(ByVal accountInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            ' Forwards the collection's current limit and sort to the Overridable prefetch
            ' overload. The call goes through Me, so a subclass override is used.
            Return GetMultiManyToManyUsingAccountCollectionViaReceiptVoucher(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaReceiptVoucher(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                ' The collection is emptied before the prefetch fetch unless
                ' SuppressClearInGetMulti is set, matching the paging chain.
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingAccountCollectionViaReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingAccountCollectionViaBankAccount(ByVal accountInstance As IEntity) As Boolean

            ' Keyed on accountInstance like the two lookups above, but through the BankAccount
            ' relation. The limit and sort come from the collection at the moment of the call.
            Return GetMultiManyToManyUsingAccountCollectionViaBankAccount(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingAccountCollectionViaBankAccount(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            ' Example: calling with (acct, 10, Nothing) reaches the paging overload as (acct, 10,
            ' Nothing, 0, 0). A Nothing sort is forwarded without any check here.
            Return GetMultiManyToManyUsingAccountCollectionViaBankAccount(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingAccountCollectionViaBankAccount(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' The result is whatever Boolean the DAO's BankAccount method returns. This method
            ' adds no handling of its own for a False result or an exception.
            return dao.GetMultiUsingAccountCollectionViaBankAccount(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, accountInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingAccountCollectionViaBankAccount(ByVal accountInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            Return GetMultiManyToManyUsingAccountCollectionViaBankAccount(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        ''' <summary>
        ''' Overriding this prefetch form replaces both prefetch entry points for the BankAccount
        ''' relation, but the two paging entry points keep running the code shown here.
        ''' </summary>
        Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaBankAccount(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingAccountCollectionViaBankAccount(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal accountChequeInstance As IEntity) As Boolean

            ' The only lookup keyed on accountChequeInstance. It defaults like the account
            ' lookups: the collection's limit and sort, and zero for both paging values.
            Return GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            Return GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' Whether existing entities are kept depends only on the value of
            ' SuppressClearInGetMulti when the call is made. Changing the flag between two calls
            ' affects only the later one.
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' Paging values reach the DAO exactly as given. A caller wanting page 3 of 20 rows
            ' passes pageNumber 3 and pageSize 20, and nothing here checks for negative or zero
            ' values.
            return dao.GetMultiUsingAccountChequeCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            ' Supplies the collection's limit and sort but no paging values, because the prefetch
            ' overload has no page parameters.
            Return GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingAccountChequeCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal bankAccountInstance As IEntity) As Boolean

            ' First lookup keyed on bankAccountInstance. The other bankAccountInstance lookups
            ' below follow the same pattern and differ only in the DAO method they reach.
            Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            ' The limit is Int64 while page number and page size are Integer. A limit above
            ' Int32.MaxValue, such as 3000000000, can therefore be passed through this chain, but
            ' a page size that large cannot.
            Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' bankAccountInstance goes into the sixth argument slot of the DAO call, after the
            ' entity factory, the same place accountInstance takes in the account lookups.
            return dao.GetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' Differs from the paging call only in the last slot, where prefetchPathToUse takes
            ' the place of the page number and page size pair.
            return dao.GetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal bankAccountInstance As IEntity) As Boolean

            ' Defaults for the MiscellaneousRevenue relation: limit and sort from the collection,
            ' page number 0 and page size 0.
            Return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            Return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' The clear runs before the DAO is created. If DAOFactory or the DAO call throws, the
            ' collection has already been emptied, unless clearing was suppressed.
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' Passes MyBase.EntityFactoryToUse, so a collection built with a caller-supplied
            ' factory hands that factory to this relation's fetch too.
            return dao.GetMultiUsingBankAccountCollectionViaMiscellaneousRevenue(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            ' Shorter prefetch form: the caller supplies only bankAccountInstance and the path,
            ' and the limit and sort come from the collection.
            Return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingBankAccountCollectionViaMiscellaneousRevenue(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity) As Boolean

            ' Defaults like the other bankAccountInstance lookups and reaches the
            ' VendorPaymentVoucher paging overload with zero paging values.
            Return GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            ' With an explicit limit of 0 and a Nothing sort, the call becomes
            ' (bankAccountInstance, 0, Nothing, 0, 0). This method passes the zero limit on
            ' unchanged.
            Return GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' The DAO's VendorPaymentVoucher method for bank accounts is given the collection's
            ' transaction, the same one the other fetches and GetScalar read from
            ' MyBase.Transaction.
            return dao.GetMultiUsingBankAccountCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            Return GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' Prefetch call for this relation. Its argument list matches the paging call except
            ' for the final path argument.
            return dao.GetMultiUsingBankAccountCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal bankAccountInstance As IEntity) As Boolean

            ' Defaults for the VendorReceiptVoucher relation keyed on a bank account, with page
            ' number and page size both 0.
            Return GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            Return GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' Skipped when SuppressClearInGetMulti is True. A caller can then run this fetch after
            ' another one without the collection losing the first fetch's items.
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingBankAccountCollectionViaVendorReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            ' Forwards to the prefetch overload below, reading MaxNumberOfItemsToReturn and
            ' SortClauses from the base class at call time.
            Return GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaVendorReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' Ends with prefetchPathToUse, like every prefetch call here. A Nothing path is
            ' forwarded without a check.
            return dao.GetMultiUsingBankAccountCollectionViaVendorReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal bankAccountInstance As IEntity) As Boolean

            ' Last of the bankAccountInstance lookups. It defaults the same way and reaches the
            ' EmployeeReceiptVoucher paging overload.
            Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' Each lookup makes its own DAO and builds its own arguments, so two lookups run one
            ' after another share only the collection, its settings and its transaction.
            return dao.GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            ' Prefetch defaulting for EmployeeReceiptVoucher: the caller's path with the
            ' collection's own limit and sort.
            Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal cashAccountInstance As IEntity) As Boolean

            ' First lookup keyed on cashAccountInstance. The cash account lookups below cover the
            ' same relations as the bank account lookups and differ only in parameter name and DAO
            ' method.
            Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            ' Explicit limit and sort from the caller, with zero paging. For example, (cash, 100,
            ' sort) becomes (cash, 100, sort, 0, 0).
            Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' cashAccountInstance fills the related-entity slot. Which relation it is matched
            ' through is chosen only by the DAO method name.
            return dao.GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            ' The shorter prefetch form adds nothing of its own; all clearing and DAO work happens
            ' in the Overridable overload it calls.
            Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal cashAccountInstance As IEntity) As Boolean

            ' Defaults for cash accounts through MiscellaneousRevenue: collection limit and sort,
            ' page number 0 and page size 0.
            Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' If the fetch fails after this clear, the collection stays empty rather than keeping
            ' its earlier contents, because the clear has already run.
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingCashAccountCollectionViaMiscellaneousRevenue(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            ' Prefetch defaulting for this relation. The path is the only thing the caller adds
            ' beyond the cash account.
            Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingCashAccountCollectionViaMiscellaneousRevenue(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal cashAccountInstance As IEntity) As Boolean

            ' Defaults for cash accounts through VendorReceiptVoucher, reaching the paging
            ' overload with both paging values at zero.
            Return GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            Return GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' All eight values go to the DAO unchanged. This method does no validation of the cash
            ' account, limit, sort or paging.
            return dao.GetMultiUsingCashAccountCollectionViaVendorReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            Return GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        ''' <summary>
        ''' A subclass that overrides this changes the result of both prefetch entry points for this
        ''' relation, since the shorter one calls through Me.
        ''' </summary>
        Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaVendorReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingCashAccountCollectionViaVendorReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(ByVal cashAccountInstance As IEntity) As Boolean

            ' Defaults for cash accounts through CustomerReceiptVoucher: limit and sort from the
            ' collection and zero for both paging values.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' Like every paging call here, the collection itself is passed as the second argument,
            ' so the DAO works against this instance and not a new collection.
            return dao.GetMultiUsingCashAccountCollectionViaCustomerReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            ' Forwards the caller's path with the collection's current limit and sort to the
            ' Overridable prefetch overload.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingCashAccountCollectionViaCustomerReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal cashAccountInstance As IEntity) As Boolean

            ' Last of the cash account lookups. It defaults the same way and reaches the
            ' VendorPaymentVoucher paging overload.
            Return GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            Return GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' The flag is read on each call, so one collection can be cleared for some fetches and
            ' not others by toggling SuppressClearInGetMulti between them.
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' Passes the cash account through to the DAO's VendorPaymentVoucher method for cash
            ' accounts, with this collection's transaction first.
            return dao.GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            Return GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' Prefetch variant of the same DAO method family. The path replaces the paging pair,
            ' and all other arguments keep their positions.
            return dao.GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingCurrencyCollectionViaReceiptVoucher(ByVal currencyInstance As IEntity) As Boolean

            ' First lookup keyed on currencyInstance. The currency lookups below use the same
            ' five-overload pattern and differ only in the DAO method reached.
            Return GetMultiManyToManyUsingCurrencyCollectionViaReceiptVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCurrencyCollectionViaReceiptVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            ' The caller's limit and sort with zero paging. For example, (cur, 25, sort) becomes
            ' (cur, 25, sort, 0, 0) in the paging overload.
            Return GetMultiManyToManyUsingCurrencyCollectionViaReceiptVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCurrencyCollectionViaReceiptVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' currencyInstance goes to the DAO's ReceiptVoucher method for currencies in the same
            ' slot every related entity uses.
            return dao.GetMultiUsingCurrencyCollectionViaReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingCurrencyCollectionViaReceiptVoucher(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            ' Prefetch defaulting for currencies through ReceiptVoucher, with the collection's
            ' limit and sort.
            Return GetMultiManyToManyUsingCurrencyCollectionViaReceiptVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaReceiptVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingCurrencyCollectionViaReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingCurrencyCollectionViaPaymentVoucher(ByVal currencyInstance As IEntity) As Boolean

            ' Defaults for currencies through PaymentVoucher: limit and sort from the collection,
            ' page number 0 and page size 0.
            Return GetMultiManyToManyUsingCurrencyCollectionViaPaymentVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCurrencyCollectionViaPaymentVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            Return GetMultiManyToManyUsingCurrencyCollectionViaPaymentVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCurrencyCollectionViaPaymentVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' When a fetch here is paired with a previous lookup and SuppressClearInGetMulti is
            ' True, the collection can end up holding entities from both, since nothing is removed
            ' here.
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' Returns the DAO's Boolean directly. Any interpretation of True or False is left to
            ' the caller.
            return dao.GetMultiUsingCurrencyCollectionViaPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPaymentVoucher(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            Return GetMultiManyToManyUsingCurrencyCollectionViaPaymentVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        ''' <summary>
        ''' Overridable prefetch form for currencies through PaymentVoucher; the paging form for the
        ''' same relation cannot be overridden.
        ''' </summary>
        Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaPaymentVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingCurrencyCollectionViaPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As IEntity) As Boolean

            ' Defaults for currencies through EmployeeReceiptVoucher, forwarding with zero paging
            ' values.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' Same argument order as every paging call: transaction, collection, limit, sort,
            ' factory, currency, page number, page size.
            return dao.GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            ' Shorter prefetch form for this relation; the collection's own limit and sort fill
            ' the missing arguments.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(ByVal currencyInstance As IEntity) As Boolean

            ' Defaults for currencies through MiscellaneousRevenue, reaching the paging overload
            ' with page number 0 and page size 0.
            Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' The clear depends only on the flag and not on the arguments, so even a call with a
            ' limit of 0 or a Nothing currency empties the collection first.
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' Passes currencyInstance to the DAO's MiscellaneousRevenue method for currencies; a
            ' Nothing currency is not checked here.
            return dao.GetMultiUsingCurrencyCollectionViaMiscellaneousRevenue(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        ''' <summary>
        ''' Overridable prefetch form. It clears, creates a DAO and calls it in the same order as
        ''' the paging form.
        ''' </summary>
        Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingCurrencyCollectionViaMiscellaneousRevenue(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal currencyInstance As IEntity) As Boolean

            ' Last currency lookup. It defaults for CustomerReceiptVoucher with the collection's
            ' limit and sort and zero paging.
            Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' The fetch uses the collection's factory and transaction, like every other lookup in
            ' this class.
            return dao.GetMultiUsingCurrencyCollectionViaCustomerReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            ' Prefetch defaulting for currencies through CustomerReceiptVoucher.
            Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingCurrencyCollectionViaCustomerReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As IEntity) As Boolean

            ' The only lookup keyed on customerInstance. It defaults with the collection's limit
            ' and sort and page number and size of zero.
            Return GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(customerInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            ' Caller's limit and sort with zero paging. For example, (cust, 5, Nothing) becomes
            ' (cust, 5, Nothing, 0, 0).
            Return GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' customerInstance goes to the DAO in the related-entity slot, through the
            ' CustomerReceiptVoucher relation.
            return dao.GetMultiUsingCustomerCollectionViaCustomerReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, customerInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            ' Prefetch defaulting for customers, forwarding to the Overridable overload through
            ' Me.
            Return GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(customerInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingCustomerCollectionViaCustomerReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As IEntity) As Boolean

            ' The only lookup keyed on employeeInstance. It defaults the usual way and reaches the
            ' EmployeeReceiptVoucher paging overload.
            Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' Hands employeeInstance to the DAO's EmployeeReceiptVoucher method for employees,
            ' after the collection, limit, sort and factory.
            return dao.GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            ' Shorter prefetch form for employees; only the path is added to the employee
            ' argument.
            Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeeInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As IEntity) As Boolean

            ' The only lookup keyed on employeePurposeInstance. It defaults with the collection's
            ' limit and sort and zero paging.
            Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            ' Explicit limit and sort, still zero paging. For example, (purpose, 200, sort)
            ' becomes (purpose, 200, sort, 0, 0).
            Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' employeePurposeInstance reaches the DAO's EmployeeReceiptVoucher method for employee
            ' purposes in the usual slot.
            return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, employeePurposeInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        ''' <summary>
        ''' Overridable prefetch form for employee purposes; overriding it covers the shorter
        ''' prefetch overload as well.
        ''' </summary>
        Public Overridable Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeePurposeInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal paymentTypeInstance As IEntity) As Boolean

            ' First lookup keyed on paymentTypeInstance. The payment type lookups below follow the
            ' same pattern across five relations.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' Clears before the DAO exists, so the order stays: clear, create DAO, call DAO.
            ' Reversing the clear and the call would lose the fetched entities.
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' paymentTypeInstance goes to the DAO's VendorReceiptVoucher method for payment types,
            ' with paging values passed as given.
            return dao.GetMultiUsingPaymentTypeCollectionViaVendorReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            ' Prefetch defaulting for payment types through VendorReceiptVoucher.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingPaymentTypeCollectionViaVendorReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity) As Boolean

            ' Defaults for payment types through VendorPaymentVoucher: collection limit and sort,
            ' page number 0 and page size 0.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' Same eight-argument shape as every paging call; only the DAO method name differs
            ' from the neighbouring payment type lookups.
            return dao.GetMultiUsingPaymentTypeCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            ' Forwards the caller's path with the collection's limit and sort.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingPaymentTypeCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal paymentTypeInstance As IEntity) As Boolean

            ' Defaults for payment types through MiscellaneousRevenue, with zero paging values.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            Return GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' A True SuppressClearInGetMulti leaves any entities from earlier payment type lookups
            ' in place alongside this fetch's arguments going to the DAO.
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' Passes the paging pair as Integer values straight to the DAO; page number and page
            ' size are not adjusted or checked here.
            return dao.GetMultiUsingPaymentTypeCollectionViaMiscellaneousRevenue(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            Return GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        ''' <summary>
        ''' Overridable prefetch form for payment types through MiscellaneousRevenue.
        ''' </summary>
        Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingPaymentTypeCollectionViaMiscellaneousRevenue(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal paymentTypeInstance As IEntity) As Boolean

            ' Defaults for payment types through CustomerReceiptVoucher, with the collection's
            ' limit and sort and zero paging.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' paymentTypeInstance reaches the DAO's CustomerReceiptVoucher method for payment
            ' types.
            return dao.GetMultiUsingPaymentTypeCollectionViaCustomerReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            ' Shorter prefetch form; the collection's settings fill the limit and sort.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingPaymentTypeCollectionViaCustomerReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As IEntity) As Boolean

            ' Last payment type lookup. It defaults for EmployeeReceiptVoucher with zero paging
            ' values.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' Hands the payment type and paging values to the DAO's EmployeeReceiptVoucher method
            ' for payment types.
            return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            ' Prefetch defaulting for payment types through EmployeeReceiptVoucher.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(ByVal vendorInstance As IEntity) As Boolean

            ' First lookup keyed on vendorInstance. It defaults with the collection's limit and
            ' sort and zero paging for VendorReceiptVoucher.
            Return GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            ' Caller's limit and sort with zero paging. For example, (vend, 30, sort) becomes
            ' (vend, 30, sort, 0, 0).
            Return GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' vendorInstance fills the related-entity slot of the DAO's VendorReceiptVoucher
            ' method for vendors.
            return dao.GetMultiUsingVendorCollectionViaVendorReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, vendorInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(ByVal vendorInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            ' Prefetch defaulting for vendors through VendorReceiptVoucher.
            Return GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingVendorCollectionViaVendorReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, vendorInstance, prefetchPathToUse)

        End Function


        Public Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity) As Boolean

            ' Last relation lookup in the class. It defaults for vendors through
            ' VendorPaymentVoucher with zero paging values.
            Return GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression) As Boolean

            Return GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function


        Public Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' Passes vendorInstance to the DAO's VendorPaymentVoucher method for vendors, with the
            ' usual transaction, collection, limit, sort, factory and paging arguments.
            return dao.GetMultiUsingVendorCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,        MyBase.EntityFactoryToUse, vendorInstance, pageNumber, pageSize)

        End Function


		Public Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity, ByVal prefetchPathToUse as IPrefetchPath) As Boolean

            ' Shorter prefetch form for vendors; it reaches the Overridable overload below through
            ' Me.
            Return GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

        End Function


        ''' <summary>
        ''' Overridable prefetch form for vendors through VendorPaymentVoucher. It clears, creates a
        ''' DAO and calls it in the same order as every other lookup.
        ''' </summary>
        Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn as Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse as IPrefetchPath) As Boolean
            If (Not Me.SuppressClearInGetMulti) Then
                Me.Clear()
            End If
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            return dao.GetMultiUsingVendorCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, vendorInstance, prefetchPathToUse)

        End Function


        ' __LLBLGENPRO_USER_CODE_REGION_END

#End Region

#Region "Custom GetMultiAsDataTable"

        ''' <summary>
        ''' Shared, so it needs no collection instance. It reads no collection settings and clears
        ''' nothing, and returns the DataTable the DAO produces. Passing Nothing for relations and
        ''' zero for page number and page size routes it to the fullest overload.
        ''' </summary>
        Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As System.Data.DataTable

            Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)

        End Function


        Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As System.Data.DataTable

            ' Adds a relations collection for the DAO; paging still defaults to zero for both
            ' values.
            Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)

        End Function


        Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As System.Data.DataTable

            ' No transaction is passed, because a Shared method has no MyBase.Transaction to read.
            ' This query is not tied to any collection's transaction by this code.
            Dim dao As BankDAO = DAOFactory.CreateBankDAO()

            ' The DAO takes the arguments in a different order from this method's parameters:
            ' limit and sort come before the filter. Any reordering here must keep that mapping.
            Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)

        End Function

#End Region

#Region "Custom GetScalar"

        Public Overloads Function GetScalar(ByVal fieldIndex As BankFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
            ' Single-field aggregate over bank fields with no expression, filter, relations or
            ' group-by. For example, GetScalar(fieldIndex, AggregateFunction.Count) reaches the
            ' full overload as (fieldIndex, Nothing, Count, Nothing, Nothing, Nothing).
            Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        Public Overloads Function GetScalar(ByVal fieldIndex As BankFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
            ' Adds an expression for the field; filter, relations and group-by stay Nothing.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        Public Overloads Function GetScalar(ByVal fieldIndex As BankFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
            ' Adds a filter predicate; relations and group-by are still passed as Nothing.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
        End Function

        Public Overloads Function GetScalar(ByVal fieldIndex As BankFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
            ' Passes Nothing for relations but keeps groupByClause, so groupByClause moves from
            ' fifth position in this overload to sixth in the full call.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
        End Function

        ''' <summary>
        ''' Overridable full form. It builds a one-field set, decides which expression and aggregate
        ''' apply, then asks a fresh BankDAO for the value within this collection's transaction. The
        ''' result comes back as Object, and callers convert it themselves.
        ''' </summary>
        Public Overridable Overloads Function GetScalar(ByVal fieldIndex As BankFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object

            Dim dao As BankDAO

            ' LLBLGEN-707
            Dim fields As New EntityFields(1)
            ' Creates the field from the BankFieldIndex through EntityFieldFactory. The next two
            ' checks compare any expression or aggregate already on the field with the caller's
            ' arguments.
            fields(0) = EntityFieldFactory.Create(fieldIndex)

            ' Keeps the field's own expression only when it has one and the caller gave none. With
            ' no field expression and a Nothing argument, Nothing is set again; with field
            ' expression E and a Nothing argument, E stays; any caller expression X replaces what
            ' was there.
            If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
                fields(0).ExpressionToApply = expressionToExecute
            End If

            ' Same precedence for the aggregate: a caller value of None keeps a preset aggregate,
            ' and any other value wins. Field Count with caller None stays Count; field Count with
            ' caller Sum becomes Sum; a field with None takes the caller's value, even None.
            If fields(0).AggregateFunctionToApply = SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None OrElse aggregateToApply <> SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None Then
                fields(0).AggregateFunctionToApply = aggregateToApply
            End If

            ' The DAO is created only after the field set is ready, from the same DAOFactory
            ' method every other member here uses.
            dao = DAOFactory.CreateBankDAO()

            ' Passes the collection's MyBase.Transaction, so a scalar asked for through this
            ' collection uses the same transaction as its relation fetches.
            Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)

        End Function

#End Region

#Region "IEntityCollection Members"

    	''<summary>Creates the DAO instance for the DAO singleton</summary>
        Protected Overrides Function CreateDAOInstance() As IDao

            ' Returns a new BankDAO from the same DAOFactory method the fetch methods use, so the
            ' base class works with the same DAO type as this class.
            Return DAOFactory.CreateBankDAO()

        End Function

        ''<summary>CreateTransaction Method which forwards the call to the real Transaction object.</summary>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name as String) As ITransaction

            ' Builds this layer's Transaction from the isolation level and name the base class
            ' supplies, so transactions started through the collection are of that type.
            Return New Transaction(levelOfIsolation, name)

        End Function


#End Region

    End Class


End Namespace
