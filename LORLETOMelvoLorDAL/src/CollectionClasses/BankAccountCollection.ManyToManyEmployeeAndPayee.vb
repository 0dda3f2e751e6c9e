Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Namespace CollectionClasses

	Partial Public Class BankAccountCollection
		Inherits EntityCollectionBase(Of BankAccountEntity)

#Region "Custom Methods"
		
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Employee with the PK specified, using the relation between BankAccount, EmployeePaymentVoucher and Employee</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeeInstance">The PK value for Employee which should be used for retrieving this BankAccountCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
		''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clearing comes before the DAO call. If the fetch fails or returns False, the
			' collection is already empty and does not still hold the previous results. When
			' SuppressClearInGetMulti is set, entities already in the collection are not removed,
			' so the remarks' promise to overwrite them does not hold.
			If Not SuppressClearInGetMulti Then Me.Clear()
			' A new DAO is created on every call, so no DAO state carries over from one fetch of
			' this collection to the next.
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
            ' Transaction makes the query run inside the transaction this collection takes part
            ' in, if there is one. EntityFactoryToUse decides which entity class is built for each
            ' fetched row. A maxNumberOfItemsToReturn of 0 returns every match, and pageNumber
            ' with pageSize pick one page of the sorted result.
            Return dao.GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Employee with the PK specified, using the relation between BankAccount, EmployeePaymentVoucher and Employee</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeeInstance">The PK value for Employee which should be used for retrieving this BankAccountCollection</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The collection's own MaxNumberOfItemsToReturn and SortClauses set the limit and
            ' order here. The fourth argument is an IPrefetchPath, so this call resolves to the
            ' Overridable prefetch overload rather than the paged one. A subclass that overrides
            ' that overload therefore also changes what this shorter form does.
            Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function
        ''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Employee with the PK specified, using the relation between BankAccount, EmployeePaymentVoucher and Employee</summary>
        ''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
        ''' <param name="employeeInstance">The PK value for Employee which should be used for retrieving this BankAccountCollection</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
        ''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' Same rule as the paged form: the collection is emptied first unless
            ' SuppressClearInGetMulti is set. A failed fetch therefore leaves it empty, not
            ' holding stale accounts.
            If Not SuppressClearInGetMulti Then Me.Clear()
            ' One DAO per call, created by the factory; nothing is cached on the collection.
            Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
            ' This overload passes no page number or size, so a prefetch fetch is never paged. It
            ' returns everything matched up to maxNumberOfItemsToReturn, with 0 meaning no cap.
            ' prefetchPathToUse names the related entities to load together with the bank
            ' accounts.
            Return dao.GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, prefetchPathToUse)
        End Function


		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Employee with the PK specified, using the relation between BankAccount, EmployeeSalaryDetail and Employee</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeeInstance">The PK value for Employee which should be used for retrieving this BankAccountCollection</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity) As Boolean
			' A page number and page size of 0 ask LLBLGen for an unpaged fetch. The row cap and
			' order come from the collection's own MaxNumberOfItemsToReturn and SortClauses
			' settings.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Employee with the PK specified, using the relation between BankAccount, EmployeeSalaryDetail and Employee</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeeInstance">The PK value for Employee which should be used for retrieving this BankAccountCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
		''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Only paging is fixed at 0 here; the caller's limit and sort are passed on unchanged.
			' A limit of 0 still returns every matching account.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Employee with the PK specified, using the relation between BankAccount, EmployeeSalaryDetail and Employee</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeeInstance">The PK value for Employee which should be used for retrieving this BankAccountCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
		''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clear runs before the query. With SuppressClearInGetMulti off, nothing from an
			' earlier fetch survives, even when this query fails. With it on, earlier entities are
			' kept next to whatever this fetch loads.
			If Not SuppressClearInGetMulti Then Me.Clear()
			' A fresh DAO is made for each fetch.
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
            ' The link runs through EmployeeSalaryDetail. The active Transaction and this
            ' collection's EntityFactoryToUse are handed to the DAO, so the query shares the
            ' collection's transaction and builds its entity type.
            Return dao.GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Employee with the PK specified, using the relation between BankAccount, EmployeeSalaryDetail and Employee</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeeInstance">The PK value for Employee which should be used for retrieving this BankAccountCollection</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' Uses the collection's default limit and sort. It binds to the Overridable prefetch
            ' overload below, so overriding that overload also affects this call.
            Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function
        ''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Employee with the PK specified, using the relation between BankAccount, EmployeeSalaryDetail and Employee</summary>
        ''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
        ''' <param name="employeeInstance">The PK value for Employee which should be used for retrieving this BankAccountCollection</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
        ''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The collection is emptied first unless SuppressClearInGetMulti is set. The clear
            ' happens whether or not the fetch that follows succeeds.
            If Not SuppressClearInGetMulti Then Me.Clear()
            ' A new DAO is made per call; no state is shared between fetches.
            Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
            ' No paging arguments reach the DAO on this path. The result is bounded only by
            ' maxNumberOfItemsToReturn, where 0 means all rows, and the prefetch path loads the
            ' related entities along with it.
            Return dao.GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, prefetchPathToUse)
        End Function


		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Employee with the PK specified, using the relation between BankAccount, EmployeeReceiptVoucher and Employee</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeeInstance">The PK value for Employee which should be used for retrieving this BankAccountCollection</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As IEntity) As Boolean
			' Page number and page size of 0 turn paging off. The collection's
			' MaxNumberOfItemsToReturn and SortClauses supply the limit and the order.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Employee with the PK specified, using the relation between BankAccount, EmployeeReceiptVoucher and Employee</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeeInstance">The PK value for Employee which should be used for retrieving this BankAccountCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
		''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Paging is forced off with 0 and 0, while the caller's limit and sort pass through. A
			' limit of 0 returns every account linked through EmployeeReceiptVoucher.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Employee with the PK specified, using the relation between BankAccount, EmployeeReceiptVoucher and Employee</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeeInstance">The PK value for Employee which should be used for retrieving this BankAccountCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
		''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clearing first means a failed or empty fetch does not leave earlier accounts behind,
			' unless SuppressClearInGetMulti keeps them.
			If Not SuppressClearInGetMulti Then Me.Clear()
			' A DAO is created fresh for this fetch.
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
            ' The query joins through EmployeeReceiptVoucher. It runs in the collection's
            ' Transaction and creates entities with EntityFactoryToUse.
            Return dao.GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Employee with the PK specified, using the relation between BankAccount, EmployeeReceiptVoucher and Employee</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeeInstance">The PK value for Employee which should be used for retrieving this BankAccountCollection</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The collection's default limit and sort are used. The call resolves to the
            ' Overridable prefetch overload, so a subclass override applies here as well.
            Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function
        ''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Employee with the PK specified, using the relation between BankAccount, EmployeeReceiptVoucher and Employee</summary>
        ''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
        ''' <param name="employeeInstance">The PK value for Employee which should be used for retrieving this BankAccountCollection</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
        ''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The same clear-before-fetch rule applies; SuppressClearInGetMulti is the only thing
            ' that keeps existing entities.
            If Not SuppressClearInGetMulti Then Me.Clear()
            ' One DAO per call.
            Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
            ' Unpaged on this path. At most maxNumberOfItemsToReturn accounts are returned, with 0
            ' meaning no cap, and the related entities named in the prefetch path are loaded with
            ' them.
            Return dao.GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, prefetchPathToUse)
        End Function


		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the EmployeePurpose with the PK specified, using the relation between BankAccount, EmployeeReceiptVoucher and EmployeePurpose</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeePurposeInstance">The PK value for EmployeePurpose which should be used for retrieving this BankAccountCollection</param>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As IEntity) As Boolean
			' The filter here is an EmployeePurpose, not an Employee. Page values of 0 disable
			' paging, and the collection's own limit and sort apply.
			Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the EmployeePurpose with the PK specified, using the relation between BankAccount, EmployeeReceiptVoucher and EmployeePurpose</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeePurposeInstance">The PK value for EmployeePurpose which should be used for retrieving this BankAccountCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
		''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Paging is fixed off, and the caller's limit and sort are kept. A limit of 0 still
			' means every account.
			Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the EmployeePurpose with the PK specified, using the relation between BankAccount, EmployeeReceiptVoucher and EmployeePurpose</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeePurposeInstance">The PK value for EmployeePurpose which should be used for retrieving this BankAccountCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
		''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The collection is emptied before the query unless SuppressClearInGetMulti is set. A
			' fetch that returns False therefore leaves it empty.
			If Not SuppressClearInGetMulti Then Me.Clear()
			' A new DAO is created per call.
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
            ' The link runs through EmployeeReceiptVoucher to EmployeePurpose. The collection's
            ' Transaction and EntityFactoryToUse go with the query.
            Return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeePurposeInstance, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the EmployeePurpose with the PK specified, using the relation between BankAccount, EmployeeReceiptVoucher and EmployeePurpose</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeePurposeInstance">The PK value for EmployeePurpose which should be used for retrieving this BankAccountCollection</param>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' Default limit and sort come from the collection. This resolves to the Overridable
            ' prefetch overload, which a subclass can override to change this call too.
            Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function
        ''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the EmployeePurpose with the PK specified, using the relation between BankAccount, EmployeeReceiptVoucher and EmployeePurpose</summary>
        ''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
        ''' <param name="employeePurposeInstance">The PK value for EmployeePurpose which should be used for retrieving this BankAccountCollection</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
        ''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Overridable Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The same clearing rule applies: existing entities go first unless
            ' SuppressClearInGetMulti is set.
            If Not SuppressClearInGetMulti Then Me.Clear()
            ' One DAO per fetch.
            Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
            ' No paging on this path, only the maxNumberOfItemsToReturn cap, with 0 meaning all.
            ' The prefetch path is passed straight to the DAO.
            Return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeePurposeInstance, prefetchPathToUse)
        End Function


		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the EmployeePurpose with the PK specified, using the relation between BankAccount, EmployeePaymentVoucher and EmployeePurpose</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeePurposeInstance">The PK value for EmployeePurpose which should be used for retrieving this BankAccountCollection</param>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As IEntity) As Boolean
			' EmployeePurpose filter through EmployeePaymentVoucher. Page values of 0 turn paging
			' off, and the collection's default limit and sort apply.
			Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the EmployeePurpose with the PK specified, using the relation between BankAccount, EmployeePaymentVoucher and EmployeePurpose</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeePurposeInstance">The PK value for EmployeePurpose which should be used for retrieving this BankAccountCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
		''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort pass through, and paging stays off.
			Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the EmployeePurpose with the PK specified, using the relation between BankAccount, EmployeePaymentVoucher and EmployeePurpose</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeePurposeInstance">The PK value for EmployeePurpose which should be used for retrieving this BankAccountCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
		''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clear comes first, so a failed query does not leave earlier results in place unless
			' SuppressClearInGetMulti is on.
			If Not SuppressClearInGetMulti Then Me.Clear()
			' A fresh DAO is made for each call.
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
            ' The query joins through EmployeePaymentVoucher to EmployeePurpose. It runs in the
            ' collection's Transaction and builds entities with EntityFactoryToUse.
            Return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeePurposeInstance, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the EmployeePurpose with the PK specified, using the relation between BankAccount, EmployeePaymentVoucher and EmployeePurpose</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeePurposeInstance">The PK value for EmployeePurpose which should be used for retrieving this BankAccountCollection</param>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' Uses the collection's default limit and sort, and binds to the Overridable prefetch
            ' overload below.
            Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function
        ''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the EmployeePurpose with the PK specified, using the relation between BankAccount, EmployeePaymentVoucher and EmployeePurpose</summary>
        ''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
        ''' <param name="employeePurposeInstance">The PK value for EmployeePurpose which should be used for retrieving this BankAccountCollection</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
        ''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Overridable Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' Existing entities are cleared unless SuppressClearInGetMulti is set.
            If Not SuppressClearInGetMulti Then Me.Clear()
            ' One DAO per call.
            Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
            ' Unpaged; only maxNumberOfItemsToReturn bounds the result, with 0 meaning all.
            ' Prefetched entities are loaded along with the accounts.
            Return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeePurposeInstance, prefetchPathToUse)
        End Function


		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the EmployeeSalary with the PK specified, using the relation between BankAccount, EmployeeSalaryDetail and EmployeeSalary</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeeSalaryInstance">The PK value for EmployeeSalary which should be used for retrieving this BankAccountCollection</param>
		Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As IEntity) As Boolean
			' The filter is an EmployeeSalary, reached through EmployeeSalaryDetail. Page values
			' of 0 mean no paging, and the collection supplies the limit and sort.
			Return GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the EmployeeSalary with the PK specified, using the relation between BankAccount, EmployeeSalaryDetail and EmployeeSalary</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeeSalaryInstance">The PK value for EmployeeSalary which should be used for retrieving this BankAccountCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
		''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Paging is off, and the caller's limit and sort are kept as given.
			Return GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the EmployeeSalary with the PK specified, using the relation between BankAccount, EmployeeSalaryDetail and EmployeeSalary</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeeSalaryInstance">The PK value for EmployeeSalary which should be used for retrieving this BankAccountCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
		''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clear comes before the fetch unless SuppressClearInGetMulti is set. A fetch that
			' fails after the clear leaves the collection empty.
			If Not SuppressClearInGetMulti Then Me.Clear()
			' A new DAO is made per call.
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
            ' The query joins through EmployeeSalaryDetail to EmployeeSalary, using the
            ' collection's Transaction and EntityFactoryToUse.
            Return dao.GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeSalaryInstance, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the EmployeeSalary with the PK specified, using the relation between BankAccount, EmployeeSalaryDetail and EmployeeSalary</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="employeeSalaryInstance">The PK value for EmployeeSalary which should be used for retrieving this BankAccountCollection</param>
		Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' Default limit and sort come from the collection. The call goes to the Overridable
            ' prefetch overload, so overrides of it apply here.
            Return GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function
        ''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the EmployeeSalary with the PK specified, using the relation between BankAccount, EmployeeSalaryDetail and EmployeeSalary</summary>
        ''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
        ''' <param name="employeeSalaryInstance">The PK value for EmployeeSalary which should be used for retrieving this BankAccountCollection</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
        ''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Overridable Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' Same clear-first rule; only SuppressClearInGetMulti keeps earlier entities.
            If Not SuppressClearInGetMulti Then Me.Clear()
            ' One DAO per fetch.
            Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
            ' No paging on this path. maxNumberOfItemsToReturn caps the result, with 0 meaning no
            ' cap, and the prefetch path loads the related entities.
            Return dao.GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeSalaryInstance, prefetchPathToUse)
        End Function


		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Payee with the PK specified, using the relation between BankAccount, MiscellaneousPayment and Payee</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="payeeInstance">The PK value for Payee which should be used for retrieving this BankAccountCollection</param>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As IEntity) As Boolean
			' Payee filter through MiscellaneousPayment. Page values of 0 disable paging, and the
			' collection's own limit and sort apply.
			Return GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(payeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Payee with the PK specified, using the relation between BankAccount, MiscellaneousPayment and Payee</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="payeeInstance">The PK value for Payee which should be used for retrieving this BankAccountCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
		''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort pass through with paging off.
			Return GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(payeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Payee with the PK specified, using the relation between BankAccount, MiscellaneousPayment and Payee</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="payeeInstance">The PK value for Payee which should be used for retrieving this BankAccountCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
		''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The collection is emptied before the query unless SuppressClearInGetMulti is set,
			' whether the fetch then succeeds or not.
			If Not SuppressClearInGetMulti Then Me.Clear()
			' A fresh DAO is created per call.
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
            ' The query joins through MiscellaneousPayment to Payee, inside the collection's
            ' Transaction and with its EntityFactoryToUse.
            Return dao.GetMultiUsingPayeeCollectionViaMiscellaneousPayment(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, payeeInstance, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Payee with the PK specified, using the relation between BankAccount, MiscellaneousPayment and Payee</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="payeeInstance">The PK value for Payee which should be used for retrieving this BankAccountCollection</param>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' Uses the collection's default limit and sort, and resolves to the Overridable
            ' prefetch overload.
            Return GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(payeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function
        ''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Payee with the PK specified, using the relation between BankAccount, MiscellaneousPayment and Payee</summary>
        ''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
        ''' <param name="payeeInstance">The PK value for Payee which should be used for retrieving this BankAccountCollection</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
        ''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Overridable Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' Existing entities are cleared first unless SuppressClearInGetMulti is set.
            If Not SuppressClearInGetMulti Then Me.Clear()
            ' One DAO per call.
            Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
            ' Unpaged; at most maxNumberOfItemsToReturn accounts are returned, with 0 meaning all,
            ' together with the prefetched entities.
            Return dao.GetMultiUsingPayeeCollectionViaMiscellaneousPayment(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, payeeInstance, prefetchPathToUse)
        End Function


		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Payee with the PK specified, using the relation between BankAccount, Withdrawal and Payee</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="payeeInstance">The PK value for Payee which should be used for retrieving this BankAccountCollection</param>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(ByVal payeeInstance As IEntity) As Boolean
			' The same Payee filter, this time through Withdrawal. Page values of 0 turn paging
			' off, and the collection supplies the limit and sort.
			Return GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(payeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Payee with the PK specified, using the relation between BankAccount, Withdrawal and Payee</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="payeeInstance">The PK value for Payee which should be used for retrieving this BankAccountCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
		''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(ByVal payeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Paging is off, and the caller's limit and sort are kept.
			Return GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(payeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Payee with the PK specified, using the relation between BankAccount, Withdrawal and Payee</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="payeeInstance">The PK value for Payee which should be used for retrieving this BankAccountCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
		''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(ByVal payeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clear comes before the query. A False result after that leaves the collection empty
			' unless SuppressClearInGetMulti kept the earlier entities.
			If Not SuppressClearInGetMulti Then Me.Clear()
			' A new DAO is made per call.
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
            ' The query joins through Withdrawal to Payee, in the collection's Transaction and
            ' with its EntityFactoryToUse.
            Return dao.GetMultiUsingPayeeCollectionViaWithdrawal(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, payeeInstance, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Payee with the PK specified, using the relation between BankAccount, Withdrawal and Payee</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="payeeInstance">The PK value for Payee which should be used for retrieving this BankAccountCollection</param>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(ByVal payeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' Default limit and sort come from the collection. The call binds to the Overridable
            ' prefetch overload, so a subclass override also applies here.
            Return GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(payeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function
        ''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the Payee with the PK specified, using the relation between BankAccount, Withdrawal and Payee</summary>
        ''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
        ''' <param name="payeeInstance">The PK value for Payee which should be used for retrieving this BankAccountCollection</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
        ''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Overridable Function GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(ByVal payeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' Same rule: the collection is emptied first unless SuppressClearInGetMulti is set.
            If Not SuppressClearInGetMulti Then Me.Clear()
            ' One DAO per fetch.
            Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
            ' No paging on this path. The result is capped only by maxNumberOfItemsToReturn, with
            ' 0 meaning all, and the prefetch path loads the related entities.
            Return dao.GetMultiUsingPayeeCollectionViaWithdrawal(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, payeeInstance, prefetchPathToUse)
        End Function


		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the PaymentType with the PK specified, using the relation between BankAccount, CustomerPaymentVoucher and PaymentType</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="paymentTypeInstance">The PK value for PaymentType which should be used for retrieving this BankAccountCollection</param>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal paymentTypeInstance As IEntity) As Boolean
			' PaymentType filter through CustomerPaymentVoucher. Page values of 0 disable paging,
			' and the collection's own limit and sort apply.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the PaymentType with the PK specified, using the relation between BankAccount, CustomerPaymentVoucher and PaymentType</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="paymentTypeInstance">The PK value for PaymentType which should be used for retrieving this BankAccountCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
		''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort pass through with paging off.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the PaymentType with the PK specified, using the relation between BankAccount, CustomerPaymentVoucher and PaymentType</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="paymentTypeInstance">The PK value for PaymentType which should be used for retrieving this BankAccountCollection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When set to 0, all entities will be returned.</param>
		''' <param name="sortClauses">The SortExpression to satisfy when fetching entities into this collection.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The collection is cleared before the DAO call unless SuppressClearInGetMulti is set,
			' so a failed fetch leaves no stale accounts.
			If Not SuppressClearInGetMulti Then Me.Clear()
			' A fresh DAO is created for each call.
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
            ' The query joins through CustomerPaymentVoucher to PaymentType, inside the
            ' collection's Transaction and with its EntityFactoryToUse.
            Return dao.GetMultiUsingPaymentTypeCollectionViaCustomerPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves in this BankAccountCollection a set of BankAccount entities which are related via a many->many relation to the PaymentType with the PK specified, using the relation between BankAccount, CustomerPaymentVoucher and PaymentType</summary>
		''' <remarks>Calling this method will overwrite any BankAccount entity already present in this collection</remarks>
		''' <param name="paymentTypeInstance">The PK value for PaymentType which should be used for retrieving this BankAccountCollection</param>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' The collection's default limit and sort are used. Because the fourth argument is an
            ' IPrefetchPath, this call goes to the four-argument prefetch overload, not the paged
            ' one.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

#End Region


	End Class
End Namespace
