Imports System
Imports System.Data.SqlTypes
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace CollectionClasses
	Partial Public Class CurrencyCollection
		Inherits EntityCollectionBase(Of CurrencyEntity)

		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="customerInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerCreditMemo(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			
			' When SuppressClearInGetMulti is set, the existing items stay in the collection and
			' the fetched currencies are added after them. This lets a caller gather currencies
			' reached through several relations into one collection.
			If Not Me.SuppressClearInGetMulti Then
				' Clear comes first so that the collection holds only currencies linked to
				' customerInstance. Without it, the results of an earlier fetch would mix with
				' this one.
				Me.Clear()
			End If
			' A new DAO is created on every call and kept only in this local variable. The
			' collection holds no DAO between fetches.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' The DAO receives Me, so it fills this collection directly. The Boolean comes back
			' unchanged from the DAO. Passing Me.Transaction runs the query inside whatever
			' transaction the collection currently belongs to. EntityFactoryToUse decides the
			' entity type built for each row.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerCreditMemo(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, pageNumber, pageSize)


		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="customerInstance">the instance to use as a filter for the other end entities to return</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerCreditMemo(ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' MaxNumberOfItemsToReturn and SortClauses are read from the collection at call time.
			' Setting them before calling this overload is the only way to limit or order a
			' prefetch fetch. This path takes no page number or page size.
			Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerCreditMemo(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="customerInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerCreditMemo(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			
			' Clear runs before the DAO is created and queried. So if the fetch fails or finds
			' nothing, the collection ends up empty rather than still holding the previous
			' results.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' The DAO is local to the call, as in the paged overload. Only the transaction and
			' entity factory carry state from the collection into the query.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' The prefetch path goes to the DAO along with the filter instance. This call has no
			' paging arguments, so a prefetch fetch always returns the unpaged result, capped only
			' by maxNumberOfItemsToReturn.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerCreditMemo(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, prefetchPathToUse)


		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="debitMemoPurposeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(ByVal debitMemoPurposeInstance As IEntity) As Boolean
			' This overload has no paging parameters, so it always passes 0 for both page number
			' and page size. The limit and sort order come from the collection's own properties as
			' they stand when the call is made. Callers that need a specific page must use the
			' five-argument overload.
			Return Me.GetMultiManyToManyUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(debitMemoPurposeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="debitMemoPurposeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(ByVal debitMemoPurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Here the caller supplies the limit and sort order, replacing the collection's
			' properties for this call only. Page number and page size are still fixed at 0.
			Return Me.GetMultiManyToManyUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(debitMemoPurposeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="debitMemoPurposeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(ByVal debitMemoPurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			
			' SuppressClearInGetMulti decides whether this fetch replaces the contents or adds to
			' them. With it set, currencies from the debit memo purpose relation join whatever is
			' already in the collection.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' A new DAO is created for each call. Nothing from a previous fetch is carried over
			' through it.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' debitMemoPurposeInstance is the filter for the query. pageNumber and pageSize pass
			' straight through unchecked, so the DAO alone decides what 0 or a negative value
			' does.
			Return dao.GetMultiUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, debitMemoPurposeInstance, pageNumber, pageSize)


		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="debitMemoPurposeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(ByVal debitMemoPurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This forwards to the Overridable prefetch overload, so a subclass that overrides
			' that method also changes this one. Limit and sort come from the collection's
			' properties.
			Return Me.GetMultiManyToManyUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(debitMemoPurposeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="debitMemoPurposeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Overridable Function GetMultiManyToManyUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(ByVal debitMemoPurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			
			' The collection is emptied before the query runs unless clearing is suppressed. An
			' exception from the DAO therefore still leaves the collection cleared.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' A local DAO is created per call, as in every fetch method of this class.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' Unlike the paged variant, this passes a prefetch path and no page arguments. Related
			' entities named in the path are loaded in the same fetch.
			Return dao.GetMultiUsingDebitMemoPurposeCollectionViaCustomerDebitMemo(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, debitMemoPurposeInstance, prefetchPathToUse)


		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As IEntity) As Boolean
			' Both paging arguments are 0 here. The limit and sort order come from the
			' collection's properties at the moment of the call.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The explicit limit and sort order apply only to this call. The collection's
			' MaxNumberOfItemsToReturn and SortClauses properties are not changed.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			
			' Unless clearing is suppressed, this drops all current items before currencies linked
			' through employee payment vouchers are loaded.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' A fresh DAO per call, held only locally.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' This fills this collection inside Me.Transaction. The result flag is the DAO's own
			' return value.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)


		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This forwards to the Overridable four-argument prefetch overload, using the
			' collection's current limit and sort order.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			
			' Clearing comes before the query, so a failed fetch leaves the collection empty, not
			' stale.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' The DAO is local to this call.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' The prefetch path and filter instance go to the DAO. No paging applies on this path.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, prefetchPathToUse)


		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity) As Boolean
			' Page number and page size are both fixed at 0. The limit and sort order are read
			' from the collection's properties.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort order are used, with paging fixed at 0 and 0.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			
			' With SuppressClearInGetMulti set, currencies reached through salary details are
			' added to the existing items instead of replacing them.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' A new DAO is created for each call.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' employeeInstance filters through the salary detail relation. The page values pass to
			' the DAO unchanged.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)


		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This forwards to the Overridable prefetch overload with the collection's current
			' limit and sort order.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			
			' Clearing happens before the query, so even an unsuccessful fetch empties the
			' collection.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' The DAO is local and is not reused across calls.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' This passes a prefetch path with no paging arguments.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, prefetchPathToUse)


		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeDeduction(ByVal employeeInstance As IEntity) As Boolean
			' This passes 0 for both paging arguments. The limit and sort order come from the
			' collection's properties.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeDeduction(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeDeduction(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The limit and sort order given here are for this call only, and paging is fixed at 0
			' and 0.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeDeduction(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeDeduction(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			
			' Unless clearing is suppressed, earlier contents are dropped before currencies linked
			' through employee deductions are loaded.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' A fresh DAO is created per call.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' This fills this collection within Me.Transaction, using the deduction relation as
			' the filter path.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeDeduction(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)


		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeDeduction(ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This forwards to the Overridable prefetch overload, so overriding that method also
			' changes this one.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeDeduction(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeDeduction(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			
			' Clearing runs first, so the collection is empty even if the query throws.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' The DAO is local to the call.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' There are no paging arguments on the prefetch path; the result is capped only by
			' maxNumberOfItemsToReturn.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeDeduction(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, prefetchPathToUse)


		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As IEntity) As Boolean
			' This uses 0 page number and 0 page size, with the limit and sort order taken from
			' the collection's properties.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The explicit limit and sort order apply here, and paging stays at 0 and 0.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			
			' With clearing suppressed, currencies linked through employee receipt vouchers are
			' added after the existing items.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' A new DAO is created per call.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' The page values are forwarded unchanged. The DAO decides how they are applied.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)


		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This forwards to the Overridable prefetch overload with the collection's current
			' limit and sort order.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			
			' The clear comes before the fetch, so a failed fetch leaves an empty collection.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' The DAO is created locally for this call.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' The prefetch path and filter are passed through, with no paging.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, prefetchPathToUse)


		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeBenefitsCalculation(ByVal employeeInstance As IEntity) As Boolean
			' Both paging values are 0. The limit and sort order are read from the collection at
			' call time.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeBenefitsCalculation(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeBenefitsCalculation(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort order are used for this call only.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeBenefitsCalculation(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeBenefitsCalculation(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			
			' Unless clearing is suppressed, this replaces the contents with currencies linked
			' through benefit calculations.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' A fresh DAO is created per call.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' This fills this collection in Me.Transaction, with paging values passed through
			' unchanged.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeBenefitsCalculation(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)


		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeBenefitsCalculation(ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This forwards to the Overridable prefetch overload, so an override there also covers
			' this call.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeBenefitsCalculation(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeBenefitsCalculation(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			
			' Clearing first means a failed query still empties the collection.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' The DAO is local to the call.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' The prefetch path is given with no paging arguments.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeBenefitsCalculation(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, prefetchPathToUse)


		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeAddition(ByVal employeeInstance As IEntity) As Boolean
			' This passes 0 for page number and page size. The limit and sort order come from the
			' collection's properties.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeAddition(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeAddition(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The given limit and sort order apply to this call only, and paging is fixed at 0 and
			' 0.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeAddition(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeAddition(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			
			' With clearing suppressed, currencies reached through employee additions join the
			' existing items.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' A new DAO is created for each call.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' This filters by employee through employee additions. The same relation is also
			' reached from the addition type side.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeAddition(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)


		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeAddition(ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This forwards to the Overridable prefetch overload with the collection's current
			' limit and sort order.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeAddition(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeAddition(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			
			' The clear precedes the query, so the collection is empty after a failed fetch.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' The DAO is local and not reused.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' The prefetch path is passed with no paging arguments.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeAddition(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, prefetchPathToUse)


		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeAdditionTypeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(ByVal employeeAdditionTypeInstance As IEntity) As Boolean
			' Page number and page size are both 0 here. The limit and sort order come from the
			' collection at call time.
			Return Me.GetMultiManyToManyUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(employeeAdditionTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeAdditionTypeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(ByVal employeeAdditionTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The explicit limit and sort order apply to this call only, with paging fixed at 0
			' and 0.
			Return Me.GetMultiManyToManyUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(employeeAdditionTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeAdditionTypeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting to apply on the query, if any.</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(ByVal employeeAdditionTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			
			' Unless clearing is suppressed, this replaces the contents with currencies linked
			' through employee additions of the given type.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' A fresh DAO is created per call.
			Dim dao As CurrencyDAO = DAOFactory.CreateCurrencyDAO()
			' Here the filter is the addition type, not the employee, over the same employee
			' addition relation.
			Return dao.GetMultiUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeAdditionTypeInstance, pageNumber, pageSize)


		End Function


		''' <summary> Performs m:n (N:M) related entity retrieval using the passed in instance as the starting point
		'''	of the relation. This means that the passed in instance decides the contents of the collection.  
		''' This method will retrieve the 'other end' of the relations which 
		''' are defined in this collection for this type.  The pk of this instance is used, matched with the corresponding 
		''' fk field of the other end (filtered) collection which will then hold the result of the m:n (n:m) related entities</summary>
		''' <param name="employeeAdditionTypeInstance">the instance to use as a filter for the other end entities to return</param>
		''' <returns>true if the retrieval query succeeded, false otherwise. If more than 0 rows are to be returned by the query, this 
		''' parameter will always return true on success.</returns>
		Public Function GetMultiManyToManyUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(ByVal employeeAdditionTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This forwards to a four-argument prefetch overload, using the collection's current
			' limit and sort order.
			Return Me.GetMultiManyToManyUsingEmployeeAdditionTypeCollectionViaEmployeeAddition(employeeAdditionTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

	End Class
End Namespace
