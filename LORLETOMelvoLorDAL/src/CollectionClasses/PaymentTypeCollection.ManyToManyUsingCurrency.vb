' Fills this PaymentTypeEntity collection by passing a related entity instance (a currency,
' customer or employee) to a PaymentTypeDAO fetch method, and the method's name picks which
' linking entity is used. Short convenience overloads supply the collection's own
' MaxNumberOfItemsToReturn and SortClauses, plus zero page values, and then delegate to a worker
' overload. Every worker clears the collection first unless SuppressClearInGetMulti is set, gets a
' DAO from DAOFactory, and hands it Me.Transaction, Me as the target and Me.EntityFactoryToUse.
' The workers come in two forms: a paging form that takes no prefetch path, and an Overridable
' form that forwards a prefetch path but has no paging parameters. The Boolean result is whatever
' the DAO call returns.
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Namespace CollectionClasses

	Partial Public Class PaymentTypeCollection 
		Inherits EntityCollectionBase(Of PaymentTypeEntity)

		''' <summary>
		''' Prefetch worker for the MiscellaneousRevenue link. It has no page number or page size,
		''' so a caller cannot page and prefetch in one call. Because it is Overridable, a subclass
		''' can change how this fetch is done without changing the signature callers use.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' Prefetch path is forwarded: The objects fetch using this method will have the same prefetch path applied as the one passed to this method. 

			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			' At this point the collection is already empty unless SuppressClearInGetMulti is
			' True. In that case the entities loaded earlier are still present when the DAO fills
			' Me. The DAO is held only in this local for the single call.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO
			' Me is both the object the call runs on and the collection the DAO fills. The
			' collection's Transaction and EntityFactoryToUse go with it, and the DAO's Boolean is
			' returned unchanged.
			Return dao.GetMultiUsingCurrencyCollectionViaMiscellaneousRevenue(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overload that takes the fewest inputs. For example, on a collection with
		''' MaxNumberOfItemsToReturn = 100, calling it with currency c becomes the paging worker
		''' call (c, 100, Me.SortClauses, 0, 0).
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' The limit and sort are read from the collection at call time, so setting those
			' properties beforehand changes what this overload fetches.
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Uses the caller's limit and sort instead of the collection's properties, and still fixes
		''' page number and page size at 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			' Passing maxNumberOfItemsToReturn = 25 and sort s gives (instance, 25, s, 0, 0).
			' These are the same arguments a caller would get by using the five-argument overload
			' with zeros.
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paging worker for the EmployeeReceiptVoucher link. It is not Overridable, so overriding
		''' the prefetch worker below does not change calls that reach this method through the one-
		''' and three-argument overloads.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' No prefetch path is applied to the objects fetched. To apply a prefetch path for directly related entities, use the method variant with the PrefetchPath parameter.

			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			
			' The clear runs before the DAO is created. If the DAO call then fails, the collection
			' has already lost its previous contents, unless clearing was suppressed.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO
			' pageNumber, pageSize and maxNumberOfItemsToReturn go to the DAO exactly as given.
			' This method does no range checks on them.
			Return dao.GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' The call below has four arguments and an IPrefetchPath last, so it resolves to the
		''' Overridable prefetch worker and not the paging one. A subclass override of that worker
		''' therefore also handles this overload.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' The collection's current MaxNumberOfItemsToReturn and SortClauses are used in place
			' of the two parameters this overload leaves out.
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Overridable worker that forwards a prefetch path for the EmployeeReceiptVoucher link.
		''' Its arguments match the paging worker except that prefetchPathToUse replaces the page
		''' pair.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' Prefetch path is forwarded: The objects fetch using this method will have the same prefetch path applied as the one passed to this method. 

			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			' A new DAO reference is obtained for every fetch, and nothing on the collection
			' stores it between calls.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO
			' Same transaction, target collection, factory and instance as the paging form. Only
			' the trailing prefetch argument differs.
			Return dao.GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' For the CustomerPaymentVoucher link with a currency: collection defaults plus zero
		''' paging, sent to the five-argument worker.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' Example: MaxNumberOfItemsToReturn = 0 on the collection gives (c, 0, Me.SortClauses,
			' 0, 0). This method does not read or change the limit; it is forwarded as is.
			Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Three-argument form for the CustomerPaymentVoucher link. The explicit limit and sort
		''' replace the collection defaults, and paging stays at 0, 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paging worker for the CustomerPaymentVoucher link. It applies the clear rule and then
		''' delegates the whole query to the DAO.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' No prefetch path is applied to the objects fetched. To apply a prefetch path for directly related entities, use the method variant with the PrefetchPath parameter.

			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			
			' Clearing depends only on SuppressClearInGetMulti. Neither currencyInstance nor the
			' paging values affect it.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO
			' The DAO receives currencyInstance as passed. This method does not check it for
			' Nothing before the call.
			Return dao.GetMultiUsingCurrencyCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Resolves to the Overridable four-argument worker because the prefetch path is the fourth
		''' argument.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Prefetch worker for the CustomerPaymentVoucher link. Subclasses may override it, and the
		''' two-argument overload above goes through it too.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' Prefetch path is forwarded: The objects fetch using this method will have the same prefetch path applied as the one passed to this method. 

			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			' Obtains the DAO after the clear, the same order used by every worker in this class.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO
			' The Boolean comes straight from the DAO method, and this worker adds no checks of
			' its own.
			Return dao.GetMultiUsingCurrencyCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Entry point for the EmployeeSalaryDetail link with a currency. It reads
		''' MaxNumberOfItemsToReturn and SortClauses from the collection at call time.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' With SortClauses set to Nothing on the collection, Nothing is passed through to the
			' worker unchanged.
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' The caller controls limit and sort, and page number and page size are both 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paging worker for the EmployeeSalaryDetail currency link. It is the target of both
		''' overloads directly above.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' No prefetch path is applied to the objects fetched. To apply a prefetch path for directly related entities, use the method variant with the PrefetchPath parameter.

			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			
			' Prior contents are removed above unless SuppressClearInGetMulti is True, so the
			' result either replaces or sits alongside what was loaded before.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO
			' The paging values are the last two arguments, after currencyInstance, in the same
			' order as this method's own parameters.
			Return dao.GetMultiUsingCurrencyCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Picks the Overridable prefetch worker by argument count and type, filling the limit and
		''' sort from the collection.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Prefetch worker for the EmployeeSalaryDetail currency link. It takes an explicit limit
		''' and sort but no paging.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' Prefetch path is forwarded: The objects fetch using this method will have the same prefetch path applied as the one passed to this method. 

			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			' The DAO comes from DAOFactory on each call rather than from the collection.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO
			' The prefetch path goes to the DAO as the final argument, and any Nothing check is
			' left to the DAO.
			Return dao.GetMultiUsingCurrencyCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Entry point for the EmployeePaymentVoucher link with a currency, using collection
		''' defaults and page values 0, 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' Example: a collection with MaxNumberOfItemsToReturn = 10 leads to (c, 10,
			' Me.SortClauses, 0, 0).
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Explicit limit and sort, with zero paging added before delegating.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paging worker for the EmployeePaymentVoucher currency link. The one- and three-argument
		''' overloads end up here.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' No prefetch path is applied to the objects fetched. To apply a prefetch path for directly related entities, use the method variant with the PrefetchPath parameter.

			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			
			' The clear has already happened at this point, so a DAO exception leaves the
			' collection in its cleared state.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO
			' Forwards the transaction, this collection, the limit, the sort, the factory, the
			' currency and the page pair, in that order.
			Return dao.GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Resolves to the Overridable prefetch worker for this link, with the limit and sort taken
		''' from the collection.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Prefetch worker for the EmployeePaymentVoucher currency link. It can be overridden, and
		''' the two-argument overload routes through the override.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' Prefetch path is forwarded: The objects fetch using this method will have the same prefetch path applied as the one passed to this method. 

			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			' The DAO reference lives only for this call.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO
			' Same argument order as the paging worker, except that the prefetch path replaces
			' pageNumber and pageSize.
			Return dao.GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Entry point for the MiscellaneousPayment link with a currency, using the collection's
		''' limit and sort and zero paging.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' Example: MaxNumberOfItemsToReturn = 500 gives (c, 500, Me.SortClauses, 0, 0).
			Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' The caller's limit and sort are used, and the page pair is fixed at 0, 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paging worker for the MiscellaneousPayment currency link.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' No prefetch path is applied to the objects fetched. To apply a prefetch path for directly related entities, use the method variant with the PrefetchPath parameter.

			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			
			' When SuppressClearInGetMulti is True, repeated calls with different currencies can
			' add to the same collection, because nothing is removed first.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO
			' Delegates to the DAO with paging. This method does not inspect the result and
			' returns it as is.
			Return dao.GetMultiUsingCurrencyCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Two-argument prefetch overload. The four-argument call below selects the Overridable
		''' worker.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Prefetch worker for the MiscellaneousPayment currency link.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' Prefetch path is forwarded: The objects fetch using this method will have the same prefetch path applied as the one passed to this method. 

			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			' The DAO is obtained after the clear, as in the other workers.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO
			' Passes the transaction, this collection, the limit, the sort, the factory, the
			' currency and the prefetch path. The DAO's Boolean becomes the return value.
			Return dao.GetMultiUsingCurrencyCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Same overload pattern, with a customer instance as the related entity and the
		''' CustomerPaymentVoucher link.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' The collection's MaxNumberOfItemsToReturn and SortClauses and a 0, 0 page pair go to
			' the five-argument worker.
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Caller-supplied limit and sort for the customer link, with paging fixed at 0, 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paging worker for customers via CustomerPaymentVoucher. It is not Overridable, unlike
		''' the prefetch form.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' No prefetch path is applied to the objects fetched. To apply a prefetch path for directly related entities, use the method variant with the PrefetchPath parameter.

			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			
			' The clear above depends only on SuppressClearInGetMulti, not on the type of
			' customerInstance.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO
			' customerInstance takes the place the currency held in the earlier methods, just
			' before the page pair.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Fills the limit and sort from the collection and resolves to the Overridable prefetch
		''' worker.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Prefetch worker for customers via CustomerPaymentVoucher. It can be overridden, and the
		''' two-argument overload goes through it.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' Prefetch path is forwarded: The objects fetch using this method will have the same prefetch path applied as the one passed to this method. 

			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			' A DAO is obtained per call, after any clearing.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO
			' Sends the prefetch path last and returns the DAO's Boolean unchanged.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Entry point for customers via CustomerReceiptVoucher. Example: MaxNumberOfItemsToReturn
		''' = 20 gives (cust, 20, Me.SortClauses, 0, 0).
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' The explicit limit and sort replace the collection defaults, and paging stays at 0, 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paging worker for customers via CustomerReceiptVoucher.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' No prefetch path is applied to the objects fetched. To apply a prefetch path for directly related entities, use the method variant with the PrefetchPath parameter.

			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			
			' The collection is emptied first unless SuppressClearInGetMulti is True, so the DAO
			' fills either an empty or a partly filled collection.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO
			' Forwards the paging values exactly as received, with no checks here.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' The four-argument call with a prefetch path resolves to the Overridable worker below.
		''' </summary>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Prefetch worker for customers via CustomerReceiptVoucher. It has no paging parameters.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' Prefetch path is forwarded: The objects fetch using this method will have the same prefetch path applied as the one passed to this method. 

			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			' Gets the DAO from DAOFactory for this call only.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO
			' Passes this collection as the fill target and returns the DAO's result.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Entry point for employees via EmployeeSalaryDetail, using the collection's limit and
		''' sort with a 0, 0 page pair.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' Example: MaxNumberOfItemsToReturn = 5 gives (emp, 5, Me.SortClauses, 0, 0).
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Caller's limit and sort, zero paging, delegated to the five-argument worker.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paging worker for employees via EmployeeSalaryDetail.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' No prefetch path is applied to the objects fetched. To apply a prefetch path for directly related entities, use the method variant with the PrefetchPath parameter.

			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			
			' Clearing has already happened unless SuppressClearInGetMulti is True.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO
			' employeeInstance is passed before the page pair, in the same position the other
			' links use for their related instance.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Fills the limit and sort from the collection and selects the Overridable prefetch worker
		''' by its four-argument signature.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Prefetch worker for employees via EmployeeSalaryDetail. An override here also handles
		''' the two-argument overload above.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' Prefetch path is forwarded: The objects fetch using this method will have the same prefetch path applied as the one passed to this method. 

			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			' Obtains a DAO after any clearing.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO
			' Forwards the prefetch path last and returns the DAO's Boolean.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Entry point for employees via EmployeePaymentVoucher. It supplies the collection's limit
		''' and sort and the page pair 0, 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' Resolves to the five-argument paging overload for this link, because the last two
			' arguments are Integer zeros.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Caller-supplied limit and sort for employees via EmployeePaymentVoucher, with paging
		''' fixed at 0, 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			' Example: passing a limit of 30 and sort s gives (emp, 30, s, 0, 0).
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


	End Class

End Namespace
