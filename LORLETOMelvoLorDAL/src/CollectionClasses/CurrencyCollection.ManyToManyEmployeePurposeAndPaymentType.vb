Imports System
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace CollectionClasses
	Partial Public Class CurrencyCollection 
		Inherits EntityCollectionBase(Of CurrencyEntity)
		
		
#Region "M:M Set Support"

		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeeAdditionTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeeAdditionTypeEntity are not contained in this collection.</summary>
		''' <param name="employeeAdditionTypeInstance">EmployeeAdditionTypeEntity to use as a filter for the Currency objects to return</param>
		Public Overridable Function GetMultiManyToManyUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(ByVal employeeAdditionTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Clearing happens before the DAO is created or called, so if the fetch throws, the
			' earlier contents are already gone. With SuppressClearInGetMulti set, fetched
			' currencies are appended to what the collection already holds, and a currency already
			' present can appear twice.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' A new DAO is made for every call, so no state carries over between fetches.
			' Everything the fetch needs (transaction, target, factory) is passed in explicitly on
			' the next line.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' Me is both the caller and the target. The DAO fills this same collection, and the
			' Boolean it returns is passed back unchanged. Me.Transaction makes the read join the
			' collection's current transaction. EntityFactoryToUse decides which entity class each
			' row becomes.
			return dao.GetMultiUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeAdditionTypeInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeeDeductionTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeeDeductionTypeEntity are not contained in this collection.</summary>
		''' <param name="employeeDeductionTypeInstance">EmployeeDeductionTypeEntity to use as a filter for the Currency objects to return</param>
		Public Function GetMultiManyToManyUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(ByVal employeeDeductionTypeInstance As IEntity) As Boolean
			' The limit and sort come from this collection's current MaxNumberOfItemsToReturn and
			' SortClauses, not from fixed defaults. Changing those properties beforehand changes
			' what this call returns. The two zeros turn paging off.
			Return Me.GetMultiManyToManyUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(employeeDeductionTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeeDeductionTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeeDeductionTypeEntity are not contained in this collection.</summary>
		''' <param name="employeeDeductionTypeInstance">EmployeeDeductionTypeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		Public Function GetMultiManyToManyUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(ByVal employeeDeductionTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort are used as given. The zeros for page number and page
			' size switch paging off, so at most maxNumberOfItemsToReturn rows are read, and 0
			' means no cap.
			Return Me.GetMultiManyToManyUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(employeeDeductionTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeeDeductionTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeeDeductionTypeEntity are not contained in this collection.</summary>
		''' <param name="employeeDeductionTypeInstance">EmployeeDeductionTypeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		''' <param name="pageNumber">Page number to retrieve. When set to 0, the page number is ignored. Directives: <seealso cref="PredicateExpression"/>. When both PageNumber and PageSize are specified, LIMIT will be used.</param>
		''' <param name="pageSize">Page size of the page to retrieve. When set to 0, the page size is set to the actual count of elements which will be returned. Directives: <seealso cref="PredicateExpression"/> When both PageNumber and PageSize are specified, LIMIT will be used.</param>
		Public Function GetMultiManyToManyUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(ByVal employeeDeductionTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' This paging overload is not Overridable, so the one- and three-argument overloads
			' that end here keep this behaviour even in a subclass. Page 0 or size 0 leaves paging
			' off, as the parameter notes say.
			If Not Me.SuppressClearInGetMulti Then
				' Unless suppressed, earlier results are discarded first, so the collection holds
				' only currencies linked to this deduction type.
				Me.Clear()
			End If
			' A new DAO is created for this call and is not kept in a field.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' The paging path has no prefetch argument, and the prefetch path has no page
			' arguments. Through these overloads a caller can page or prefetch, but never both in
			' one call. The fetched currencies carry no related entities here.
			return dao.GetMultiUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeDeductionTypeInstance, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeeDeductionTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeeDeductionTypeEntity are not contained in this collection.</summary>
		''' <param name="employeeDeductionTypeInstance">EmployeeDeductionTypeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the fetch. When left to null, the Currency objects won't have their referenced entities set.</param>
		Public Function GetMultiManyToManyUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(ByVal employeeDeductionTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This goes through the Overridable four-argument overload by a virtual call on Me, so
			' a subclass that overrides that overload also changes this one. Limit and sort come
			' from the collection's own MaxNumberOfItemsToReturn and SortClauses properties.
			Return Me.GetMultiManyToManyUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(employeeDeductionTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeeDeductionTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeeDeductionTypeEntity are not contained in this collection.</summary>
		''' <param name="employeeDeductionTypeInstance">EmployeeDeductionTypeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the fetch. When left to null, the Currency objects won't have their referenced entities set.</param>
		Public Overridable Function GetMultiManyToManyUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(ByVal employeeDeductionTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The Clear runs before the fetch. A failing fetch therefore leaves an emptied
			' collection, not the previous results.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' Unlike the paging overload, this one passes a prefetch path and no page values, so
			' the whole matching set up to maxNumberOfItemsToReturn is read. Passing Nothing for
			' the path leaves related entities unset.
			return dao.GetMultiUsingEmployeeDeductionTypeCollectionViaEmployeeDeduction(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeDeductionTypeInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeePurposeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeePurposeEntity are not contained in this collection.</summary>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity to use as a filter for the Currency objects to return</param>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As IEntity) As Boolean
			Return Me.GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeePurposeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeePurposeEntity are not contained in this collection.</summary>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort are used, with page number and page size both 0, which
			' means no paging.
			Return Me.GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeePurposeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeePurposeEntity are not contained in this collection.</summary>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		''' <param name="pageNumber">Page number to retrieve. When set to 0, the page number is ignored. Directives: <seealso cref="PredicateExpression"/>. When both PageNumber and PageSize are specified, LIMIT will be used.</param>
		''' <param name="pageSize">Page size of the page to retrieve. When set to 0, the page size is set to the actual count of elements which will be returned. Directives: <seealso cref="PredicateExpression"/> When both PageNumber and PageSize are specified, LIMIT will be used.</param>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Paging entry for the payment-voucher route; it is not Overridable. Page 0 or size 0
			' returns the unpaged set, still capped by maxNumberOfItemsToReturn.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' This passes the collection, its transaction and its entity factory, plus the purpose
			' as the join filter and the page values. It has no prefetch, so related entities are
			' not loaded.
			return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeePurposeInstance, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeePurposeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeePurposeEntity are not contained in this collection.</summary>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the fetch. When left to null, the Currency objects won't have their referenced entities set.</param>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This returns currencies linked to the purpose through payment vouchers. The
			' receipt-voucher overloads below take the same purpose type but join through a
			' different entity, so they can give a different set.
			Return Me.GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeePurposeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeePurposeEntity are not contained in this collection.</summary>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the fetch. When left to null, the Currency objects won't have their referenced entities set.</param>
		Public Overridable Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Overridable: the two-argument prefetch overload for this relation calls this one
			' through Me, so an override here changes both.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' Fills this collection inside Me.Transaction. The prefetch path, when not Nothing,
			' loads related entities in the same call.
			return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeePurposeInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeePurposeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeePurposeEntity are not contained in this collection.</summary>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity to use as a filter for the Currency objects to return</param>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As IEntity) As Boolean
			' The collection's own limit and sort settings apply, and paging is off (page 0, size
			' 0).
			Return Me.GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeePurposeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeePurposeEntity are not contained in this collection.</summary>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Caller-supplied limit and sort. A limit of 0 means no cap, and the zeros disable
			' paging.
			Return Me.GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeePurposeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeePurposeEntity are not contained in this collection.</summary>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		''' <param name="pageNumber">Page number to retrieve. When set to 0, the page number is ignored. Directives: <seealso cref="PredicateExpression"/>. When both PageNumber and PageSize are specified, LIMIT will be used.</param>
		''' <param name="pageSize">Page size of the page to retrieve. When set to 0, the page size is set to the actual count of elements which will be returned. Directives: <seealso cref="PredicateExpression"/> When both PageNumber and PageSize are specified, LIMIT will be used.</param>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' A non-overridable paging overload, reached from the one- and three-argument
			' receipt-voucher overloads.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' The purpose instance is the filter for the exclusive join through receipt vouchers.
			' Currencies with no such link are not returned.
			return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeePurposeInstance, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeePurposeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeePurposeEntity are not contained in this collection.</summary>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the fetch. When left to null, the Currency objects won't have their referenced entities set.</param>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This mirrors the payment-voucher overloads above for the same EmployeePurpose type,
			' but joins through receipt vouchers. Swapping one family for the other changes which
			' currencies qualify.
			Return Me.GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeePurposeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeePurposeEntity are not contained in this collection.</summary>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the fetch. When left to null, the Currency objects won't have their referenced entities set.</param>
		Public Overridable Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Unless SuppressClearInGetMulti is set, the collection is emptied before the fetch,
			' so results never mix with an earlier relation's results.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' The prefetch path goes to the DAO together with the transaction and factory of this
			' collection. No page values are passed, so paging is not applied.
			return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeePurposeInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeeSalaryEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeeSalaryEntity are not contained in this collection.</summary>
		''' <param name="employeeSalaryInstance">EmployeeSalaryEntity to use as a filter for the Currency objects to return</param>
		Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As IEntity) As Boolean
			' Defaults come from the collection's MaxNumberOfItemsToReturn and SortClauses, and
			' paging is off.
			Return Me.GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeeSalaryEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeeSalaryEntity are not contained in this collection.</summary>
		''' <param name="employeeSalaryInstance">EmployeeSalaryEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Limit and sort as passed. Page number and page size of 0 mean the full result up to
			' the limit.
			Return Me.GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeeSalaryEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeeSalaryEntity are not contained in this collection.</summary>
		''' <param name="employeeSalaryInstance">EmployeeSalaryEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		''' <param name="pageNumber">Page number to retrieve. When set to 0, the page number is ignored. Directives: <seealso cref="PredicateExpression"/>. When both PageNumber and PageSize are specified, LIMIT will be used.</param>
		''' <param name="pageSize">Page size of the page to retrieve. When set to 0, the page size is set to the actual count of elements which will be returned. Directives: <seealso cref="PredicateExpression"/> When both PageNumber and PageSize are specified, LIMIT will be used.</param>
		Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' This paging overload is not Overridable, so subclasses cannot redirect the
			' salary-detail paging path through an override of it.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' Fills Me through the salary-detail join, using the current transaction and factory.
			' The Boolean from the DAO is returned as is.
			return dao.GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeSalaryInstance, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeeSalaryEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeeSalaryEntity are not contained in this collection.</summary>
		''' <param name="employeeSalaryInstance">EmployeeSalaryEntity to use as a filter for the Currency objects to return</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the fetch. When left to null, the Currency objects won't have their referenced entities set.</param>
		Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Delegates to the Overridable prefetch overload below with the collection's own limit
			' and sort.
			Return Me.GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in EmployeeSalaryEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in EmployeeSalaryEntity are not contained in this collection.</summary>
		''' <param name="employeeSalaryInstance">EmployeeSalaryEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the fetch. When left to null, the Currency objects won't have their referenced entities set.</param>
		Public Overridable Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Clearing first means that, when not suppressed, only currencies linked to this
			' salary remain after the call, or none if the fetch throws.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' Prefetch variant: related entities are loaded when a path is given, and no paging
			' values are passed.
			return dao.GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeSalaryInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PayeeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PayeeEntity are not contained in this collection.</summary>
		''' <param name="payeeInstance">PayeeEntity to use as a filter for the Currency objects to return</param>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As IEntity) As Boolean
			' The collection's current limit and sort settings are used, with page 0 and size 0,
			' so no paging.
			Return Me.GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(payeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PayeeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PayeeEntity are not contained in this collection.</summary>
		''' <param name="payeeInstance">PayeeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Caller's limit (0 for none) and sort, with paging switched off by the two zeros.
			Return Me.GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(payeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PayeeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PayeeEntity are not contained in this collection.</summary>
		''' <param name="payeeInstance">PayeeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		''' <param name="pageNumber">Page number to retrieve. When set to 0, the page number is ignored. Directives: <seealso cref="PredicateExpression"/>. When both PageNumber and PageSize are specified, LIMIT will be used.</param>
		''' <param name="pageSize">Page size of the page to retrieve. When set to 0, the page size is set to the actual count of elements which will be returned. Directives: <seealso cref="PredicateExpression"/> When both PageNumber and PageSize are specified, LIMIT will be used.</param>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' A non-overridable paging entry for the miscellaneous-payment route.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' Payee is the join filter through miscellaneous payments. Page values go through to
			' the DAO, but there is no prefetch path.
			return dao.GetMultiUsingPayeeCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, payeeInstance, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PayeeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PayeeEntity are not contained in this collection.</summary>
		''' <param name="payeeInstance">PayeeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the fetch. When left to null, the Currency objects won't have their referenced entities set.</param>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Reaches the Overridable overload below through Me, so an override there also covers
			' this call.
			Return Me.GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(payeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PayeeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PayeeEntity are not contained in this collection.</summary>
		''' <param name="payeeInstance">PayeeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the fetch. When left to null, the Currency objects won't have their referenced entities set.</param>
		Public Overridable Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' With SuppressClearInGetMulti set, new rows are appended instead of replacing the
			' current contents.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' Loads into Me inside Me.Transaction, using the prefetch path if one is given.
			return dao.GetMultiUsingPayeeCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, payeeInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PaymentTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PaymentTypeEntity are not contained in this collection.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use as a filter for the Currency objects to return</param>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal paymentTypeInstance As IEntity) As Boolean
			' Uses the collection's own limit and sort. The zeros disable paging for the
			' customer-receipt-voucher route.
			Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PaymentTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PaymentTypeEntity are not contained in this collection.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Explicit limit and sort, with paging disabled.
			Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PaymentTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PaymentTypeEntity are not contained in this collection.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		''' <param name="pageNumber">Page number to retrieve. When set to 0, the page number is ignored. Directives: <seealso cref="PredicateExpression"/>. When both PageNumber and PageSize are specified, LIMIT will be used.</param>
		''' <param name="pageSize">Page size of the page to retrieve. When set to 0, the page size is set to the actual count of elements which will be returned. Directives: <seealso cref="PredicateExpression"/> When both PageNumber and PageSize are specified, LIMIT will be used.</param>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' This paging overload is not Overridable.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' The payment type filters through customer receipt vouchers. The same type is also
			' joined through employee receipt vouchers, employee payment vouchers and
			' miscellaneous revenue in the overloads that follow, and each route gives its own
			' set.
			return dao.GetMultiUsingPaymentTypeCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PaymentTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PaymentTypeEntity are not contained in this collection.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the fetch. When left to null, the Currency objects won't have their referenced entities set.</param>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Forwards to the Overridable prefetch overload using the collection's current limit
			' and sort.
			Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PaymentTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PaymentTypeEntity are not contained in this collection.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the fetch. When left to null, the Currency objects won't have their referenced entities set.</param>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Clearing before the fetch means a failed read leaves the collection empty instead of
			' stale.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' Prefetch path and no paging. The collection's transaction and entity factory are
			' used.
			return dao.GetMultiUsingPaymentTypeCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PaymentTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PaymentTypeEntity are not contained in this collection.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use as a filter for the Currency objects to return</param>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As IEntity) As Boolean
			' The collection's limit and sort apply, and paging is off.
			Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PaymentTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PaymentTypeEntity are not contained in this collection.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Caller's limit and sort, with no paging.
			Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PaymentTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PaymentTypeEntity are not contained in this collection.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		''' <param name="pageNumber">Page number to retrieve. When set to 0, the page number is ignored. Directives: <seealso cref="PredicateExpression"/>. When both PageNumber and PageSize are specified, LIMIT will be used.</param>
		''' <param name="pageSize">Page size of the page to retrieve. When set to 0, the page size is set to the actual count of elements which will be returned. Directives: <seealso cref="PredicateExpression"/> When both PageNumber and PageSize are specified, LIMIT will be used.</param>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' A non-overridable paging overload for the employee-receipt-voucher route.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' Joins the payment type through employee receipt vouchers and applies the page
			' values. It does not prefetch.
			return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PaymentTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PaymentTypeEntity are not contained in this collection.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the fetch. When left to null, the Currency objects won't have their referenced entities set.</param>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Goes through the Overridable overload below, so a subclass override of that overload
			' applies here too.
			Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PaymentTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PaymentTypeEntity are not contained in this collection.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the fetch. When left to null, the Currency objects won't have their referenced entities set.</param>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' When not suppressed, earlier contents are dropped before the fetch starts.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' Prefetch path passed and paging not applied, within Me.Transaction.
			return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PaymentTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PaymentTypeEntity are not contained in this collection.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use as a filter for the Currency objects to return</param>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As IEntity) As Boolean
			' The collection's own limit and sort apply, with paging off.
			Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PaymentTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PaymentTypeEntity are not contained in this collection.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Explicit limit and sort, and the zeros turn paging off.
			Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PaymentTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PaymentTypeEntity are not contained in this collection.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		''' <param name="pageNumber">Page number to retrieve. When set to 0, the page number is ignored. Directives: <seealso cref="PredicateExpression"/>. When both PageNumber and PageSize are specified, LIMIT will be used.</param>
		''' <param name="pageSize">Page size of the page to retrieve. When set to 0, the page size is set to the actual count of elements which will be returned. Directives: <seealso cref="PredicateExpression"/> When both PageNumber and PageSize are specified, LIMIT will be used.</param>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' A non-overridable paging overload for the employee-payment-voucher route.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' Joins the payment type through employee payment vouchers, applies the page values,
			' and loads no related entities.
			return dao.GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PaymentTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PaymentTypeEntity are not contained in this collection.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the fetch. When left to null, the Currency objects won't have their referenced entities set.</param>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Forwards to the Overridable prefetch overload with the collection's limit and sort.
			Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PaymentTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PaymentTypeEntity are not contained in this collection.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use as a filter for the Currency objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">Max number of items to retrieve, when set to 0, there is no limitation.</param>
		''' <param name="sortClauses">Specifies the order of the items in the resultset returned. If left empty, no ordering is applied. Directives: <see cref="SortExpression"/><seealso cref="ISortExpression"/></param>
		''' <param name="prefetchPathToUse">Prefetch path to use for the fetch. When left to null, the Currency objects won't have their referenced entities set.</param>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' With SuppressClearInGetMulti set, results add to the existing items instead of
			' replacing them.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()

			' The prefetch path is used, and the transaction and factory come from this
			' collection.
			return dao.GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function
		
		''' <summary>Retrieves in this CurrencyCollection all CurrencyEntity objects which are related via a relation of type 'M:M' with the passed in PaymentTypeEntity. It uses an exclusive join, meaning that Currency objects which are not related to the passed in PaymentTypeEntity are not contained in this collection.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity to use as a filter for the Currency objects to return</param>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(ByVal paymentTypeInstance As IEntity) As Boolean
			' The route is through miscellaneous revenue. The collection's limit and sort apply,
			' and page 0 with size 0 means no paging.
			Return Me.GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousRevenue(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		
#End Region
		
	End Class

End Namespace
