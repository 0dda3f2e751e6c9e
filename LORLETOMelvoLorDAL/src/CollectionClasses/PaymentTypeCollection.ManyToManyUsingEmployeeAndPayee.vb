' Fills this PaymentTypeEntity collection with the payment types that a PaymentTypeDAO query links
' to one given entity, over nine separate relation paths. Each path has a family of overloads. The
' short ones fill in defaults, either the collection's own MaxNumberOfItemsToReturn and
' SortClauses or zero page values, and then forward to a paged worker or a prefetch-path worker.
' Each worker shown follows the same order: clear the collection unless SuppressClearInGetMulti is
' set, create a fresh DAO from DAOFactory, and pass it the collection's Transaction, the
' collection itself as the target, and EntityFactoryToUse. The Boolean result is whatever the DAO
' call returns.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace CollectionClasses

	Partial Public Class PaymentTypeCollection
		Inherits EntityCollectionBase(Of PaymentTypeEntity)

		''' <summary>
		''' This is the paged worker for the employee-to-payment-voucher path. The
		''' maxNumberOfItemsToReturn, sortClauses, pageNumber and pageSize values go to the DAO
		''' untouched, so any range checks on them happen there, not here.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' When SuppressClearInGetMulti is False, the existing entities are dropped before the
			' query. When it is True, they stay, and the DAO is handed this same collection to
			' fill, so the earlier contents are still present when it does.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' A new DAO is created on every call, so no query state is shared between fetches.
			' Clearing has already run by this point, so a DAO call that throws still leaves the
			' collection emptied unless suppression is on.
			Dim dao As DaoClasses.PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' Passing Me makes the collection itself the fill target. Transaction places the read
			' in the collection's transaction context, EntityFactoryToUse decides which entity
			' objects get built, and the DAO's Boolean is returned unchanged.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' This prefetch overload takes its limit and ordering from the base class. If the
		''' collection's MaxNumberOfItemsToReturn was set to 25 earlier, this fetch is capped at 25
		''' as well.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' The call goes through Me, which dispatches virtually. A subclass that overrides the
			' Overridable four-argument worker therefore changes what this two-argument overload
			' does too.
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' This prefetch worker is Overridable, while the paged workers are not. It sends
		''' prefetchPathToUse to the DAO in place of the page number and page size.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' The same clear-or-keep rule applies as in the paged worker, so prefetch results and
			' paged results obey the one SuppressClearInGetMulti setting.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As DaoClasses.PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' This calls the prefetch form of the same DAO method; only the trailing prefetch
			' argument separates it from the paged call above.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' This is the shortest overload for the employee-to-receipt-voucher path. It uses the
		''' collection's current limit and sort and supplies zero for both paging values.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

			' Example: with MaxNumberOfItemsToReturn at 0 and SortClauses at Nothing on the
			' collection, this becomes the paged call (employeeInstance, 0, Nothing, 0, 0).
			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' The caller chooses the limit and sort here, and paging is fixed at zero. For example,
		''' (emp, 100, sorter) forwards as (emp, 100, sorter, 0, 0).
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' employeeInstance is typed only as IEntity, so nothing in this method checks what kind of
		''' entity it is before it is passed on to the DAO.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' Clearing happens before the DAO is created, so the order matters. Moving it after
			' the DAO call would wipe out the freshly fetched payment types.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As DaoClasses.PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' This uses the same PaymentTypeDAO type as the payment-voucher path; only the DAO
			' method chosen differs, which picks the receipt-voucher relation.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' This receipt-voucher prefetch overload reads the base MaxNumberOfItemsToReturn and
		''' SortClauses at call time, so changing those properties between calls changes the
		''' results.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			Return Me.GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' This is the prefetch worker for the receipt-voucher path. Any override must keep the
		''' clear-then-fetch order if callers rely on SuppressClearInGetMulti.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' This applies the same suppression check as the paged receipt-voucher worker.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As DaoClasses.PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' The prefetch path is passed last and unchanged; what it loads is decided inside the
			' DAO.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' This starts the employee-purpose-to-receipt-voucher family. Its argument is an employee
		''' purpose entity rather than an employee, again typed as IEntity.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

			' This fills in the collection's limit and sort and zero page values, then forwards to
			' the five-argument paged worker below.
			Return Me.GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' This explicit limit and sort overload still forwards zeros for pageNumber and pageSize.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

			Return Me.GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' This paged worker for the employee-purpose receipt path follows the same clear, create
		''' DAO and query steps as the employee paths.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' If suppression is off, every call starts from an empty collection, so two calls for
			' different purposes do not mix their results.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As DaoClasses.PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' This passes employeePurposeInstance where the employee paths pass employeeInstance;
			' the remaining arguments are positioned the same way.
			Return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeePurposeInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' This overload takes only the entity and a prefetch path; the limit and sort come from
		''' MyBase.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' This forwards to the Overridable prefetch worker through Me, so an override in a
			' subclass is honoured.
			Return Me.GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' This prefetch worker for the employee-purpose receipt path can be overridden to change
		''' how the fetch is performed.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' This keeps the shared rule: contents are cleared unless SuppressClearInGetMulti is
			' True.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As DaoClasses.PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' This hands the prefetch path to the DAO's employee-purpose receipt method and
			' returns its Boolean result as is.
			Return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeePurposeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' This starts the employee-purpose-to-payment-voucher family, the payment counterpart of
		''' the receipt-voucher group above.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

			' The defaults are the collection's limit and sort plus zero page number and page
			' size.
			Return Me.GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Example: (purpose, 10, Nothing) forwards as (purpose, 10, Nothing, 0, 0) to the paged
		''' worker.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

			Return Me.GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' This is the paged worker for the employee-purpose payment path. The page values reach
		''' the DAO unchanged, including zeros passed down from the shorter overloads.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' When suppression is on, earlier payment types remain in the collection alongside
			' whatever this query loads into it.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As DaoClasses.PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' This selects the payment-voucher DAO method; swapping it for the receipt one would
			' silently change which relation is followed.
			Return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeePurposeInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' The limit and sort for this prefetch overload come from the base class properties at the
		''' moment of the call.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			Return Me.GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' This is the Overridable prefetch worker for the employee-purpose payment path.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' This clears before querying, so a failed DAO call still leaves the collection empty
			' when suppression is off.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As DaoClasses.PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' The transaction, the target collection and the entity factory are passed exactly as
			' in the other workers.
			Return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeePurposeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' This starts the employee-salary-to-salary-detail family, which takes an employee salary
		''' entity as IEntity.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

			' This uses the collection's current limit and sort, with both paging values set to
			' zero.
			Return Me.GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

			' The caller's limit and sort are kept, and paging is forced to zero.
			Return Me.GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' This is the paged worker for the salary-detail path.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' Skipping the clear lets results from several salary entities build up in one
			' collection, because the DAO fills Me.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As DaoClasses.PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' This uses the salary-detail DAO method, with the same argument order as every other
			' paged DAO call in this class.
			Return dao.GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeSalaryInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' This is the prefetch overload for salary details, with its limit and sort taken from
		''' MyBase.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			Return Me.GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' This prefetch worker is Overridable, and the shorter prefetch overload reaches it
		''' through virtual dispatch.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' This applies the same clear rule as the paged salary worker.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As DaoClasses.PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' The prefetch path is passed through unchanged to the salary-detail DAO method.
			Return dao.GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeSalaryInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' This starts the payee-to-miscellaneous-payment family, which takes a payee entity typed
		''' as IEntity.
		''' </summary>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

			' This fills in the collection's limit and sort and zero page values.
			Return Me.GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(payeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Example: (payee, 5, sorter) forwards as (payee, 5, sorter, 0, 0).
		''' </summary>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

			Return Me.GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(payeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' This is the paged worker for the miscellaneous-payment path.
		''' </summary>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' This clears the collection first unless SuppressClearInGetMulti is set.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As DaoClasses.PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' This calls the DAO's miscellaneous-payment method, with payeeInstance in the entity
			' position.
			Return dao.GetMultiUsingPayeeCollectionViaMiscellaneousPayment(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, payeeInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' This prefetch overload for miscellaneous payments draws its limit and sort from the base
		''' class.
		''' </summary>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			Return Me.GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(payeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' This is the Overridable prefetch worker for miscellaneous payments.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As DaoClasses.PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' This returns the DAO's Boolean directly, with nothing added or checked after the
			' call.
			Return dao.GetMultiUsingPayeeCollectionViaMiscellaneousPayment(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, payeeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' This starts the payee-to-withdrawal family. It uses the same payee argument as the
		''' miscellaneous-payment family but follows a different relation.
		''' </summary>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

			' The defaults are the collection's limit and sort plus zeros for paging.
			Return Me.GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(payeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

			' Only the paging values are defaulted here, to zero.
			Return Me.GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(payeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' This is the paged worker for the withdrawal path.
		''' </summary>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' With suppression off, a withdrawal fetch never mixes with rows left over from an
			' earlier miscellaneous-payment fetch on this collection.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As DaoClasses.PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' This calls the DAO's withdrawal method with the payee entity.
			Return dao.GetMultiUsingPayeeCollectionViaWithdrawal(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, payeeInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' This withdrawal prefetch overload takes its limit and sort from MyBase.
		''' </summary>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			Return Me.GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(payeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' This is the Overridable prefetch worker for withdrawals.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(ByVal payeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As DaoClasses.PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' This hands the prefetch path to the DAO's withdrawal method.
			Return dao.GetMultiUsingPayeeCollectionViaWithdrawal(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, payeeInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' This starts the Pos-to-PospaymentDetail family, which takes a Pos entity as IEntity.
		''' </summary>
		Public Function GetMultiManyToManyUsingPosCollectionViaPospaymentDetail(ByVal posInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

			' This uses the collection's limit and sort and zero page number and page size.
			Return Me.GetMultiManyToManyUsingPosCollectionViaPospaymentDetail(posInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingPosCollectionViaPospaymentDetail(ByVal posInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

			' The caller's limit and sort are forwarded along with zero paging values.
			Return Me.GetMultiManyToManyUsingPosCollectionViaPospaymentDetail(posInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' This is the paged worker for the PospaymentDetail path.
		''' </summary>
		Public Function GetMultiManyToManyUsingPosCollectionViaPospaymentDetail(ByVal posInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' This clears the collection before the query unless suppression is on.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As DaoClasses.PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' This calls the DAO's PospaymentDetail method, with posInstance in the entity slot.
			Return dao.GetMultiUsingPosCollectionViaPospaymentDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, posInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' This PospaymentDetail prefetch overload reads its limit and sort from MyBase.
		''' </summary>
		Public Function GetMultiManyToManyUsingPosCollectionViaPospaymentDetail(ByVal posInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			Return Me.GetMultiManyToManyUsingPosCollectionViaPospaymentDetail(posInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' This is the Overridable prefetch worker for the PospaymentDetail path.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingPosCollectionViaPospaymentDetail(ByVal posInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As DaoClasses.PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' The prefetch path and the transaction reach the DAO unchanged.
			Return dao.GetMultiUsingPosCollectionViaPospaymentDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, posInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' This starts the vendor-to-vendor-payment-voucher family, which takes a vendor entity as
		''' IEntity.
		''' </summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

			' This fills in the collection's limit and sort and zeros for paging.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

			' This overload forwards the caller's limit and sort with zero paging values.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' This is the paged worker for the vendor-payment-voucher path.
		''' </summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			' This keeps the clear-unless-suppressed step ahead of the DAO call, like every other
			' worker here.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As DaoClasses.PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' This calls the DAO's vendor-payment-voucher method with the vendor entity.
			Return dao.GetMultiUsingVendorCollectionViaVendorPaymentVoucher(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' This vendor prefetch overload uses the base class MaxNumberOfItemsToReturn and
		''' SortClauses.
		''' </summary>
		Public Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' This resolves through Me to the four-argument prefetch overload, so a subclass
			' override of that overload takes effect here.
			Return Me.GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

	End Class

End Namespace
