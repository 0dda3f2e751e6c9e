Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Runtime.Serialization


Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.ValidatorClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access




Namespace CollectionClasses

    ''' <summary>Collection for CreditMemoPurpose entities. It's thin and doesn't offer more functionality than its base class.</summary>
    <Serializable()> _
    Public Class CreditMemoPurposeCollection
        Inherits EntityCollectionBase(Of CreditMemoPurposeEntity)

        ''' <summary>CTor. Creates a new, empty collection</summary>
        Public Sub New()
            ' This factory is what the fetch methods hand to the DAO as EntityFactoryToUse to
            ' build each loaded entity.
            MyBase.New(New CreditMemoPurposeEntityFactory())
        End Sub

        ''' <summary>CTor. Creates a new, empty collection and provides a list of contents to start with. The elements added to the collection will NOT get any relations assigned.</summary>
        Public Sub New(ByVal initialContents As IList(Of CreditMemoPurposeEntity))
            MyBase.New(New CreditMemoPurposeEntityFactory())
            ' The base constructor runs first so the factory is in place before the initial
            ' contents are added. Added elements get no relations assigned.
            MyBase.AddRange(initialContents)
        End Sub

        ''' <summary>CTor. Creates a new, empty collection and provides a factory to produce new entity objects on its own. The factory will also be used to produce additional factories for related entities and the DAO.</summary>
        Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
            ' The caller's factory is used for the entities this collection creates, and for
            ' producing related factories and the DAO.
            MyBase.New(entityFactoryToUse)
        End Sub

        ''' <summary>Protected CTor for deserialization</summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' This is needed with Serializable so the base class can restore the collection's
            ' contents and settings from the serialized data.
            MyBase.New(info, context)
        End Sub


        ''' <summary>Gets all CreditMemoPurposeEntity elements which are related to the passed accountInstance.
        ''' To add a filter, you can use a PredicateExpression which has to be created using the methods of the fields of the related objects. 
        ''' </summary>
        ''' <param name="accountInstance">Entity instance to look up</param>
        ''' <remarks>Calls GetMulti with an empty filter and maxNumberOfItemsToReturn parameter</remarks>
        Public Function GetMultiManyToOne(ByVal accountInstance As IEntity) As Boolean
            ' Limit and sort come from the collection's own settings. Page number 0 and page size
            ' 0 request no paging, and Nothing means no extra filter.
            Return GetMultiManyToOne(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
        End Function

        ''' <summary>Gets all CreditMemoPurposeEntity elements which are related to the passed accountInstance.
        ''' To add a filter, you can use a PredicateExpression which has to be created using the methods of the fields of the related objects. 
        ''' </summary>
        ''' <param name="accountInstance">Entity instance to look up</param>
        ''' <param name="Filter">PredicateExpression to limit the elements to retrieve in the collection</param>
        ''' <remarks>Calls GetMulti with maxNumberOfItemsToReturn parameter</remarks>
        Public Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
            ' This uses the collection's own limit and sort settings, and 0, 0 means no paging.
            Return GetMultiManyToOne(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
        End Function

        ''' <summary>Gets all CreditMemoPurposeEntity elements which are related to the passed accountInstance.
        ''' To add a filter, you can use a PredicateExpression which has to be created using the methods of the fields of the related objects. 
        ''' </summary>
        ''' <param name="accountInstance">Entity instance to look up</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. This is useful to avoid runaway queries with too many items to return. Set to 0 to have no limitation (the default value is 0, meaning no limitation)</param>
        ''' <param name="sortClauses">Sort clauses to sort the elements which are going to be returned by this method</param>
        ''' <param name="Filter">PredicateExpression to limit the elements to retrieve in the collection</param>
        ''' <remarks>Calls GetMulti with fetch optimization using a relation</remarks>
        Public Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
            ' This forwards with 0, 0, so this overload never pages.
            Return GetMultiManyToOne(accountInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
        End Function

        ''' <summary>Gets all CreditMemoPurposeEntity elements which are related to the passed accountInstance.
        ''' To add a filter, you can use a PredicateExpression which has to be created using the methods of the fields of the related objects. 
        ''' </summary>      
        ''' <param name="accountInstance">Entity instance to look up</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. This is useful to avoid runaway queries with too many items to return. Set to 0 to have no limitation (the default value is 0, meaning no limitation)</param>
        ''' <param name="sortClauses">Sort clauses to sort the elements which are going to be returned by this method</param>
        ''' <param name="Filter">PredicateExpression to limit the elements to retrieve in the collection</param>
        ''' <param name="pageNumber">The page number to retrieve</param>
        ''' <param name="pageSize">The page size of the page to retrieve</param>
        ''' <remarks>Calls GetMulti with fetch optimization using a relation</remarks>
        Public Overridable Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            Dim toReturn As Boolean = False
            ' When accountInstance is Nothing, this is False and the call falls through to a plain
            ' GetMulti on Filter alone. That returns every purpose matching Filter, or every
            ' purpose when Filter is Nothing too, rather than an empty result.
            toReturn = toReturn Or (accountInstance Is Nothing = False)
            If (Not toReturn) Then
                ' No relations are passed here, so the query reads the purpose rows alone with no
                ' join to the account.
                Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
            Else
                ' This branch clears the collection itself, because the DAO below fills Me
                ' directly. With SuppressClearInGetMulti set, the fetched rows are added to
                ' whatever the collection already holds, so duplicates are possible across
                ' repeated calls.
                If Not MyBase.SuppressClearInGetMulti Then
                    MyBase.Clear()
                End If
                ' A new DAO is created on every call; the collection keeps no DAO between calls.
                Dim dao As CreditMemoPurposeDAO = DAOFactory.CreateCreditMemoPurposeDAO()
                ' Me is passed so the DAO loads the fetched entities straight into this
                ' collection, building them with EntityFactoryToUse. The Boolean result comes from
                ' the DAO.
                Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, accountInstance, pageNumber, pageSize)
            End If
        End Function
        ''' <summary>Deletes all entities from the persistent storage, which are related to the passed entity.</summary>
        ''' <param name="accountInstance">Entity instance to delete the elements in this collection for</param>
        Public Function DeleteMultiManyToOne(ByVal accountInstance As IEntity) As Integer
            Dim dao As CreditMemoPurposeDAO = DAOFactory.CreateCreditMemoPurposeDAO()
            ' This acts on persistent storage only. This collection's contents are not touched, so
            ' entities already loaded here stay in memory after their rows are deleted.
            Return dao.DeleteMulti(MyBase.Transaction, accountInstance)
        End Function
        ''' <summary>Updates all entities in the persistent storage which are related to the passed accountInstance with field values of the passed entityWithNewValues parameter.</summary>
        ''' <param name="entityWithNewValues">Entity object which holds the new values to update related elements in the persistent storage to</param>
        ''' <param name="accountInstance">Related entity instance to update all related elements for.</param>
        Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As CreditMemoPurposeEntity, ByVal accountInstance As IEntity) As Integer
            Dim dao As CreditMemoPurposeDAO = DAOFactory.CreateCreditMemoPurposeDAO()
            ' Like the delete, this changes storage only. Entities already loaded into this
            ' collection keep their old values until they are fetched again.
            Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, accountInstance)
        End Function
        ''' <summary>Gets all CreditMemoPurposeEntity elements, which have a CustomerCreditMemoEntity element related to the passed currencyInstance.</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance to look up</param>
        ''' <remarks>Calls GetMulti with an empty filter and maxNumberOfItemsToReturn parameter</remarks>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerCreditMemo(ByVal currencyInstance As IEntity) As Boolean
            ' This forwards with the collection's own limit and sort and with 0, 0, so there is no
            ' paging.
            Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerCreditMemo(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Gets all CreditMemoPurposeEntity elements, which have a CustomerCreditMemoEntity element related to the passed currencyInstance.</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance to look up</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. This is useful to avoid runaway queries with too many items to return. Set to 0 to have no limitation (the default value is 0, meaning no limitation)</param>
        ''' <param name="sortClauses">Sort clauses to sort the elements which are going to be returned by this method</param>
        ''' <remarks>Calls GetMulti with fetch optimization using a relation</remarks>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerCreditMemo(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
            ' 0, 0 for page number and page size means the result is not paged.
            Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerCreditMemo(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function

        ''' <summary>Gets all CreditMemoPurposeEntity elements, which have a CustomerCreditMemoEntity element related to the passed currencyInstance.</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance to look up</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. This is useful to avoid runaway queries with too many items to return. Set to 0 to have no limitation (the default value is 0, meaning no limitation)</param>
        ''' <param name="sortClauses">Sort clauses to sort the elements which are going to be returned by this method</param>
        ''' <param name="pageNumber">The page number to retrieve</param>
        ''' <param name="pageSize">The page size of the page to retrieve</param>
        ''' <remarks>Calls GetMulti with fetch optimization using a relation</remarks>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerCreditMemo(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' The many-to-many fetches clear the collection unless suppressed, for the same reason
            ' as the many-to-one path: the DAO appends into Me.
            If Not MyBase.SuppressClearInGetMulti Then
                MyBase.Clear()
            End If

            ' This DAO call joins through CustomerCreditMemo to match currencyInstance, with
            ' paging applied when pageSize is nonzero.
            Dim dao As CreditMemoPurposeDAO = DAOFactory.CreateCreditMemoPurposeDAO()
            Return dao.GetMultiUsingCurrencyCollectionViaCustomerCreditMemo(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
        End Function
        ''' <summary>Gets all CreditMemoPurposeEntity elements, which have a CustomerCreditMemoEntity element related to the passed currencyInstance, using a prefetch path to define the path to fetch by this method</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance to look up</param>
        ''' <param name="prefetchPathToUse">the prefetch path to use for this fetch query</param>
        ''' <remarks>Calls GetMulti with an empty filter and maxNumberOfItemsToReturn parameter</remarks>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerCreditMemo(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' This resolves to the four-argument prefetch overload, not the paged one, so no
            ' paging applies.
            Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerCreditMemo(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Gets all CreditMemoPurposeEntity elements, which have a CustomerCreditMemoEntity element related to the passed currencyInstance, using a prefetch path to define the path to fetch by this method</summary>
        ''' <param name="currencyInstance">CurrencyEntity instance to look up</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. This is useful to avoid runaway queries with too many items to return. Set to 0 to have no limitation (the default value is 0, meaning no limitation)</param>
        ''' <param name="sortClauses">Sort clauses to sort the elements which are going to be returned by this method</param>
        ''' <param name="prefetchPathToUse">the prefetch path to use for this fetch query</param>
        ''' <remarks>Calls GetMulti with a sort clause and fetch optimization using a relation</remarks>
        Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerCreditMemo(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The prefetch overloads take no page number or size, so these fetches are never
            ' paged. They also take no filter, so only the relation to currencyInstance limits the
            ' rows.
            If Not MyBase.SuppressClearInGetMulti Then
                MyBase.Clear()
            End If

            ' The prefetch path is passed to the DAO, so related entities are loaded in the same
            ' fetch as the purposes.
            Dim dao As CreditMemoPurposeDAO = DAOFactory.CreateCreditMemoPurposeDAO()
            Return dao.GetMultiUsingCurrencyCollectionViaCustomerCreditMemo(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
        End Function
        ''' <summary>Gets all CreditMemoPurposeEntity elements, which have a CustomerCreditMemoEntity element related to the passed customerInstance.</summary>
        ''' <param name="customerInstance">CustomerEntity instance to look up</param>
        ''' <remarks>Calls GetMulti with an empty filter and maxNumberOfItemsToReturn parameter</remarks>
        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerCreditMemo(ByVal customerInstance As IEntity) As Boolean
            ' This forwards with the collection's own limit and sort and with 0, 0, so there is no
            ' paging.
            Return GetMultiManyToManyUsingCustomerCollectionViaCustomerCreditMemo(customerInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Gets all CreditMemoPurposeEntity elements, which have a CustomerCreditMemoEntity element related to the passed customerInstance.</summary>
        ''' <param name="customerInstance">CustomerEntity instance to look up</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. This is useful to avoid runaway queries with too many items to return. Set to 0 to have no limitation (the default value is 0, meaning no limitation)</param>
        ''' <param name="sortClauses">Sort clauses to sort the elements which are going to be returned by this method</param>
        ''' <remarks>Calls GetMulti with fetch optimization using a relation</remarks>
        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerCreditMemo(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
            ' 0, 0 for page number and page size means the result is not paged.
            Return GetMultiManyToManyUsingCustomerCollectionViaCustomerCreditMemo(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function

        ''' <summary>Gets all CreditMemoPurposeEntity elements, which have a CustomerCreditMemoEntity element related to the passed customerInstance.</summary>
        ''' <param name="customerInstance">CustomerEntity instance to look up</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. This is useful to avoid runaway queries with too many items to return. Set to 0 to have no limitation (the default value is 0, meaning no limitation)</param>
        ''' <param name="sortClauses">Sort clauses to sort the elements which are going to be returned by this method</param>
        ''' <param name="pageNumber">The page number to retrieve</param>
        ''' <param name="pageSize">The page size of the page to retrieve</param>
        ''' <remarks>Calls GetMulti with fetch optimization using a relation</remarks>
        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerCreditMemo(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' The collection is cleared unless suppressed, because the DAO below adds its results
            ' into Me.
            If Not MyBase.SuppressClearInGetMulti Then
                MyBase.Clear()
            End If

            ' This DAO call joins through CustomerCreditMemo to match customerInstance.
            Dim dao As CreditMemoPurposeDAO = DAOFactory.CreateCreditMemoPurposeDAO()
            Return dao.GetMultiUsingCustomerCollectionViaCustomerCreditMemo(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
        End Function
        ''' <summary>Gets all CreditMemoPurposeEntity elements, which have a CustomerCreditMemoEntity element related to the passed customerInstance, using a prefetch path to define the path to fetch by this method</summary>
        ''' <param name="customerInstance">CustomerEntity instance to look up</param>
        ''' <param name="prefetchPathToUse">the prefetch path to use for this fetch query</param>
        ''' <remarks>Calls GetMulti with an empty filter and maxNumberOfItemsToReturn parameter</remarks>
        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerCreditMemo(ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' This resolves to the four-argument prefetch overload, so no paging applies.
            Return GetMultiManyToManyUsingCustomerCollectionViaCustomerCreditMemo(customerInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Gets all CreditMemoPurposeEntity elements, which have a CustomerCreditMemoEntity element related to the passed customerInstance, using a prefetch path to define the path to fetch by this method</summary>
        ''' <param name="customerInstance">CustomerEntity instance to look up</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. This is useful to avoid runaway queries with too many items to return. Set to 0 to have no limitation (the default value is 0, meaning no limitation)</param>
        ''' <param name="sortClauses">Sort clauses to sort the elements which are going to be returned by this method</param>
        ''' <param name="prefetchPathToUse">the prefetch path to use for this fetch query</param>
        ''' <remarks>Calls GetMulti with a sort clause and fetch optimization using a relation</remarks>
        Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerCreditMemo(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The prefetch variant takes no paging and no filter. The rows are limited only by
            ' customerInstance, maxNumberOfItemsToReturn and the sort.
            If Not MyBase.SuppressClearInGetMulti Then
                MyBase.Clear()
            End If

            Dim dao As CreditMemoPurposeDAO = DAOFactory.CreateCreditMemoPurposeDAO()
            Return dao.GetMultiUsingCustomerCollectionViaCustomerCreditMemo(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerInstance, prefetchPathToUse)
        End Function
        ''' <summary>Gets all CreditMemoPurposeEntity elements, which have a VendorCreditMemoEntity element related to the passed vendorInstance.</summary>
        ''' <param name="vendorInstance">VendorEntity instance to look up</param>
        ''' <remarks>Calls GetMulti with an empty filter and maxNumberOfItemsToReturn parameter</remarks>
        Public Function GetMultiManyToManyUsingVendorCollectionViaVendorCreditMemo(ByVal vendorInstance As IEntity) As Boolean
            ' This forwards with the collection's own limit and sort and with 0, 0, so there is no
            ' paging.
            Return GetMultiManyToManyUsingVendorCollectionViaVendorCreditMemo(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function


        ''' <summary>Gets all CreditMemoPurposeEntity elements, which have a VendorCreditMemoEntity element related to the passed vendorInstance.</summary>
        ''' <param name="vendorInstance">VendorEntity instance to look up</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. This is useful to avoid runaway queries with too many items to return. Set to 0 to have no limitation (the default value is 0, meaning no limitation)</param>
        ''' <param name="sortClauses">Sort clauses to sort the elements which are going to be returned by this method</param>
        ''' <remarks>Calls GetMulti with fetch optimization using a relation</remarks>
        Public Function GetMultiManyToManyUsingVendorCollectionViaVendorCreditMemo(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
            ' 0, 0 for page number and page size means the result is not paged.
            Return GetMultiManyToManyUsingVendorCollectionViaVendorCreditMemo(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

        End Function

        ''' <summary>Gets all CreditMemoPurposeEntity elements, which have a VendorCreditMemoEntity element related to the passed vendorInstance.</summary>
        ''' <param name="vendorInstance">VendorEntity instance to look up</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. This is useful to avoid runaway queries with too many items to return. Set to 0 to have no limitation (the default value is 0, meaning no limitation)</param>
        ''' <param name="sortClauses">Sort clauses to sort the elements which are going to be returned by this method</param>
        ''' <param name="pageNumber">The page number to retrieve</param>
        ''' <param name="pageSize">The page size of the page to retrieve</param>
        ''' <remarks>Calls GetMulti with fetch optimization using a relation</remarks>
        Public Function GetMultiManyToManyUsingVendorCollectionViaVendorCreditMemo(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' The collection is cleared unless suppressed, because the DAO below adds its results
            ' into Me.
            If Not MyBase.SuppressClearInGetMulti Then
                MyBase.Clear()
            End If

            ' This DAO call joins through VendorCreditMemo to match vendorInstance.
            Dim dao As CreditMemoPurposeDAO = DAOFactory.CreateCreditMemoPurposeDAO()
            Return dao.GetMultiUsingVendorCollectionViaVendorCreditMemo(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Gets all CreditMemoPurposeEntity elements, which have a VendorCreditMemoEntity element related to the passed vendorInstance, using a prefetch path to define the path to fetch by this method</summary>
        ''' <param name="vendorInstance">VendorEntity instance to look up</param>
        ''' <param name="prefetchPathToUse">the prefetch path to use for this fetch query</param>
        ''' <remarks>Calls GetMulti with an empty filter and maxNumberOfItemsToReturn parameter</remarks>
        Public Function GetMultiManyToManyUsingVendorCollectionViaVendorCreditMemo(ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' This resolves to the four-argument prefetch overload, so no paging applies.
            Return GetMultiManyToManyUsingVendorCollectionViaVendorCreditMemo(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function


        ''' <summary>Gets all CreditMemoPurposeEntity elements, which have a VendorCreditMemoEntity element related to the passed vendorInstance, using a prefetch path to define the path to fetch by this method</summary>
        ''' <param name="vendorInstance">VendorEntity instance to look up</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. This is useful to avoid runaway queries with too many items to return. Set to 0 to have no limitation (the default value is 0, meaning no limitation)</param>
        ''' <param name="sortClauses">Sort clauses to sort the elements which are going to be returned by this method</param>
        ''' <param name="prefetchPathToUse">the prefetch path to use for this fetch query</param>
        ''' <remarks>Calls GetMulti with a sort clause and fetch optimization using a relation</remarks>
        Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaVendorCreditMemo(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The prefetch variant takes no paging and no filter. The rows are limited only by
            ' vendorInstance, maxNumberOfItemsToReturn and the sort.
            If Not MyBase.SuppressClearInGetMulti Then
                MyBase.Clear()
            End If

            Dim dao As CreditMemoPurposeDAO = DAOFactory.CreateCreditMemoPurposeDAO()
            Return dao.GetMultiUsingVendorCollectionViaVendorCreditMemo(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, vendorInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves all entities of type 'CreditMemoPurposeEntity' which have their fields set as specified in the passed in filter, as a DataTable. It uses the passed in sort clauses to sort the resultset.</summary>
        ''' <param name="selectFilter">Predicate expression which will be used to filter out the resultset. See remarks.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. This is useful to avoid runaway queries with too many items to return. Set to 0 to set no maximum (the default value is 0, meaning no maximum)</param>
        ''' <param name="sortClauses">ISortExpression instance which holds the sort clauses to sort on. Pass Nothing if no sorting is necessary</param>
        ''' <remarks>Before this method is called always a predicate expression has to be created using the methods of the fields of the entities.</remarks>
        Public Shared Function GetMultiAsDataTable( _
                        ByVal selectFilter As IPredicate, _
                        ByVal maxNumberOfItemsToReturn As Int64, _
                        ByVal sortClauses As ISortExpression) As DataTable
            ' Nothing for relations means no joins. Only filters on this entity's own fields can
            ' be used, and 0, 0 means no paging.
            Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
        End Function

        ''' <summary>Retrieves all entities of type 'CreditMemoPurposeEntity' which have their fields set as specified in the passed in filter and related entity collections, as a DataTable. It uses the passed in sort clauses to sort the resultset.</summary>
        ''' <param name="selectFilter">Predicate expression which will be used to filter out the resultset. See remarks.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. This is useful to avoid runaway queries with too many items to return. Set to 0 to set no maximum (the default value is 0, meaning no maximum)</param>
        ''' <param name="sortClauses">ISortExpression instance which holds the sort clauses to sort on. Pass Nothing if no sorting is necessary</param>
        ''' <param name="relations">RelationCollection instance which holds the relations to traverse to construct this resultset. Will be used to create join clauses. </param>
        ''' <remarks>Before this method is called always a predicate expression has to be created using the methods of the fields of the entities.</remarks>
        Public Shared Function GetMultiAsDataTable( _
                        ByVal selectFilter As IPredicate, _
                        ByVal maxNumberOfItemsToReturn As Int64, _
                        ByVal sortClauses As ISortExpression, _
                        ByVal relations As IRelationCollection) As DataTable
            ' 0, 0 for page number and page size means the DataTable is not paged.
            Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
        End Function


        ''' <summary>Retrieves all entities of type 'CreditMemoPurposeEntity' which have their fields set as specified in the passed in filter and related entity collections, as a DataTable. It uses the passed in sort clauses to sort the resultset.</summary>
        ''' <param name="selectFilter">Predicate expression which will be used to filter out the resultset. See remarks.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. This is useful to avoid runaway queries with too many items to return. Set to 0 to set no maximum (the default value is 0, meaning no maximum)</param>
        ''' <param name="sortClauses">ISortExpression instance which holds the sort clauses to sort on. Pass Nothing if no sorting is necessary</param>
        ''' <param name="relations">RelationCollection instance which holds the relations to traverse to construct this resultset. Will be used to create join clauses. </param>
        ''' <param name="pageNumber">The page number to retrieve</param>
        ''' <param name="pageSize">The page size of the page to retrieve</param>
        ''' <remarks>Before this method is called always a predicate expression has to be created using the methods of the fields of the entities.</remarks>
        Public Shared Function GetMultiAsDataTable( _
                        ByVal selectFilter As IPredicate, _
                        ByVal maxNumberOfItemsToReturn As Int64, _
                        ByVal sortClauses As ISortExpression, _
                        ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
            ' This is Shared, so it uses no collection's Transaction. The query runs outside any
            ' transaction a collection instance may hold.
            Dim dao As CreditMemoPurposeDAO = DAOFactory.CreateCreditMemoPurposeDAO()
            ' The DAO takes its arguments in a different order from this method: the limit, then
            ' sort, then filter, then relations. Keep this order when editing, since swapped
            ' arguments of compatible types may still compile.
            Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves all scalar values of the type specified by fieldIndex, applying any aggregate specified.</summary>
        ''' <param name="fieldIndex"></param>
        ''' <param name="aggregateToApply"></param>
        Public Overloads Function GetScalar(ByVal fieldIndex As CreditMemoPurposeFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
            ' With no filter, relations or grouping, the aggregate runs over every purpose row in
            ' storage.
            Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Retrieves all scalar values of the type specified by fieldIndex, specifying an expression to execute and applying any aggregate specified.</summary>
        ''' <param name="fieldIndex"></param>
        ''' <param name="expressionToExecute"></param>
        ''' <param name="aggregateToApply"></param>
        Public Overloads Function GetScalar(ByVal fieldIndex As CreditMemoPurposeFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
            ' No filter is passed, so the aggregate covers all rows.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
        End Function
        ''' <summary>Retrieves all scalar values of the type specified by fieldIndex, specifying an expression to execute and applying any aggregate specified. Filters will be applied onto a relation set merged together with the default relations for the action.</summary>
        ''' <param name="fieldIndex"></param>
        ''' <param name="expressionToExecute"></param>
        ''' <param name="aggregateToApply"></param>
        ''' <param name="Filter">Predicate to apply, can be Nothing</param>
        Public Overloads Function GetScalar(ByVal fieldIndex As CreditMemoPurposeFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
            ' Nothing for relations means the filter can only refer to this entity's fields and
            ' the action's default relations.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
        End Function
        ''' <summary>Retrieves all scalar values of the type specified by fieldIndex, specifying an expression to execute and applying any aggregate specified. Filters will be applied onto a relation set merged together with the default relations for the action. Grouping will be applied using the Group By clause</summary>
        ''' <param name="fieldIndex"></param>
        ''' <param name="expressionToExecute"></param>
        ''' <param name="aggregateToApply"></param>
        ''' <param name="Filter">Predicate to apply, can be Nothing</param>
        ''' <param name="groupByClause">GroupBy collection to apply, can be Nothing</param>
        Public Overloads Function GetScalar(ByVal fieldIndex As CreditMemoPurposeFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
            ' Grouping is passed, but relations are Nothing, so no joins beyond the defaults are
            ' added.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
        End Function
        ''' <summary>Retrieves all scalar values of the type specified by fieldIndex, specifying an expression to execute and applying any aggregate specified. Filters will be applied onto a relation set merged together with the default relations for the action. Grouping will be applied using the Group By clause</summary>
        ''' <param name="fieldIndex"></param>
        ''' <param name="expressionToExecute"></param>
        ''' <param name="aggregateToApply"></param>
        ''' <param name="Filter">Predicate to apply, can be Nothing</param>
        ''' <param name="relations">Relations set to apply, append to the fixed relations of the action type, can be Nothing</param>
        ''' <param name="groupByClause">GroupBy collection to apply, can be Nothing</param>
        Public Overridable Overloads Function GetScalar(ByVal fieldIndex As CreditMemoPurposeFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
            ' A scalar query selects exactly one column, so the field set is sized 1, and index 0
            ' is the only slot used.
            Dim fields As EntityFields = New EntityFields(1)
            fields(0) = EntityFieldFactory.Create(fieldIndex)
            ' The caller's expression replaces the field's own only when the field has none or the
            ' caller passes one. Passing Nothing therefore keeps an expression the field already
            ' carries. If the field carries E: Nothing keeps E, and X replaces E with X.
            If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
                fields(0).ExpressionToApply = expressionToExecute
            End If
            ' The same rule applies to the aggregate. A caller's AggregateFunction.None never
            ' clears an aggregate the field already has. If the field has Sum: None keeps Sum, and
            ' Count replaces it with Count.
            If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
                fields(0).AggregateFunctionToApply = aggregateToApply
            End If
            Dim dao As CreditMemoPurposeDAO = DAOFactory.CreateCreditMemoPurposeDAO()
            ' The collection's current Transaction is passed, so the scalar query joins it when
            ' one is set.
            Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
        End Function

        ''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
        ''' <returns>Data Access Object</returns>
        Protected Overrides Function CreateDAOInstance() As IDao
            ' Base-class code calls this to get a DAO, so it must return the DAO for
            ' CreditMemoPurpose and no other entity.
            Return DAOFactory.CreateCreditMemoPurposeDAO()
        End Function

        ''' <summary>Creates a new Transaction object</summary>
        ''' <param name="levelOfIsolation">IsolationLevel to use for the transaction</param>
        ''' <param name="name">Name for the transaction</param>
        ''' <returns>a new transaction object</returns>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
            ' A new Transaction is created on each call with the given isolation level and name,
            ' and nothing here keeps it.
            Return New Transaction(levelOfIsolation, name)
        End Function
    End Class
End Namespace
