Namespace CollectionClasses
Partial Public Class BankAccountCollection
	Inherits SD.LLBLGen.Pro.ORMSupportClasses.EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.BankAccountEntity)

#Region "M:M related Functionality"


	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity MiscellaneousPayment.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

		' The collection is emptied only when SuppressClearInGetMulti is False. When it is True,
		' whatever the collection already holds is kept, and this fetch fills the same instance.
		' This check must stay before the DAO call: the DAO fills Me, so a Clear placed after it
		' would throw away the rows just fetched.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		' The DAO is obtained from DAOFactory on every call. The collection keeps no reference to
		' it between fetches.
		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.BankAccountDAO = FactoryClasses.DAOFactory.CreateBankAccountDAO()
		' Me is passed as the collection to fill, so results land in this instance rather than in
		' a returned list. The Boolean result is the DAO's, passed back unchanged. The fetch runs
		' under this collection's Transaction, and its entities are built by this collection's
		' EntityFactoryToUse. A custom factory or an enlisted transaction set on the collection
		' therefore applies here too.
		Return dao.GetMultiUsingCurrencyCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity EmployeeSalaryDetail.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

		' Page number and page size of 0 are passed, which request no paging. The row limit and
		' sort order come from the collection's own MaxNumberOfItemsToReturn and SortClauses, read
		' at the moment of the call. The call goes to the paging overload, which is not
		' Overridable, so a subclass cannot change this route by overriding.
		return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity EmployeeSalaryDetail.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

		' The caller's limit and sort are used, and 0 for both page number and page size requests
		' no paging. Any prefetch path therefore cannot be supplied along this route.
		return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity EmployeeSalaryDetail.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="pageNumber">Page number in case of paging being used. Specify attributes PageNumber and PageSize of the collection.</param>
	''' <param name="pageSize">Page size in case of paging being used. Specify attributes PageNumber and PageSize of the collection.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

		' The clear must come before the fetch, because the DAO fills this same collection. With
		' SuppressClearInGetMulti set to True, the earlier contents are kept.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.BankAccountDAO = FactoryClasses.DAOFactory.CreateBankAccountDAO()
		' The paging route passes no prefetch path, and the prefetch route passes no page values.
		' No overload here takes both, so a caller cannot combine paging with prefetching through
		' this class.
		Return dao.GetMultiUsingCurrencyCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity EmployeeSalaryDetail.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this traversal. When not specified the default-prefetch path will be used.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

		' The row limit and sort come from the collection's MaxNumberOfItemsToReturn and
		' SortClauses, read at the moment of the call. This forwards to the Overridable prefetch
		' overload, so an override of that overload also changes what this method does.
		return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity EmployeeSalaryDetail.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this traversal. When not specified the default-prefetch path will be used.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

		' This Overridable overload receives every prefetch call for this relation, so an override
		' placed here affects both prefetch entry points. The clear must stay ahead of the fetch
		' so that the fetched rows are not discarded.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.BankAccountDAO = FactoryClasses.DAOFactory.CreateBankAccountDAO()
		' The prefetch path is passed on as given, without page values. This fetch uses the
		' collection's transaction and entity factory, and it fills Me.
		Return dao.GetMultiUsingCurrencyCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity EmployeePaymentVoucher.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

		' No paging (0, 0) is requested, and the collection's current limit and sort are used. The
		' call lands in the paging overload, which a subclass cannot override.
		return GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity EmployeePaymentVoucher.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

		' The caller's limit and sort are passed with page number and size of 0, which means no
		' paging.
		return GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity EmployeePaymentVoucher.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="pageNumber">Page number in case of paging being used. Specify attributes PageNumber and PageSize of the collection.</param>
	''' <param name="pageSize">Page size in case of paging being used. Specify attributes PageNumber and PageSize of the collection.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

		' The clear comes first, because the DAO fills this collection. When
		' SuppressClearInGetMulti is True, the prior contents stay in place.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.BankAccountDAO = FactoryClasses.DAOFactory.CreateBankAccountDAO()
		' The paging overload passes the page values, but no prefetch path is passed. The
		' collection's transaction and factory are used for this fetch.
		Return dao.GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity EmployeePaymentVoucher.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this traversal. When not specified the default-prefetch path will be used.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

		' The collection's limit and sort are read at call time. This routes to the Overridable
		' prefetch overload, so an override of that overload covers this call as well.
		return GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity EmployeePaymentVoucher.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this traversal. When not specified the default-prefetch path will be used.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

		' Every prefetch call for this relation ends here. The clear must precede the fetch into
		' Me.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.BankAccountDAO = FactoryClasses.DAOFactory.CreateBankAccountDAO()
		' The prefetch path goes to the DAO without page values. The fetch fills this collection
		' under its transaction.
		Return dao.GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity CustomerPaymentVoucher.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

		' Zero page values request no paging, and the limit and sort come from the collection's
		' properties. The call is forwarded to the paging overload, which is not Overridable.
		return GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity CustomerPaymentVoucher.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

		' The caller's limit and sort are used, and no paging is requested through 0, 0.
		return GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity CustomerPaymentVoucher.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="pageNumber">Page number in case of paging being used. Specify attributes PageNumber and PageSize of the collection.</param>
	''' <param name="pageSize">Page size in case of paging being used. Specify attributes PageNumber and PageSize of the collection.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

		' The collection is emptied before the fetch unless SuppressClearInGetMulti is True, in
		' which case existing items are kept.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.BankAccountDAO = FactoryClasses.DAOFactory.CreateBankAccountDAO()
		' Only page values are passed here, and there is no prefetch path. The results fill Me.
		Return dao.GetMultiUsingCurrencyCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity CustomerPaymentVoucher.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this traversal. When not specified the default-prefetch path will be used.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

		' The collection's limit and sort are taken at call time. Because this forwards to the
		' Overridable prefetch overload, an override of that overload affects this method too.
		return GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity CustomerPaymentVoucher.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this traversal. When not specified the default-prefetch path will be used.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

		' This is the common end point for prefetch fetches on this relation. The clear has to run
		' before the DAO fills Me.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.BankAccountDAO = FactoryClasses.DAOFactory.CreateBankAccountDAO()
		' The prefetch path is passed without page values. The collection's transaction and entity
		' factory apply to this fetch.
		Return dao.GetMultiUsingCurrencyCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity EmployeeReceiptVoucher.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

		' Page number and size of 0 request no paging, and the collection's limit and sort are
		' used. The target overload is not Overridable.
		return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity EmployeeReceiptVoucher.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

		' The caller's limit and sort are passed together with 0, 0, which means no paging.
		return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity EmployeeReceiptVoucher.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="pageNumber">Page number in case of paging being used. Specify attributes PageNumber and PageSize of the collection.</param>
	''' <param name="pageSize">Page size in case of paging being used. Specify attributes PageNumber and PageSize of the collection.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

		' The clear must precede the fetch into Me. With SuppressClearInGetMulti set to True, the
		' earlier items stay.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.BankAccountDAO = FactoryClasses.DAOFactory.CreateBankAccountDAO()
		' The page values are passed on, and no prefetch path is passed. The results are added to
		' this collection.
		Return dao.GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity EmployeeReceiptVoucher.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this traversal. When not specified the default-prefetch path will be used.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

		' The limit and sort are read from the collection when the call is made. The call routes
		' to the Overridable prefetch overload.
		return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity EmployeeReceiptVoucher.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this traversal. When not specified the default-prefetch path will be used.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

		' Both prefetch entry points for this relation arrive here. The clear must happen before
		' the DAO fills Me.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.BankAccountDAO = FactoryClasses.DAOFactory.CreateBankAccountDAO()
		' The prefetch path goes to the DAO without paging. The fetch uses the collection's
		' transaction and factory.
		Return dao.GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity BankDepositCash.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaBankDepositCash(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

		' No paging (0, 0) is requested, and the default limit and sort come from the collection's
		' properties. The call goes to the non-Overridable paging overload.
		return GetMultiManyToManyUsingCurrencyCollectionViaBankDepositCash(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity BankDepositCash.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaBankDepositCash(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

		' The caller's limit and sort are passed with page values of 0, which means no paging.
		return GetMultiManyToManyUsingCurrencyCollectionViaBankDepositCash(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity BankDepositCash.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="pageNumber">Page number in case of paging being used. Specify attributes PageNumber and PageSize of the collection.</param>
	''' <param name="pageSize">Page size in case of paging being used. Specify attributes PageNumber and PageSize of the collection.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaBankDepositCash(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

		' The collection is emptied before the fetch unless SuppressClearInGetMulti is True, in
		' which case the prior contents remain.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.BankAccountDAO = FactoryClasses.DAOFactory.CreateBankAccountDAO()
		' Page values are passed here, but no prefetch path is passed. The fetched rows fill Me.
		Return dao.GetMultiUsingCurrencyCollectionViaBankDepositCash(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity BankDepositCash.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this traversal. When not specified the default-prefetch path will be used.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaBankDepositCash(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

		' The collection's limit and sort are read at call time. This forwards to the Overridable
		' prefetch overload.
		return GetMultiManyToManyUsingCurrencyCollectionViaBankDepositCash(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity BankDepositCash.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this traversal. When not specified the default-prefetch path will be used.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaBankDepositCash(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

		' All prefetch calls for this relation end here. The clear must come ahead of the fetch.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.BankAccountDAO = FactoryClasses.DAOFactory.CreateBankAccountDAO()
		' The prefetch path is passed without page values. The fetch runs under the collection's
		' transaction.
		Return dao.GetMultiUsingCurrencyCollectionViaBankDepositCash(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity CustomerReceiptVoucher.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

		' Zero page values request no paging, and the collection's current limit and sort are
		' used. The call lands in the paging overload, which a subclass cannot override.
		return GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity CustomerReceiptVoucher.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

		' The caller's limit and sort are used, and 0, 0 requests no paging.
		return GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity CustomerReceiptVoucher.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="pageNumber">Page number in case of paging being used. Specify attributes PageNumber and PageSize of the collection.</param>
	''' <param name="pageSize">Page size in case of paging being used. Specify attributes PageNumber and PageSize of the collection.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

		' The clear must come before the DAO fills this collection. With SuppressClearInGetMulti
		' set to True, the existing items stay.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.BankAccountDAO = FactoryClasses.DAOFactory.CreateBankAccountDAO()
		' Only paging values are passed, with no prefetch path. The collection's transaction and
		' factory are used.
		Return dao.GetMultiUsingCurrencyCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity CustomerReceiptVoucher.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this traversal. When not specified the default-prefetch path will be used.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

		' The limit and sort are taken from the collection at call time. The call routes to the
		' Overridable prefetch overload, so an override of that overload affects this method.
		return GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity CustomerReceiptVoucher.</summary>
	''' <param name="currencyInstance">Currency to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this traversal. When not specified the default-prefetch path will be used.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

		' This is the common end point for prefetch fetches on this relation. The clear must
		' precede the fetch into Me.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.BankAccountDAO = FactoryClasses.DAOFactory.CreateBankAccountDAO()
		' The prefetch path is passed without page values, and the results fill this collection.
		Return dao.GetMultiUsingCurrencyCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity CustomerPaymentVoucher.</summary>
	''' <param name="customerInstance">Customer to use as a filter for the BankAccount</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

		' Unlike the methods above, this filters by customer. Page values of 0 request no paging,
		' and the collection's limit and sort are read at call time. The target overload is not
		' Overridable.
		return GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(customerInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity CustomerPaymentVoucher.</summary>
	''' <param name="customerInstance">Customer to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

		' The caller's limit and sort are passed with 0, 0, which means no paging.
		return GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity CustomerPaymentVoucher.</summary>
	''' <param name="customerInstance">Customer to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="pageNumber">Page number in case of paging being used. Specify attributes PageNumber and PageSize of the collection.</param>
	''' <param name="pageSize">Page size in case of paging being used. Specify attributes PageNumber and PageSize of the collection.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

		' The clear comes first because the DAO fills Me. When SuppressClearInGetMulti is True,
		' the earlier contents are kept.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.BankAccountDAO = FactoryClasses.DAOFactory.CreateBankAccountDAO()
		' The customer filter is typed as IEntity, so the compiler accepts any entity type here,
		' and it is handed to the DAO as given. No prefetch path is passed on this route.
		Return dao.GetMultiUsingCustomerCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity CustomerPaymentVoucher.</summary>
	''' <param name="customerInstance">Customer to use as a filter for the BankAccount</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this traversal. When not specified the default-prefetch path will be used.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

		' The collection's limit and sort are read at call time. This forwards to the Overridable
		' prefetch overload.
		return GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(customerInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity CustomerPaymentVoucher.</summary>
	''' <param name="customerInstance">Customer to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this traversal. When not specified the default-prefetch path will be used.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

		' Both prefetch entry points for this relation arrive here. The clear must run before the
		' fetch.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.BankAccountDAO = FactoryClasses.DAOFactory.CreateBankAccountDAO()
		' The prefetch path is passed without page values. The fetch uses the collection's
		' transaction and entity factory.
		Return dao.GetMultiUsingCustomerCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, prefetchPathToUse)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity CustomerReceiptVoucher.</summary>
	''' <param name="customerInstance">Customer to use as a filter for the BankAccount</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

		' Page values of 0 request no paging, and the collection's limit and sort are used. The
		' call goes to the non-Overridable paging overload.
		return GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(customerInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity CustomerReceiptVoucher.</summary>
	''' <param name="customerInstance">Customer to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

		' The caller's limit and sort are used, and 0, 0 requests no paging.
		return GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity CustomerReceiptVoucher.</summary>
	''' <param name="customerInstance">Customer to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="pageNumber">Page number in case of paging being used. Specify attributes PageNumber and PageSize of the collection.</param>
	''' <param name="pageSize">Page size in case of paging being used. Specify attributes PageNumber and PageSize of the collection.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

		' The collection is emptied before the fetch unless SuppressClearInGetMulti is True, in
		' which case prior items remain.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.BankAccountDAO = FactoryClasses.DAOFactory.CreateBankAccountDAO()
		' Page values are passed, with no prefetch path. The results fill Me.
		Return dao.GetMultiUsingCustomerCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity CustomerReceiptVoucher.</summary>
	''' <param name="customerInstance">Customer to use as a filter for the BankAccount</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this traversal. When not specified the default-prefetch path will be used.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

		' The limit and sort are read from the collection when the call is made. The call routes
		' to the Overridable prefetch overload.
		return GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(customerInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity CustomerReceiptVoucher.</summary>
	''' <param name="customerInstance">Customer to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this traversal. When not specified the default-prefetch path will be used.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

		' All prefetch calls for this relation end here. The clear must come ahead of the fetch.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.BankAccountDAO = FactoryClasses.DAOFactory.CreateBankAccountDAO()
		' The prefetch path goes to the DAO without paging, under the collection's transaction.
		Return dao.GetMultiUsingCustomerCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, prefetchPathToUse)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity EmployeePaymentVoucher.</summary>
	''' <param name="employeeInstance">Employee to use as a filter for the BankAccount</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

		' This filters by employee. Page values of 0 request no paging, and the row limit and sort
		' come from the collection's properties at call time.
		return GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)

	End Function

	''' <summary>Gets a collection of BankAccountEntity objects, using a relation via the entity EmployeePaymentVoucher.</summary>
	''' <param name="employeeInstance">Employee to use as a filter for the BankAccount</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
	''' <remarks>Multiple objects can be returned, therefore a relation collection object must be passed.</remarks>
	Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

		' The caller's limit and sort are passed with page number and size of 0, which means no
		' paging.
		return GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

	End Function


#End Region

End Class
End Namespace
