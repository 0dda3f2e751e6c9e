Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace CollectionClasses
    ''' <summary>
    ''' Collection of EmployeeEntity objects that also carries the fetch, bulk delete, bulk update,
    ''' DataTable and scalar queries for employees. Every fetch overload ends either in the
    ''' inherited GetMulti or in an EmployeeDAO method. That call fills this same instance and runs
    ''' under whatever Transaction the collection holds. The class is marked Serializable, so the
    ''' protected (info, context) constructor further down must stay for deserialization to work.
    ''' </summary>
    <System.Serializable> _
    Public Class EmployeeCollection
        Inherits EntityCollectionBase(Of EmployeeEntity)

        ''' <summary>CTor. Uses an EmployeeEntityFactory to produce EmployeeEntity objects.</summary>
        Public Sub New()
            ' The EmployeeEntityFactory given here is what EntityFactoryToUse returns later, so
            ' fetches through this constructor build EmployeeEntity objects.
            MyBase.New(New EmployeeEntityFactory())
        End Sub

        ''' <summary>CTor. Uses an EmployeeEntityFactory to produce EmployeeEntity objects.</summary>
        ''' <param name="initialContents">Initial set of entities to insert into the collection.</param>
        Public Sub New(initialContents As System.Collections.Generic.IList(Of EmployeeEntity))
            ' The factory is in place before AddRange runs, so the base is fully built when the
            ' initial entities arrive.
            MyBase.New(New EmployeeEntityFactory())
            ' Copies the given entities into this collection only; nothing is read from or written
            ' to storage.
            Me.AddRange(initialContents)
        End Sub

        ''' <summary>CTor. Uses the passed in IEntityFactory to produce entity objects.</summary>
        ''' <param name="entityFactoryToUse">Factory to use for creating new entities.</param>
        Public Sub New(entityFactoryToUse As IEntityFactory)
            ' The factory passed here becomes EntityFactoryToUse, which every DAO fetch in this
            ' class hands on to build entities.
            MyBase.New(entityFactoryToUse)
        End Sub

        ''' <summary>Protected ctor used by de-serialization. </summary>
        ''' <param name="info">info object to use for de-serialization.</param>
        ''' <param name="context">context to use for de-serialization.</param>
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            ' Hands the stored state to the base; required because the class is marked
            ' Serializable.
            MyBase.New(info, context)
        End Sub


#Region "Custom Methods"
        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-one relationship with
        ''' the passed in AccountLeaveAllowanceEntity object. This method will overwrite any existing EmployeeEntity objects
        ''' already present in the collection.</summary>
        ''' <param name="accountLeaveAllowanceInstance">AccountLeaveAllowanceEntity object to use as a filter in the EmployeeEntity objects</param>
        ''' <returns>Returns true if succeeded, false otherwise</returns>
        Public Function GetMultiManyToOne(accountLeaveAllowanceInstance As IEntity, accountLoanInstance As IEntity, accountSalaryInstance As IEntity, accountSocialSecurityInstance As IEntity, accountIndemnityAllowanceInstance As IEntity, employeeDepartmentInstance As IEntity, employeeJobTitleInstance As IEntity, employeeNationalityInstance As IEntity) As Boolean
            ' Takes the collection's stored limit and sort, no extra filter, and 0 for both page
            ' values. It ends in the Overridable overload, so an override of that one also catches
            ' this call.
            Return GetMultiManyToOne(accountLeaveAllowanceInstance, accountLoanInstance, accountSalaryInstance, accountSocialSecurityInstance, accountIndemnityAllowanceInstance, employeeDepartmentInstance, employeeJobTitleInstance, employeeNationalityInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-one relationship with
        ''' the passed in AccountLeaveAllowanceEntity object. This method will overwrite any existing EmployeeEntity objects
        ''' already present in the collection.</summary>
        ''' <param name="accountLeaveAllowanceInstance">AccountLeaveAllowanceEntity object to use as a filter in the EmployeeEntity objects</param>
        ''' <param name="Filter">Extra filter to limit the resultset</param>
        ''' <returns>Returns true if succeeded, false otherwise</returns>
        Public Function GetMultiManyToOne(accountLeaveAllowanceInstance As IEntity, accountLoanInstance As IEntity, accountSalaryInstance As IEntity, accountSocialSecurityInstance As IEntity, accountIndemnityAllowanceInstance As IEntity, employeeDepartmentInstance As IEntity, employeeJobTitleInstance As IEntity, employeeNationalityInstance As IEntity, Filter As IPredicateExpression) As Boolean
            ' Same as the shortest form plus Filter, which the final overload applies on both of
            ' its branches.
            Return GetMultiManyToOne(accountLeaveAllowanceInstance, accountLoanInstance, accountSalaryInstance, accountSocialSecurityInstance, accountIndemnityAllowanceInstance, employeeDepartmentInstance, employeeJobTitleInstance, employeeNationalityInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-one relationship with
        ''' the passed in AccountLeaveAllowanceEntity object. This method will overwrite any existing EmployeeEntity objects
        ''' already present in the collection.</summary>
        ''' <param name="accountLeaveAllowanceInstance">AccountLeaveAllowanceEntity object to use as a filter in the EmployeeEntity objects</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="Filter">Extra filter to limit the resultset</param>
        ''' <returns>Returns true if succeeded, false otherwise</returns>
        Public Function GetMultiManyToOne(accountLeaveAllowanceInstance As IEntity, accountLoanInstance As IEntity, accountSalaryInstance As IEntity, accountSocialSecurityInstance As IEntity, accountIndemnityAllowanceInstance As IEntity, employeeDepartmentInstance As IEntity, employeeJobTitleInstance As IEntity, employeeNationalityInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression) As Boolean
            ' Caller chooses limit and sort; page number and page size stay 0, as in every
            ' non-paged overload here.
            Return GetMultiManyToOne(accountLeaveAllowanceInstance, accountLoanInstance, accountSalaryInstance, accountSocialSecurityInstance, accountIndemnityAllowanceInstance, employeeDepartmentInstance, employeeJobTitleInstance, employeeNationalityInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-one relationship with
        ''' the passed in AccountLeaveAllowanceEntity object. This method will overwrite any existing EmployeeEntity objects
        ''' already present in the collection.</summary>
        ''' <param name="accountLeaveAllowanceInstance">AccountLeaveAllowanceEntity object to use as a filter in the EmployeeEntity objects</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="Filter">Extra filter to limit the resultset</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>Returns true if succeeded, false otherwise</returns>
        Public Overridable Function GetMultiManyToOne(accountLeaveAllowanceInstance As IEntity, accountLoanInstance As IEntity, accountSalaryInstance As IEntity, accountSocialSecurityInstance As IEntity, accountIndemnityAllowanceInstance As IEntity, employeeDepartmentInstance As IEntity, employeeJobTitleInstance As IEntity, employeeNationalityInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Becomes True as soon as any one of the eight related instances is given; it decides
            ' between a plain filtered fetch and the relation-aware DAO call.
            Dim extraNonFilterBasedFetchesSpecified As Boolean = False
            ' Each line ORs in one more parameter, so the order of these checks has no effect,
            ' only whether any instance is non-Nothing. Example: with only
            ' employeeDepartmentInstance set, the flag stays False through the five account checks
            ' and turns True at the department check.
            extraNonFilterBasedFetchesSpecified = extraNonFilterBasedFetchesSpecified Or Not (accountLeaveAllowanceInstance Is Nothing)
            extraNonFilterBasedFetchesSpecified = extraNonFilterBasedFetchesSpecified Or Not (accountLoanInstance Is Nothing)
            extraNonFilterBasedFetchesSpecified = extraNonFilterBasedFetchesSpecified Or Not (accountSalaryInstance Is Nothing)
            extraNonFilterBasedFetchesSpecified = extraNonFilterBasedFetchesSpecified Or Not (accountSocialSecurityInstance Is Nothing)
            extraNonFilterBasedFetchesSpecified = extraNonFilterBasedFetchesSpecified Or Not (accountIndemnityAllowanceInstance Is Nothing)
            extraNonFilterBasedFetchesSpecified = extraNonFilterBasedFetchesSpecified Or Not (employeeDepartmentInstance Is Nothing)
            extraNonFilterBasedFetchesSpecified = extraNonFilterBasedFetchesSpecified Or Not (employeeJobTitleInstance Is Nothing)
            extraNonFilterBasedFetchesSpecified = extraNonFilterBasedFetchesSpecified Or Not (employeeNationalityInstance Is Nothing)
            ' All eight Nothing: the call becomes an ordinary GetMulti with just Filter, limit,
            ' sort and page values.
            If Not extraNonFilterBasedFetchesSpecified Then
                ' Nothing fills the relations slot, and this method does no clearing of its own on
                ' this branch; that is left to the inherited GetMulti.
                Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
            Else
                ' Clearing here happens only on the DAO branch. When SuppressClearInGetMulti is
                ' set, the current entities stay and the fetched ones are added alongside them.
                If Not MyBase.SuppressClearInGetMulti Then
                    Me.Clear()
                End If
                ' A new DAO object for each call; nothing about the DAO is kept on the collection
                ' between calls.
                Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
                ' All eight instances are typed IEntity, so the compiler cannot catch a swapped
                ' pair. They must follow this method's own parameter order, after Filter and
                ' before the page values. Me is the collection the DAO fills, and
                ' EntityFactoryToUse builds the entities.
                Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, accountLeaveAllowanceInstance, accountLoanInstance, accountSalaryInstance, accountSocialSecurityInstance, accountIndemnityAllowanceInstance, employeeDepartmentInstance, employeeJobTitleInstance, employeeNationalityInstance, pageNumber, pageSize)
            End If
        End Function


        ''' <summary>Deletes in a single call all entities from the persistent storage which have a many-to-one relationship with
        ''' the passed in AccountLeaveAllowanceEntity object</summary>
        ''' <param name="accountLeaveAllowanceInstance">AccountLeaveAllowanceEntity object to use as a filter in the EmployeeEntity objects</param>
        ''' <returns>Amount of deleted rows in the persistent storage.</returns>
        Public Function DeleteMultiManyToOne(accountLeaveAllowanceInstance As IEntity, accountLoanInstance As IEntity, accountSalaryInstance As IEntity, accountSocialSecurityInstance As IEntity, accountIndemnityAllowanceInstance As IEntity, employeeDepartmentInstance As IEntity, employeeJobTitleInstance As IEntity, employeeNationalityInstance As IEntity) As Integer
            ' Works on stored rows only: the entities held in this collection are not consulted,
            ' removed or refreshed by the delete.
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Runs under the collection's Transaction. The eight instances keep the same order as
            ' in GetMultiManyToOne and cannot be told apart by type. The return value is the row
            ' count the DAO reports.
            Return dao.DeleteMulti(MyBase.Transaction, accountLeaveAllowanceInstance, accountLoanInstance, accountSalaryInstance, accountSocialSecurityInstance, accountIndemnityAllowanceInstance, employeeDepartmentInstance, employeeJobTitleInstance, employeeNationalityInstance)
        End Function


        ''' <summary>Updates in a single call, using the passed in entityWithNewValues object as the new value source, the values of the fields of
        ''' all entities in the datasource which have a many-to-one relationship with
        ''' the passed in AccountLeaveAllowanceEntity object</summary>
        ''' <param name="entityWithNewValues">EmployeeEntity object used as the new value holder for the updates.</param>
        ''' <param name="accountLeaveAllowanceInstance">AccountLeaveAllowanceEntity object to use as a filter in the EmployeeEntity objects</param>
        ''' <returns>Amount of updated rows in the persistent storage.</returns>
        Public Function UpdateMultiManyToOne(entityWithNewValues As EmployeeEntity, accountLeaveAllowanceInstance As IEntity, accountLoanInstance As IEntity, accountSalaryInstance As IEntity, accountSocialSecurityInstance As IEntity, accountIndemnityAllowanceInstance As IEntity, employeeDepartmentInstance As IEntity, employeeJobTitleInstance As IEntity, employeeNationalityInstance As IEntity) As Integer
            ' Like the delete, this touches storage only; entities already held in this collection
            ' keep their old values in memory.
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' entityWithNewValues comes before the transaction here, the reverse of DeleteMulti
            ' where the transaction leads. The eight related instances then follow in the usual
            ' order.
            Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, accountLeaveAllowanceInstance, accountLoanInstance, accountSalaryInstance, accountSocialSecurityInstance, accountIndemnityAllowanceInstance, employeeDepartmentInstance, employeeJobTitleInstance, employeeNationalityInstance)
        End Function


#Region "M:M Custom Methods"
        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of AccountChequeEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance As IEntity) As Boolean
            ' Reads MaxNumberOfItemsToReturn and SortClauses from the collection at call time and
            ' sends 0 for both page values. Clearing happens in the paged overload this call ends
            ' in.
            Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of AccountChequeEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort go through unchanged, page values are fixed at 0, and no
            ' prefetch path is involved on this route.
            Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of AccountChequeEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Unless SuppressClearInGetMulti is set, entities already held are removed, so the
            ' collection ends up with only this fetch. With the flag set, they stay and the
            ' fetched ones join them.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Me is the target the DAO fills, and the collection's Transaction is passed so the
            ' read runs under it. EntityFactoryToUse decides which entity objects get built, and
            ' no extra filter can be added through this method.
            Return dao.GetMultiUsingAccountChequeCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of AccountChequeEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Passes the collection's stored limit and sort to the four-argument overload; this
            ' route has no page values, so paging and prefetching cannot be combined here.
            Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of AccountChequeEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Same clearing rule as the paged form. This overload is Overridable and the
            ' two-argument prefetch form ends here, so an override covers both; the paged forms
            ' never reach it.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Same DAO method name as the paged call, but the overload that takes a prefetch path
            ' in place of page values; the path goes down as received.
            Return dao.GetMultiUsingAccountChequeCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of AccountChequeEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance As IEntity) As Boolean
            ' Stored limit and sort plus page values of 0; the work is done by the paged overload
            ' for this payment-voucher relation.
            Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of AccountChequeEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Only limit and sort are chosen by the caller; page number and size stay 0 and no
            ' prefetch path is sent.
            Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of AccountChequeEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Clears first unless SuppressClearInGetMulti is set; skipping the clear leaves
            ' earlier entities in place for the DAO to add to.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' accountChequeInstance is passed without a Nothing check here. The DAO fills Me under
            ' the collection's Transaction and builds entities through EntityFactoryToUse.
            Return dao.GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of AccountChequeEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Routes to the Overridable prefetch overload with the collection's current limit and
            ' sort.
            Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of AccountChequeEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Not the paged path: page values never reach this overload, and overriding it leaves
            ' the paged forms unchanged.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' The prefetch path takes the place of page values in this DAO overload; the remaining
            ' arguments match the paged call one for one.
            Return dao.GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BankEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance As IEntity) As Boolean
            ' Collection-level limit and sort, page values 0; bankInstance is forwarded unchanged
            ' to the paged overload.
            Return GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BankEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' The caller sets limit and sort; the 0 page values mark this as a non-paged call
            ' through the paged overload.
            Return GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BankEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' The same clear-unless-suppressed rule that every fetch in this class follows; with
            ' suppression on, results accumulate across calls.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Argument order for this DAO call: transaction, target collection, limit, sort,
            ' factory, bankInstance, page number, page size.
            Return dao.GetMultiUsingBankCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BankEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Prefetch entry with the collection's defaults for limit and sort.
            Return GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BankEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Clears under the same flag before the prefetched fetch; an override of this overload
            ' also catches the two-argument prefetch call.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Ends in the prefetch overload of the DAO method for the receipt-voucher relation; no
            ' filter argument exists on this route.
            Return dao.GetMultiUsingBankCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BankAccountEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance As IEntity) As Boolean
            ' Reads the stored limit and sort at call time, so setting those properties earlier
            ' changes what this short form returns.
            Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BankAccountEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Page number and page size go down as 0, the values every non-paged overload in this
            ' class uses.
            Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BankAccountEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Existing entities are removed here unless SuppressClearInGetMulti asks to keep them.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' The DAO fills this instance, Me, rather than a new collection, under the
            ' collection's Transaction.
            Return dao.GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BankAccountEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Uses the collection's limit and sort and sends the prefetch path to the
            ' four-argument form.
            Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BankAccountEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Overridable, unlike the paged form above; the same clearing flag applies.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' The prefetch path is passed as received, after bankAccountInstance, in the last slot
            ' of the DAO call.
            Return dao.GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BankAccountEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance As IEntity) As Boolean
            ' Shortest form for bank accounts via payment vouchers: stored limit and sort, page
            ' values 0.
            Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BankAccountEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort, page values 0, and no prefetch path.
            Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BankAccountEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Clear unless suppressed, so by default the collection reflects only this query
            ' afterwards.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' The transaction, this collection and the entity factory all come from the collection
            ' itself; only the instance, limit, sort and page values come from the caller.
            Return dao.GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BankAccountEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Hands the collection's stored limit and sort to the prefetch overload below.
            Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BankAccountEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Same clearing flag; this is the override point for both prefetch forms of this
            ' relation.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch path in place of page values; other arguments match the paged call.
            Return dao.GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BankAccountEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance As IEntity) As Boolean
            ' Stored limit and sort, 0 for both page values; ends in the paged overload for the
            ' salary-detail relation.
            Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BankAccountEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort; the page values of 0 are what set this apart from the paged
            ' overload it calls.
            Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BankAccountEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' When SuppressClearInGetMulti is False, current entities are removed before the DAO
            ' adds the new ones.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' bankAccountInstance is not checked for Nothing here; the DAO receives it as given,
            ' along with Me and the collection's Transaction.
            Return dao.GetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BankAccountEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Prefetch entry using the collection's limit and sort.
            Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BankAccountEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Overridable; both prefetch forms for this relation pass through here, and the paged
            ' ones do not.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' DAO prefetch overload with the same relation name as the paged call above it.
            Return dao.GetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BenefitTypeEntity objects, using EmployeeBenefitsCalculationCollectionViaEmployeeBenefitsCalculation.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(benefitTypeInstance As IEntity) As Boolean
            ' Collection-level limit and sort, page values 0; forwards benefitTypeInstance to the
            ' paged overload.
            Return GetMultiManyToManyUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(benefitTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BenefitTypeEntity objects, using EmployeeBenefitsCalculationCollectionViaEmployeeBenefitsCalculation.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(benefitTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Only limit and sort come from the caller; page values stay 0.
            Return GetMultiManyToManyUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(benefitTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BenefitTypeEntity objects, using EmployeeBenefitsCalculationCollectionViaEmployeeBenefitsCalculation.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(benefitTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Clears unless suppressed; with suppression, entities from an earlier fetch remain in
            ' the collection alongside these.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' The DAO fills Me using EntityFactoryToUse, so the factory chosen at construction
            ' decides the entity type built here.
            Return dao.GetMultiUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, benefitTypeInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BenefitTypeEntity objects, using EmployeeBenefitsCalculationCollectionViaEmployeeBenefitsCalculation.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(benefitTypeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Collection defaults plus the prefetch path, sent on to the four-argument overload.
            Return GetMultiManyToManyUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(benefitTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of BenefitTypeEntity objects, using EmployeeBenefitsCalculationCollectionViaEmployeeBenefitsCalculation.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(benefitTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Same clearing rule; an override here changes both prefetch calls for the
            ' benefits-calculation relation.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' The path is passed as received; no page values exist on this route.
            Return dao.GetMultiUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, benefitTypeInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using CustomerAssetSaleCollectionViaCustomerAssetSale.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(cashAccountInstance As IEntity) As Boolean
            ' Stored limit and sort with page values 0; the first of six cash-account relations in
            ' this class, all built the same way.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using CustomerAssetSaleCollectionViaCustomerAssetSale.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort, page values 0, no prefetch.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using CustomerAssetSaleCollectionViaCustomerAssetSale.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Removes held entities first unless SuppressClearInGetMulti is set.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' The DAO receives the transaction first and cashAccountInstance after the factory;
            ' page number and page size come last.
            Return dao.GetMultiUsingCashAccountCollectionViaCustomerAssetSale(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using CustomerAssetSaleCollectionViaCustomerAssetSale.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(cashAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Prefetch short form: takes limit and sort from the collection.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using CustomerAssetSaleCollectionViaCustomerAssetSale.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerAssetSale(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Overridable prefetch form; same clearing flag as every other fetch here.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch overload of the customer-asset-sale DAO method; no filter argument on this
            ' route.
            Return dao.GetMultiUsingCashAccountCollectionViaCustomerAssetSale(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance As IEntity) As Boolean
            ' Stored limit and sort, page values 0, forwarded to the paged overload for cash
            ' accounts via receipt vouchers.
            Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Page values of 0 again; only limit and sort are the caller's.
            Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Clear unless suppressed, so by default nothing from an earlier fetch survives.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Filling Me under the collection's Transaction keeps this read in the same
            ' transaction as any other work done through the collection.
            Return dao.GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Collection's limit and sort go to the prefetch overload.
            Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' The override point for both prefetch forms of this relation; clears under the same
            ' flag.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch path replaces the page values in the DAO call.
            Return dao.GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance As IEntity) As Boolean
            ' Shortest form for cash accounts via payment vouchers; limit and sort are read from
            ' the collection when called.
            Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort; page values fixed at 0.
            Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Existing entities are kept only when SuppressClearInGetMulti is True.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' cashAccountInstance goes to the DAO as received, after the entity factory and before
            ' the page values.
            Return dao.GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Prefetch entry with stored limit and sort.
            Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Same clearing rule; overridable, unlike the paged form.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' DAO prefetch overload; the path is the last argument.
            Return dao.GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance As IEntity) As Boolean
            ' Stored limit and sort, page values 0, for cash accounts via salary details.
            Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Limit and sort from the caller; no page values and no prefetch path.
            Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Clearing first makes the collection match this query alone unless suppression is on.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' This collection is both the caller and the DAO's fill target; results are not
            ' returned as a separate object, only the Boolean outcome.
            Return dao.GetMultiUsingCashAccountCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Prefetch short form using collection defaults.
            Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Overridable, reached by both prefetch overloads of this relation.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch path passed through unchanged to the salary-detail DAO method.
            Return dao.GetMultiUsingCashAccountCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using CustomerServiceSaleCollectionViaCustomerServiceSale.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerServiceSale(cashAccountInstance As IEntity) As Boolean
            ' Collection-level limit and sort with page values 0, for cash accounts via customer
            ' service sales.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerServiceSale(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using CustomerServiceSaleCollectionViaCustomerServiceSale.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerServiceSale(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort, page values 0.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerServiceSale(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using CustomerServiceSaleCollectionViaCustomerServiceSale.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerServiceSale(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Clear unless SuppressClearInGetMulti; suppression lets several relation fetches
            ' collect into one collection.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Transaction, target and factory come from this collection; the instance, limit, sort
            ' and page values come from the caller.
            Return dao.GetMultiUsingCashAccountCollectionViaCustomerServiceSale(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using CustomerServiceSaleCollectionViaCustomerServiceSale.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerServiceSale(cashAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Hands stored limit and sort on with the prefetch path.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerServiceSale(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using CustomerServiceSaleCollectionViaCustomerServiceSale.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerServiceSale(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Same clearing flag; an override here is seen by both prefetch forms.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch overload of the customer-service-sale DAO method.
            Return dao.GetMultiUsingCashAccountCollectionViaCustomerServiceSale(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using CustomerSaleCollectionViaCustomerSale.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(cashAccountInstance As IEntity) As Boolean
            ' Last cash-account relation: stored limit and sort, page values 0.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using CustomerSaleCollectionViaCustomerSale.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Page values stay 0; limit and sort are the caller's.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using CustomerSaleCollectionViaCustomerSale.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Removes current entities unless suppression is requested.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' cashAccountInstance is not checked for Nothing before this call.
            Return dao.GetMultiUsingCashAccountCollectionViaCustomerSale(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using CustomerSaleCollectionViaCustomerSale.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(cashAccountInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Prefetch entry: collection limit and sort plus the given path.
            Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CashAccountEntity objects, using CustomerSaleCollectionViaCustomerSale.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerSale(cashAccountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Overridable prefetch form with the usual clearing rule.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' The path takes the place of page values in the customer-sale DAO overload.
            Return dao.GetMultiUsingCashAccountCollectionViaCustomerSale(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance As IEntity) As Boolean
            ' Stored limit and sort, page values 0; first of six currency relations, all built the
            ' same way.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort; no paging and no prefetch.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Clears unless SuppressClearInGetMulti is set.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Fills Me under the collection's Transaction with entities built by
            ' EntityFactoryToUse.
            Return dao.GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Prefetch short form with collection defaults.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Same clearing flag; both prefetch overloads for this relation meet here.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch path as the last argument of the payment-voucher DAO method.
            Return dao.GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance As IEntity) As Boolean
            ' Collection-level limit and sort, page values 0, for currencies via receipt vouchers.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort, page values 0.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Held entities are removed first unless suppression keeps them.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' currencyInstance goes down as received; the DAO fills this collection, not a new
            ' one.
            Return dao.GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Stored limit and sort with the prefetch path.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Overridable; same clear-unless-suppressed rule.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch overload of the receipt-voucher DAO method.
            Return dao.GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance As IEntity) As Boolean
            ' Stored limit and sort, page values 0, for currencies via salary details.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Only limit and sort are the caller's here.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Clear unless SuppressClearInGetMulti is True.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' The collection's Transaction, this collection and its entity factory go down with
            ' the caller's values.
            Return dao.GetMultiUsingCurrencyCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Prefetch entry with collection defaults.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Override point for both prefetch forms; same clearing rule.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Path passed through unchanged to the salary-detail DAO method.
            Return dao.GetMultiUsingCurrencyCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeBenefitsCalculationCollectionViaEmployeeBenefitsCalculation.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeBenefitsCalculation(currencyInstance As IEntity) As Boolean
            ' Stored limit and sort, page values 0, for currencies via benefits calculations.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeBenefitsCalculation(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeBenefitsCalculationCollectionViaEmployeeBenefitsCalculation.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeBenefitsCalculation(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort; page values 0.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeBenefitsCalculation(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeBenefitsCalculationCollectionViaEmployeeBenefitsCalculation.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeBenefitsCalculation(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Clears unless suppression is on, so repeated calls do not pile up results by
            ' default.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' currencyInstance follows the factory in the DAO call, with the page values after it.
            Return dao.GetMultiUsingCurrencyCollectionViaEmployeeBenefitsCalculation(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeBenefitsCalculationCollectionViaEmployeeBenefitsCalculation.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeBenefitsCalculation(currencyInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Collection's limit and sort plus the given prefetch path.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeBenefitsCalculation(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeBenefitsCalculationCollectionViaEmployeeBenefitsCalculation.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeBenefitsCalculation(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Overridable prefetch form with the usual clearing flag.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch overload of the benefits-calculation DAO method.
            Return dao.GetMultiUsingCurrencyCollectionViaEmployeeBenefitsCalculation(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeAdditionCollectionViaEmployeeAddition.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeAddition(currencyInstance As IEntity) As Boolean
            ' Stored limit and sort, page values 0, for currencies via employee additions.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeAddition(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeAdditionCollectionViaEmployeeAddition.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeAddition(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort; no paging, no prefetch.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeAddition(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeAdditionCollectionViaEmployeeAddition.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeAddition(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Existing entities go unless SuppressClearInGetMulti is set.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' The DAO fills Me under the collection's Transaction.
            Return dao.GetMultiUsingCurrencyCollectionViaEmployeeAddition(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeAdditionCollectionViaEmployeeAddition.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeAddition(currencyInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Prefetch short form: collection limit and sort.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeAddition(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeAdditionCollectionViaEmployeeAddition.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeAddition(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Same clearing rule; overriding this covers both prefetch calls for additions.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch path in place of page values.
            Return dao.GetMultiUsingCurrencyCollectionViaEmployeeAddition(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeDeductionCollectionViaEmployeeDeduction.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeDeduction(currencyInstance As IEntity) As Boolean
            ' Last currency relation: stored limit and sort, page values 0, via employee
            ' deductions.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeDeduction(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeDeductionCollectionViaEmployeeDeduction.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeDeduction(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort, page values 0.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeDeduction(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeDeductionCollectionViaEmployeeDeduction.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeDeduction(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Clear unless suppressed.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' currencyInstance is forwarded without a Nothing check here.
            Return dao.GetMultiUsingCurrencyCollectionViaEmployeeDeduction(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeDeductionCollectionViaEmployeeDeduction.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeDeduction(currencyInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Collection defaults with the given prefetch path.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeDeduction(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CurrencyEntity objects, using EmployeeDeductionCollectionViaEmployeeDeduction.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeDeduction(currencyInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Overridable; clears under the same flag.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch overload of the deduction DAO method.
            Return dao.GetMultiUsingCurrencyCollectionViaEmployeeDeduction(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CustomerEntity objects, using CustomerSaleCollectionViaCustomerSale.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(customerInstance As IEntity) As Boolean
            ' Stored limit and sort, page values 0; first of four customer relations, all built
            ' the same way.
            Return GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(customerInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CustomerEntity objects, using CustomerSaleCollectionViaCustomerSale.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(customerInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort; page values stay 0.
            Return GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CustomerEntity objects, using CustomerSaleCollectionViaCustomerSale.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(customerInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Current entities are removed unless SuppressClearInGetMulti keeps them.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Fills this collection under its Transaction, building entities through
            ' EntityFactoryToUse.
            Return dao.GetMultiUsingCustomerCollectionViaCustomerSale(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CustomerEntity objects, using CustomerSaleCollectionViaCustomerSale.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(customerInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Prefetch entry with the collection's limit and sort.
            Return GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(customerInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CustomerEntity objects, using CustomerSaleCollectionViaCustomerSale.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(customerInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Override point for both prefetch forms of the customer-sale relation.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' The path is the last argument; no page values on this route.
            Return dao.GetMultiUsingCustomerCollectionViaCustomerSale(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CustomerEntity objects, using CustomerQuotationCollectionViaCustomerQuotation.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerQuotation(customerInstance As IEntity) As Boolean
            ' Collection-level limit and sort, page values 0, for customers via quotations.
            Return GetMultiManyToManyUsingCustomerCollectionViaCustomerQuotation(customerInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CustomerEntity objects, using CustomerQuotationCollectionViaCustomerQuotation.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerQuotation(customerInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Only limit and sort come from the caller.
            Return GetMultiManyToManyUsingCustomerCollectionViaCustomerQuotation(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CustomerEntity objects, using CustomerQuotationCollectionViaCustomerQuotation.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerQuotation(customerInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Clear unless suppressed.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' customerInstance goes to the DAO as received, after the factory.
            Return dao.GetMultiUsingCustomerCollectionViaCustomerQuotation(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CustomerEntity objects, using CustomerQuotationCollectionViaCustomerQuotation.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerQuotation(customerInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Stored limit and sort sent on with the prefetch path.
            Return GetMultiManyToManyUsingCustomerCollectionViaCustomerQuotation(customerInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CustomerEntity objects, using CustomerQuotationCollectionViaCustomerQuotation.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerQuotation(customerInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Overridable; same clearing flag.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch overload of the quotation DAO method.
            Return dao.GetMultiUsingCustomerCollectionViaCustomerQuotation(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CustomerEntity objects, using CustomerServiceSaleCollectionViaCustomerServiceSale.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerServiceSale(customerInstance As IEntity) As Boolean
            ' Stored limit and sort, page values 0, for customers via service sales.
            Return GetMultiManyToManyUsingCustomerCollectionViaCustomerServiceSale(customerInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CustomerEntity objects, using CustomerServiceSaleCollectionViaCustomerServiceSale.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerServiceSale(customerInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort, page values 0.
            Return GetMultiManyToManyUsingCustomerCollectionViaCustomerServiceSale(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CustomerEntity objects, using CustomerServiceSaleCollectionViaCustomerServiceSale.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerServiceSale(customerInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' With SuppressClearInGetMulti False, held entities are removed first.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' The collection's Transaction and factory go with the caller's values; Me is the fill
            ' target.
            Return dao.GetMultiUsingCustomerCollectionViaCustomerServiceSale(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CustomerEntity objects, using CustomerServiceSaleCollectionViaCustomerServiceSale.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerServiceSale(customerInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Prefetch short form with collection defaults.
            Return GetMultiManyToManyUsingCustomerCollectionViaCustomerServiceSale(customerInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CustomerEntity objects, using CustomerServiceSaleCollectionViaCustomerServiceSale.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerServiceSale(customerInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Same clearing rule; both prefetch forms meet here.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch path passed through unchanged.
            Return dao.GetMultiUsingCustomerCollectionViaCustomerServiceSale(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CustomerEntity objects, using CustomerAssetSaleCollectionViaCustomerAssetSale.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(customerInstance As IEntity) As Boolean
            ' Stored limit and sort, page values 0, for customers via asset sales.
            Return GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(customerInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CustomerEntity objects, using CustomerAssetSaleCollectionViaCustomerAssetSale.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(customerInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Page values 0; limit and sort from the caller.
            Return GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CustomerEntity objects, using CustomerAssetSaleCollectionViaCustomerAssetSale.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(customerInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Clear unless suppressed.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' customerInstance is not checked for Nothing here.
            Return dao.GetMultiUsingCustomerCollectionViaCustomerAssetSale(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CustomerEntity objects, using CustomerAssetSaleCollectionViaCustomerAssetSale.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(customerInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Collection's limit and sort with the prefetch path.
            Return GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(customerInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of CustomerEntity objects, using CustomerAssetSaleCollectionViaCustomerAssetSale.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(customerInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Overridable prefetch form, usual clearing rule.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch overload of the asset-sale DAO method.
            Return dao.GetMultiUsingCustomerCollectionViaCustomerAssetSale(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeeAdditionTypeEntity objects, using EmployeeAdditionCollectionViaEmployeeAddition.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(employeeAdditionTypeInstance As IEntity) As Boolean
            ' Stored limit and sort, page values 0, for addition types via employee additions.
            Return GetMultiManyToManyUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(employeeAdditionTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeeAdditionTypeEntity objects, using EmployeeAdditionCollectionViaEmployeeAddition.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(employeeAdditionTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort; no paging or prefetch.
            Return GetMultiManyToManyUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(employeeAdditionTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeeAdditionTypeEntity objects, using EmployeeAdditionCollectionViaEmployeeAddition.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(employeeAdditionTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Removes existing entities unless SuppressClearInGetMulti is set.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' employeeAdditionTypeInstance follows the factory; page values come last.
            Return dao.GetMultiUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeeAdditionTypeInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeeAdditionTypeEntity objects, using EmployeeAdditionCollectionViaEmployeeAddition.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(employeeAdditionTypeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Prefetch entry with collection defaults.
            Return GetMultiManyToManyUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(employeeAdditionTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeeAdditionTypeEntity objects, using EmployeeAdditionCollectionViaEmployeeAddition.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(employeeAdditionTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Override point for both prefetch forms; same clearing flag.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch path in place of page values.
            Return dao.GetMultiUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeeAdditionTypeInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeeDeductionTypeEntity objects, using EmployeeDeductionCollectionViaEmployeeDeduction.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(employeeDeductionTypeInstance As IEntity) As Boolean
            ' Stored limit and sort, page values 0, for deduction types via employee deductions.
            Return GetMultiManyToManyUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(employeeDeductionTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeeDeductionTypeEntity objects, using EmployeeDeductionCollectionViaEmployeeDeduction.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(employeeDeductionTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort, page values 0.
            Return GetMultiManyToManyUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(employeeDeductionTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeeDeductionTypeEntity objects, using EmployeeDeductionCollectionViaEmployeeDeduction.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(employeeDeductionTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Clear unless suppressed, so by default only this fetch remains.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' The DAO fills Me under the collection's Transaction.
            Return dao.GetMultiUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeeDeductionTypeInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeeDeductionTypeEntity objects, using EmployeeDeductionCollectionViaEmployeeDeduction.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(employeeDeductionTypeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Prefetch short form: stored limit and sort.
            Return GetMultiManyToManyUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(employeeDeductionTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeeDeductionTypeEntity objects, using EmployeeDeductionCollectionViaEmployeeDeduction.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(employeeDeductionTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Overridable; same clear-unless-suppressed rule.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch overload of the deduction DAO method.
            Return dao.GetMultiUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeeDeductionTypeInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeePurposeEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance As IEntity) As Boolean
            ' Stored limit and sort, page values 0, for purposes via payment vouchers.
            Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeePurposeEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Only limit and sort are chosen by the caller.
            Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeePurposeEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Current entities are removed unless suppression keeps them.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' employeePurposeInstance goes down as received; no filter argument exists here.
            Return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeePurposeInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeePurposeEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Collection's limit and sort sent with the prefetch path.
            Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeePurposeEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Same clearing flag; both prefetch forms end here.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Path passed unchanged to the payment-voucher DAO method.
            Return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeePurposeInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeePurposeEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance As IEntity) As Boolean
            ' Stored limit and sort, page values 0, for purposes via receipt vouchers.
            Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeePurposeEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort; page values 0.
            Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeePurposeEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Clear unless SuppressClearInGetMulti is True.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Fills this collection using the collection's Transaction and EntityFactoryToUse.
            Return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeePurposeInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeePurposeEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Prefetch entry with collection defaults.
            Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeePurposeEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Overridable, usual clearing rule.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch overload; the path is the final argument.
            Return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeePurposeInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeeSalaryEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance As IEntity) As Boolean
            ' Stored limit and sort, page values 0, for employee salaries via salary details.
            Return GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeeSalaryEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort, no paging, no prefetch.
            Return GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeeSalaryEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Existing entities go first unless suppression is on.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' employeeSalaryInstance is forwarded without a Nothing check in this method.
            Return dao.GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeeSalaryInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeeSalaryEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Prefetch short form using the collection's limit and sort.
            Return GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of EmployeeSalaryEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Override point for both prefetch forms of this relation.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch path in place of page values.
            Return dao.GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeeSalaryInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of PaymentTypeEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance As IEntity) As Boolean
            ' Stored limit and sort, page values 0; first of three payment-type relations, all
            ' built the same way.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of PaymentTypeEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort; page values 0.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of PaymentTypeEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Clear unless suppressed.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' The DAO fills Me under the collection's Transaction.
            Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of PaymentTypeEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Collection defaults with the given prefetch path.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of PaymentTypeEntity objects, using EmployeeSalaryDetailCollectionViaEmployeeSalaryDetail.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Same clearing flag; overridable.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch overload of the salary-detail DAO method.
            Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of PaymentTypeEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance As IEntity) As Boolean
            ' Stored limit and sort, page values 0, for payment types via receipt vouchers.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of PaymentTypeEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Only limit and sort come from the caller.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of PaymentTypeEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Removes held entities unless SuppressClearInGetMulti is set.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' paymentTypeInstance follows the factory; page number and page size come last.
            Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of PaymentTypeEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Prefetch entry with stored limit and sort.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of PaymentTypeEntity objects, using EmployeeReceiptVoucherCollectionViaEmployeeReceiptVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Both prefetch forms meet in this overridable method.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Path passed through unchanged.
            Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of PaymentTypeEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance As IEntity) As Boolean
            ' Stored limit and sort, page values 0, for payment types via payment vouchers.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of PaymentTypeEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort, page values 0.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of PaymentTypeEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Clear unless suppressed.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Fills this collection under its Transaction with entities from EntityFactoryToUse.
            Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of PaymentTypeEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Prefetch short form with collection defaults.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of PaymentTypeEntity objects, using EmployeePaymentVoucherCollectionViaEmployeePaymentVoucher.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Overridable; usual clearing rule.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch overload of the payment-voucher DAO method.
            Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of WarehouseEntity objects, using CustomerSaleCollectionViaCustomerSale.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(warehouseInstance As IEntity) As Boolean
            ' Stored limit and sort, page values 0; first of three warehouse relations, all built
            ' the same way.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of WarehouseEntity objects, using CustomerSaleCollectionViaCustomerSale.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(warehouseInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort; no paging or prefetch.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of WarehouseEntity objects, using CustomerSaleCollectionViaCustomerSale.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(warehouseInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Existing entities are removed unless suppression keeps them.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' warehouseInstance is not checked for Nothing before the DAO call.
            Return dao.GetMultiUsingWarehouseCollectionViaCustomerSale(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, warehouseInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of WarehouseEntity objects, using CustomerSaleCollectionViaCustomerSale.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(warehouseInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Collection's limit and sort with the prefetch path.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of WarehouseEntity objects, using CustomerSaleCollectionViaCustomerSale.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerSale(warehouseInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Same clearing flag; override point for both prefetch forms.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch path in place of page values.
            Return dao.GetMultiUsingWarehouseCollectionViaCustomerSale(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, warehouseInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of WarehouseEntity objects, using CustomerAssetSaleCollectionViaCustomerAssetSale.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance As IEntity) As Boolean
            ' Stored limit and sort, page values 0, for warehouses via asset sales.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of WarehouseEntity objects, using CustomerAssetSaleCollectionViaCustomerAssetSale.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Only limit and sort are the caller's.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of WarehouseEntity objects, using CustomerAssetSaleCollectionViaCustomerAssetSale.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Clear unless SuppressClearInGetMulti is True.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' The DAO fills Me under the collection's Transaction.
            Return dao.GetMultiUsingWarehouseCollectionViaCustomerAssetSale(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, warehouseInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of WarehouseEntity objects, using CustomerAssetSaleCollectionViaCustomerAssetSale.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Prefetch entry using collection defaults.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of WarehouseEntity objects, using CustomerAssetSaleCollectionViaCustomerAssetSale.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerAssetSale(warehouseInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Overridable prefetch form, usual clearing rule.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch overload of the asset-sale DAO method.
            Return dao.GetMultiUsingWarehouseCollectionViaCustomerAssetSale(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, warehouseInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of WarehouseEntity objects, using CustomerQuotationCollectionViaCustomerQuotation.</summary>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerQuotation(warehouseInstance As IEntity) As Boolean
            ' Stored limit and sort, page values 0, for warehouses via quotations.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerQuotation(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of WarehouseEntity objects, using CustomerQuotationCollectionViaCustomerQuotation.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerQuotation(warehouseInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
            ' Caller's limit and sort; page values 0.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerQuotation(warehouseInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of WarehouseEntity objects, using CustomerQuotationCollectionViaCustomerQuotation.
        ''' This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerQuotation(warehouseInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
            ' Removes current entities unless suppression is requested.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' warehouseInstance follows the factory; page values come last.
            Return dao.GetMultiUsingWarehouseCollectionViaCustomerQuotation(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, warehouseInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of WarehouseEntity objects, using CustomerQuotationCollectionViaCustomerQuotation.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerQuotation(warehouseInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Prefetch short form with the collection's limit and sort.
            Return GetMultiManyToManyUsingWarehouseCollectionViaCustomerQuotation(warehouseInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EmployeeCollection all EmployeeEntity objects which have a many-to-many relationship with
        ''' a given set of WarehouseEntity objects, using CustomerQuotationCollectionViaCustomerQuotation.
        ''' The entities will be prefetched according to the prefetch path specified in prefetchPathToUse, 
        ''' if the path is empty, no prefetches are specified and the entities will be fully fetched. This method will overwrite any existing EmployeeEntity objects
        ''' in this collection.</summary>
        ''' <param name="prefetchPathToUse">Path of elements to prefetch per entity in this collections.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>True if the load succeeded, false otherwise.</returns>
        Public Overridable Function GetMultiManyToManyUsingWarehouseCollectionViaCustomerQuotation(warehouseInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
            ' Both prefetch forms of this relation pass through here; same clearing flag.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Prefetch path passed unchanged as the last argument.
            Return dao.GetMultiUsingWarehouseCollectionViaCustomerQuotation(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, warehouseInstance, prefetchPathToUse)
        End Function

#End Region


        ''' <summary>Retrieves Entity rows in a datatable which match the specified filter.</summary>
        ''' <param name="selectFilter">Predicate or predicate expression which should be used as filter for the entities to retrieve.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <returns>DataTable with the rows requested.</returns>
        Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As DataTable
            ' No relations and page values of 0, so selectFilter alone decides which rows come
            ' back.
            Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
        End Function

        ''' <summary>Retrieves Entity rows in a datatable which match the specified filter.</summary>
        ''' <param name="selectFilter">Predicate or predicate expression which should be used as filter for the entities to retrieve.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="relations">The set of relations to walk to construct the total query.</param>
        ''' <returns>DataTable with the rows requested.</returns>
        Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection) As DataTable
            ' Relations given; page number and page size still 0.
            Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
        End Function

        ''' <summary>Retrieves Entity rows in a datatable which match the specified filter.</summary>
        ''' <param name="selectFilter">Predicate or predicate expression which should be used as filter for the entities to retrieve.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Specification of the sort order of the items to return.</param>
        ''' <param name="relations">The set of relations to walk to construct the total query.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The number of rows a page should container.</param>
        ''' <returns>DataTable with the rows requested.</returns>
        Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
            ' Shared, so no collection instance exists here. No Transaction is passed, and the
            ' rows come back only as a DataTable, never as entities.
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' The DAO takes limit and sort before the filter, the reverse of this method's
            ' parameter order; relations and page values follow.
            Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function


        ''' <summary>Gets a scalar value, calculated with the aggregate. the field index specified is the field the aggregate are applied on.</summary>
        ''' <param name="fieldIndex">Field index of field to which to apply the aggregate function and expression</param>
        ''' <param name="aggregateToApply">Aggregate function to apply. </param>
        ''' <returns>the scalar value requested</returns>
        Public Overloads Function GetScalar(fieldIndex As EmployeeFieldIndex, aggregateToApply As AggregateFunction) As Object
            ' Only field and aggregate are given; expression, filter, relations and group-by all
            ' go down as Nothing, so nothing narrows the rows the aggregate covers.
            Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Gets a scalar value, calculated with the aggregate and expression specified. the field index specified is the field the expression and aggregate are applied on.</summary>
        ''' <param name="fieldIndex">Field index of field to which to apply the aggregate function and expression</param>
        ''' <param name="expressionToExecute">The expression to execute. Can be Nothing</param>
        ''' <param name="aggregateToApply">Aggregate function to apply. </param>
        ''' <returns>the scalar value requested</returns>
        Public Overloads Function GetScalar(fieldIndex As EmployeeFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
            ' Adds an expression but still no filter, relations or group-by; a Nothing expression
            ' falls under the keep-or-replace rule in the full overload.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Gets a scalar value, calculated with the aggregate and expression specified. the field index specified is the field the expression and aggregate are applied on.</summary>
        ''' <param name="fieldIndex">Field index of field to which to apply the aggregate function and expression</param>
        ''' <param name="expressionToExecute">The expression to execute. Can be Nothing</param>
        ''' <param name="aggregateToApply">Aggregate function to apply. </param>
        ''' <param name="Filter">The filter to apply to retrieve the scalar</param>
        ''' <returns>the scalar value requested</returns>
        Public Overloads Function GetScalar(fieldIndex As EmployeeFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate) As Object
            ' Filter given; relations and group-by stay Nothing, so the filter may only refer to
            ' Employee fields unless the full overload is used with relations.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
        End Function

        ''' <summary>Gets a scalar value, calculated with the aggregate and expression specified. the field index specified is the field the expression and aggregate are applied on.</summary>
        ''' <param name="fieldIndex">Field index of field to which to apply the aggregate function and expression</param>
        ''' <param name="expressionToExecute">The expression to execute. Can be Nothing</param>
        ''' <param name="aggregateToApply">Aggregate function to apply. </param>
        ''' <param name="Filter">The filter to apply to retrieve the scalar</param>
        ''' <param name="groupByClause">The groupby clause to apply to retrieve the scalar</param>
        ''' <returns>the scalar value requested</returns>
        Public Overloads Function GetScalar(fieldIndex As EmployeeFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, groupByClause As IGroupByCollection) As Object
            ' The six-argument form takes relations before groupByClause, which is why Nothing
            ' sits in the fifth position and the group-by comes last.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
        End Function

        ''' <summary>Gets a scalar value, calculated with the aggregate and expression specified. the field index specified is the field the expression and aggregate are applied on.</summary>
        ''' <param name="fieldIndex">Field index of field to which to apply the aggregate function and expression</param>
        ''' <param name="expressionToExecute">The expression to execute. Can be Nothing</param>
        ''' <param name="aggregateToApply">Aggregate function to apply. </param>
        ''' <param name="Filter">The filter to apply to retrieve the scalar</param>
        ''' <param name="relations">The relations to walk</param>
        ''' <param name="groupByClause">The groupby clause to apply to retrieve the scalar</param>
        ''' <returns>the scalar value requested</returns>
        Public Overridable Overloads Function GetScalar(fieldIndex As EmployeeFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
            ' A one-slot field set: the DAO receives exactly one field, at index 0, and the scalar
            ' is computed from that field alone.
            Dim fields As New EntityFields(1)
            ' fieldIndex chooses which Employee field fills the single slot; the two checks below
            ' then settle its expression and aggregate.
            fields(0) = EntityFieldFactory.Create(fieldIndex)
            ' The caller's expression wins unless it is Nothing and the field already carries one.
            ' The three cases: field has none, so the caller's value is used, even Nothing. Field
            ' has one and the caller passes one, so the caller's value replaces it. Field has one
            ' and the caller passes Nothing, so the field's own expression is kept.
            If (fields(0).ExpressionToApply Is Nothing) OrElse (Not expressionToExecute Is Nothing) Then
                fields(0).ExpressionToApply = expressionToExecute
            End If
            ' Same rule for the aggregate, with AggregateFunction.None in the part of Nothing.
            ' Example: field at None and caller passes Sum gives Sum. Field already at Count and
            ' caller passes None keeps Count. Caller passes Max on a Count field gives Max.
            If (fields(0).AggregateFunctionToApply = AggregateFunction.None) OrElse (aggregateToApply <> AggregateFunction.None) Then
                fields(0).AggregateFunctionToApply = aggregateToApply
            End If
            ' A fresh DAO per call; the scalar does not read or change the entities held in this
            ' collection.
            Dim dao As EmployeeDAO = DAOFactory.CreateEmployeeDAO()
            ' Runs under the collection's Transaction, with filter, relations and group-by passed
            ' on exactly as received, any of them possibly Nothing.
            Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
        End Function

        ''' <summary>Creats a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
        Protected Overrides Function CreateDAOInstance() As IDao
            ' The fetch methods in this class also go through DAOFactory.CreateEmployeeDAO, so
            ' base-class code and local code use the same DAO type.
            Return DAOFactory.CreateEmployeeDAO()
        End Function

        ''' <summary>Creates a New Transaction object</summary>
        ''' <param name="levelOfIsolation">The level of isolation.</param>
        ''' <param name="name">The name.</param>
        Protected Overrides Function CreateTransaction(levelOfIsolation As IsolationLevel, name As String) As ITransaction
            ' The HelperClasses prefix keeps this apart from the inherited Transaction property
            ' that every fetch, delete and update in this class passes along.
            Return New HelperClasses.Transaction(levelOfIsolation, name)
        End Function

#End Region

#Region "Included code"

#End Region

    End Class
End Namespace
