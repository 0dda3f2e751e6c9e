Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System
Namespace CollectionClasses
    Partial Public Class CashAccountCollection
        Inherits EntityCollectionBase(Of CashAccountEntity)

#Region "Class Member Declarations"
        ''' <summary> Gets a collection of entities which are related to the specified entity. </summary>
        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <param name="prefetchPathToUse"> Prefetch path to use for the fetch. If more than one prefetch path is to be used, use the Prefetch() method on the PrefetchPath object which is instantiated, passed to this routine, to add more paths.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Refetches data from database(s).</remarks>
        Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' Unless SuppressClearInGetMulti is set, the collection is emptied before the query
            ' runs, so the result replaces whatever was loaded. With it set, nothing is removed
            ' here, and entities from earlier fetches stay alongside the new ones.
            If Not SuppressClearInGetMulti Then
                ' Clearing comes before the DAO call. If the fetch then fails or returns false,
                ' the collection no longer holds its previous results.
                Me.Clear()
            End If
            Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
            ' Me is the collection the DAO fills. Me.Transaction makes the read take part in the
            ' transaction the collection is enlisted in, if any. Me.EntityFactoryToUse decides
            ' what each row is materialised as. The DAO's Boolean result is returned unchanged.
            Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
        End Function

        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal paymentTypeInstance As IEntity) As Boolean
            ' MaxNumberOfItemsToReturn and SortClauses are read from the base class at call time,
            ' so set them before calling. A page number and page size of 0 request no paging, so
            ' the whole filtered result comes back, subject only to the cap.
            Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
            ' This routes to the paged overload, not the Overridable prefetch overload. An
            ' override of the prefetch overload does not change what this call does, and no
            ' prefetch path is applied.
            Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' This is the same clear-before-fetch rule as the prefetch overload. With
            ' SuppressClearInGetMulti off, previous contents are discarded even when the requested
            ' page comes back empty.
            If Not SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
            ' Paging and a prefetch path cannot be combined through these overloads: this one
            ' sends page number and size but no prefetch path. Without sortClauses the database
            ' may return rows in any order, so consecutive pages can overlap or skip rows.
            Return dao.GetMultiUsingPaymentTypeCollectionViaMiscellaneousRevenue(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
        End Function

        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="prefetchPathToUse"> Prefetch path to use for the fetch. If more than one prefetch path is to be used, use the Prefetch() method on the PrefetchPath object which is instantiated, passed to this routine, to add more paths.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The base class's cap and sort clauses are passed to the Overridable overload, so a
            ' subclass that overrides that overload also changes the behaviour of this one.
            Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary> Gets a collection of entities which are related to the specified entity. </summary>
        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <param name="prefetchPathToUse"> Prefetch path to use for the fetch. If more than one prefetch path is to be used, use the Prefetch() method on the PrefetchPath object which is instantiated, passed to this routine, to add more paths.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Refetches data from database(s). Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be
        ''' </remarks>
        Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The collection is emptied first unless SuppressClearInGetMulti is set. Callers that
            ' merge results from several routes must set the flag, or each call discards the
            ' previous route's entities.
            If Not SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' A new DAO is created on every call and nothing is cached on the collection, so each
            ' call issues a fresh query against the database.
            Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
            ' The prefetch path is handed to the DAO together with the filter. Related entities
            ' are loaded in the same call, and no paging values are sent.
            Return dao.GetMultiUsingPaymentTypeCollectionViaMiscellaneousRevenue(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
        End Function

        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As IEntity) As Boolean
            ' This uses the collection's current cap and sort clauses with page number and size of
            ' 0, which asks for every matching account up to the cap rather than one page.
            Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
            ' This routes to the paged overload with 0, 0, so no paging and no prefetch path
            ' apply. The Overridable prefetch overload is not involved.
            Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' Unless SuppressClearInGetMulti is set, the previous contents are discarded before
            ' the page is fetched, including when the fetch later fails.
            If Not SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
            ' Only the page requested by pageNumber and pageSize is loaded into the collection.
            ' Stable paging needs sortClauses, because without an order the database may return
            ' rows differently on each query.
            Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
        End Function

        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="prefetchPathToUse"> Prefetch path to use for the fetch. If more than one prefetch path is to be used, use the Prefetch() method on the PrefetchPath object which is instantiated, passed to this routine, to add more paths.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The base class's MaxNumberOfItemsToReturn and SortClauses are forwarded to the
            ' Overridable overload, so overriding that overload changes this call too.
            Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary> Gets a collection of entities which are related to the specified entity. </summary>
        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <param name="prefetchPathToUse"> Prefetch path to use for the fetch. If more than one prefetch path is to be used, use the Prefetch() method on the PrefetchPath object which is instantiated, passed to this routine, to add more paths.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Refetches data from database(s). Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be
        ''' </remarks>
        Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The clear comes before the fetch, so the collection holds only the accounts linked
            ' to the payment type through employee payment vouchers, unless
            ' SuppressClearInGetMulti is set.
            If Not SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
            ' The transaction, factory and prefetch path all go to the DAO in one call. Related
            ' data requested by the path is loaded along with the accounts.
            Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
        End Function

        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal paymentTypeInstance As IEntity) As Boolean
            ' The collection's own cap and sort clauses apply, with page number and size of 0, so
            ' no single page is selected.
            Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
            ' Because this goes through the paged overload with 0, 0, the cap and sort clauses
            ' passed here apply but no prefetch path does.
            Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' With SuppressClearInGetMulti off, earlier results are removed before the query, so
            ' an empty page leaves an empty collection.
            If Not SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
            ' The paging values reach the DAO unchanged, and no checks are made on them here, so a
            ' caller-side mistake in page number or size passes straight through.
            Return dao.GetMultiUsingPaymentTypeCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
        End Function

        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="prefetchPathToUse"> Prefetch path to use for the fetch. If more than one prefetch path is to be used, use the Prefetch() method on the PrefetchPath object which is instantiated, passed to this routine, to add more paths.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The current base-class cap and sort clauses are used, and the call goes to the
            ' Overridable overload, so a subclass override also applies here.
            Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary> Gets a collection of entities which are related to the specified entity. </summary>
        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <param name="prefetchPathToUse"> Prefetch path to use for the fetch. If more than one prefetch path is to be used, use the Prefetch() method on the PrefetchPath object which is instantiated, passed to this routine, to add more paths.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Refetches data from database(s). Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be
        ''' </remarks>
        Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The collection is emptied before the fetch unless SuppressClearInGetMulti is set.
            ' When the flag is set, entities already present stay in the collection.
            If Not SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
            ' The accounts are reached through miscellaneous payment records that carry the given
            ' payment type. The prefetch path is applied in the same call, and no paging values
            ' are passed.
            Return dao.GetMultiUsingPaymentTypeCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
        End Function

        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity) As Boolean
            ' The short form uses the collection's current cap and sort clauses with page number
            ' and size of 0, so no paging is requested.
            Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
            ' This forwards to the paged overload with 0, 0, so no prefetch path is used and the
            ' Overridable overload is bypassed.
            Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' Unless SuppressClearInGetMulti is set, the collection is cleared first, and a failed
            ' fetch leaves it empty.
            If Not SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
            ' The filter runs through vendor payment vouchers by payment type. Paging values go to
            ' the DAO unchanged, and consistent pages need sortClauses.
            Return dao.GetMultiUsingPaymentTypeCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
        End Function

        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="prefetchPathToUse"> Prefetch path to use for the fetch. If more than one prefetch path is to be used, use the Prefetch() method on the PrefetchPath object which is instantiated, passed to this routine, to add more paths.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The base-class cap and sort clauses are forwarded to the Overridable overload, which
            ' a subclass can override to change this path as well.
            Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary> Gets a collection of entities which are related to the specified entity. </summary>
        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <param name="prefetchPathToUse"> Prefetch path to use for the fetch. If more than one prefetch path is to be used, use the Prefetch() method on the PrefetchPath object which is instantiated, passed to this routine, to add more paths.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Refetches data from database(s). Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be
        ''' </remarks>
        Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The clear precedes the query, so with SuppressClearInGetMulti off only accounts from
            ' this route remain afterwards.
            If Not SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
            ' The prefetch path goes with the fetch, so related data is loaded in the same call,
            ' and no page is selected.
            Return dao.GetMultiUsingPaymentTypeCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
        End Function

        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As IEntity) As Boolean
            ' The current cap and sort clauses apply, and page number and size of 0 mean the whole
            ' filtered result is requested.
            Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
            ' This routes to the paged overload with 0, 0, so neither paging nor a prefetch path
            ' is applied.
            Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' Previous contents are discarded before the fetch unless SuppressClearInGetMulti is
            ' set.
            If Not SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
            ' The filter runs through employee receipt vouchers by payment type. Only the
            ' requested page is loaded.
            Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
        End Function

        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="prefetchPathToUse"> Prefetch path to use for the fetch. If more than one prefetch path is to be used, use the Prefetch() method on the PrefetchPath object which is instantiated, passed to this routine, to add more paths.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The base class's cap and sort clauses are forwarded to the Overridable overload, so
            ' an override there covers this overload too.
            Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary> Gets a collection of entities which are related to the specified entity. </summary>
        ''' <param name="paymentTypeInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <param name="prefetchPathToUse"> Prefetch path to use for the fetch. If more than one prefetch path is to be used, use the Prefetch() method on the PrefetchPath object which is instantiated, passed to this routine, to add more paths.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Refetches data from database(s). Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be
        ''' </remarks>
        Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The clear comes first, so a failed fetch leaves the collection without its earlier
            ' results unless SuppressClearInGetMulti is set.
            If Not SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
            ' The transaction, entity factory and prefetch path go to the DAO together. The
            ' Boolean result is passed back as is.
            Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
        End Function

        ''' <param name="vendorInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity) As Boolean
            ' vendorInstance is typed only as IEntity, so the compiler does not check that a
            ' vendor entity is passed. The collection's cap and sort clauses apply, with no
            ' paging.
            Return Me.GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <param name="vendorInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
            ' This goes to the paged overload with 0, 0, so no prefetch path is applied and the
            ' Overridable overload is not called.
            Return Me.GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <param name="vendorInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' With SuppressClearInGetMulti off, the collection is emptied before the
            ' vendor-filtered page is loaded.
            If Not SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
            ' The filter is the vendor, reached through vendor payment vouchers, rather than a
            ' payment type. Page number and size reach the DAO unchanged.
            Return dao.GetMultiUsingVendorCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
        End Function

        ''' <param name="vendorInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="prefetchPathToUse"> Prefetch path to use for the fetch. If more than one prefetch path is to be used, use the Prefetch() method on the PrefetchPath object which is instantiated, passed to this routine, to add more paths.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The base-class cap and sort clauses are forwarded to the Overridable overload, so
            ' overriding it changes this call as well.
            Return Me.GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary> Gets a collection of entities which are related to the specified entity. </summary>
        ''' <param name="vendorInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <param name="prefetchPathToUse"> Prefetch path to use for the fetch. If more than one prefetch path is to be used, use the Prefetch() method on the PrefetchPath object which is instantiated, passed to this routine, to add more paths.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Refetches data from database(s). Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be
        ''' </remarks>
        Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The clear precedes the fetch unless SuppressClearInGetMulti is set, so results from
            ' earlier calls are dropped.
            If Not SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
            ' Accounts linked to the vendor through its payment vouchers are loaded, along with
            ' whatever the prefetch path asks for.
            Return dao.GetMultiUsingVendorCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, prefetchPathToUse)
        End Function

        ''' <param name="vendorInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(ByVal vendorInstance As IEntity) As Boolean
            ' The collection's current cap and sort clauses are used, and page number and size of
            ' 0 select no page.
            Return Me.GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <param name="vendorInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
            ' This routes to the paged overload with 0, 0, so no prefetch path applies here.
            Return Me.GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <param name="vendorInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' Unless SuppressClearInGetMulti is set, earlier contents are removed before the
            ' query, even when it returns nothing.
            If Not SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
            ' The filter is the vendor, reached through vendor receipt vouchers. Only the
            ' requested page is loaded, and stable pages need sortClauses.
            Return dao.GetMultiUsingVendorCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
        End Function

        ''' <param name="vendorInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="prefetchPathToUse"> Prefetch path to use for the fetch. If more than one prefetch path is to be used, use the Prefetch() method on the PrefetchPath object which is instantiated, passed to this routine, to add more paths.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The base-class cap and sort clauses go to the Overridable overload, which a subclass
            ' can replace.
            Return Me.GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary> Gets a collection of entities which are related to the specified entity. </summary>
        ''' <param name="vendorInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <param name="prefetchPathToUse"> Prefetch path to use for the fetch. If more than one prefetch path is to be used, use the Prefetch() method on the PrefetchPath object which is instantiated, passed to this routine, to add more paths.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Refetches data from database(s). Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be
        ''' </remarks>
        Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaVendorReceiptVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The collection is cleared first unless SuppressClearInGetMulti is set, so a failing
            ' fetch leaves it empty.
            If Not SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
            ' The receipt-voucher route to the vendor is fetched with the prefetch path in one
            ' call, and no paging is applied.
            Return dao.GetMultiUsingVendorCollectionViaVendorReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, prefetchPathToUse)
        End Function

        ''' <param name="warehouseInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(ByVal warehouseInstance As IEntity) As Boolean
            ' warehouseInstance is typed only as IEntity, so the compiler does not check the
            ' entity type. The current cap and sort clauses apply, with no paging.
            Return Me.GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <param name="warehouseInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
            ' This forwards to the paged overload with 0, 0, so no prefetch path is applied.
            Return Me.GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <param name="warehouseInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <param name="pageNumber">The page number to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' With SuppressClearInGetMulti off, previous contents are discarded before the
            ' warehouse-filtered page is fetched.
            If Not SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
            ' The filter is the warehouse, reached through customer sale records. Paging values go
            ' to the DAO unchanged.
            Return dao.GetMultiUsingWarehouseCollectionViaCustomerSale(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, warehouseInstance, pageNumber, pageSize)
        End Function

        ''' <param name="warehouseInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="prefetchPathToUse"> Prefetch path to use for the fetch. If more than one prefetch path is to be used, use the Prefetch() method on the PrefetchPath object which is instantiated, passed to this routine, to add more paths.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(ByVal warehouseInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The base-class cap and sort clauses are forwarded to the Overridable overload, so an
            ' override there also affects this call.
            Return Me.GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary> Gets a collection of entities which are related to the specified entity. </summary>
        ''' <param name="warehouseInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <param name="prefetchPathToUse"> Prefetch path to use for the fetch. If more than one prefetch path is to be used, use the Prefetch() method on the PrefetchPath object which is instantiated, passed to this routine, to add more paths.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Refetches data from database(s). Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be
        ''' </remarks>
        Public Overridable Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The clear precedes the query unless SuppressClearInGetMulti is set, so only this
            ' route's accounts remain afterwards.
            If Not SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
            ' Accounts linked to the warehouse through customer sales are loaded with the prefetch
            ' path in the same call.
            Return dao.GetMultiUsingWarehouseCollectionViaCustomerSale(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, warehouseInstance, prefetchPathToUse)
        End Function

        ''' <param name="warehouseInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(ByVal warehouseInstance As IEntity) As Boolean
            ' The filter is the warehouse, reached through customer asset sales. The collection's
            ' current cap and sort clauses apply, and page number and size of 0 request no paging.
            Return Me.GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <param name="warehouseInstance"> Parameter used in expression which filters the results which are to be retrieved.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Be aware that this is supported by a limited number of persistence sources.</param>
        ''' <param name="sortClauses"> The order by specifications for the sorting, if clauses apply. If no clauses apply, it will be ignored.</param>
        ''' <returns>  true if succeeded.</returns>
        ''' <remarks>Uses instance variables / acitve sort rules / pre-fetch rules set on this class to filter out which related entities are to be</remarks>
        Public Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(ByVal warehouseInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
            ' The caller's cap and sort clauses are passed on with page number and size of 0, so
            ' no page is selected and no prefetch path is applied.
            Return Me.GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

#End Region

    End Class
End Namespace
