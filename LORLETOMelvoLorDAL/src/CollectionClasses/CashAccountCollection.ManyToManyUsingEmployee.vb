Option Strict Off
Imports System

Imports System.Collections.ObjectModel

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace CollectionClasses
	Partial Public Class CashAccountCollection
		Inherits EntityCollectionBase(Of CashAccountEntity)

#Region "Methods"
        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Customer object, using the relation between the 
        ''' CashAccount and the Customer over the intermediate collection of CustomerReceiptVoucher</summary>
        ''' <param name="customerInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As IEntity, _
 ByVal prefetchPathToUse As IPrefetchPath _
		) As Boolean
			' The cap and sort are read from the collection's own properties when the call is
			' made, so set them first. This overload routes to the Overridable prefetch variant,
			' so an override there also covers this shorter form.
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Customer object, using the relation between the 
        ''' CashAccount and the Customer over the intermediate collection of CustomerReceiptVoucher</summary>
        ''' <param name="customerInstance">instance which is required for the relation</param>
		Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression, _
 ByVal prefetchPathToUse As IPrefetchPath _
) As Boolean

			' Clearing must come before the fetch. Moved after the DAO call, it would wipe the
			' rows just loaded. Because it runs first, a fetch that throws leaves the collection
			' already emptied rather than holding its previous contents. With
			' SuppressClearInGetMulti set, this method leaves the existing entries in place.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			' A fresh DAO is created on every call, so no DAO state carries over from one fetch to
			' the next.
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The DAO writes the results into this collection itself through the IEntityCollection
			' cast and returns only a Boolean, so callers read the rows from the collection.
			' Me.Transaction makes the read run inside any transaction this collection is part of,
			' so it can see rows written earlier in that same transaction.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerReceiptVoucher(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, prefetchPathToUse)
		End Function
        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Customer object, using the relation between the 
        ''' CashAccount and the Customer over the intermediate collection of CustomerServiceSale</summary>
        ''' <param name="customerInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerServiceSale(ByVal customerInstance As IEntity _
		) As Boolean
			' With no cap, sort or page given, the collection's current MaxNumberOfItemsToReturn
			' and SortClauses apply, and page number and page size are both passed as 0, the
			' unpaged form these overloads use. This chain ends in the non-overridable paged
			' variant, so overriding the prefetch variant does not intercept it.
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerServiceSale(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Customer object, using the relation between the 
        ''' CashAccount and the Customer over the intermediate collection of CustomerServiceSale</summary>
        ''' <param name="customerInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerServiceSale(ByVal customerInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression _
) As Boolean
			' Both page arguments are 0, so this call stays unpaged while honouring the caller's
			' cap and sort.
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerServiceSale(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Customer object, using the relation between the 
        ''' CashAccount and the Customer over the intermediate collection of CustomerServiceSale</summary>
        ''' <param name="customerInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerServiceSale(ByVal customerInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression, _
 ByVal pageNumber As Integer, _
 ByVal pageSize As Integer _
) As Boolean

			' The same ordering rule holds here: the clear precedes the fetch, and a failed fetch
			' does not bring back the cleared rows.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			' Each call builds its own DAO, so concurrent fetches on different collections share
			' no DAO instance here.
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' Paging and prefetching are separate overload chains. This call carries page
			' arguments but no prefetch path, and the prefetch variant carries no page arguments,
			' so one call cannot do both.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerServiceSale(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
		End Function

        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Customer object, using the relation between the 
        ''' CashAccount and the Customer over the intermediate collection of CustomerServiceSale</summary>
        ''' <param name="customerInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerServiceSale(ByVal customerInstance As IEntity, _
 ByVal prefetchPathToUse As IPrefetchPath _
) As Boolean
			' Unlike the one-argument form, which goes to the paged variant, this form goes to the
			' Overridable prefetch variant. Overriding one path leaves the other untouched.
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerServiceSale(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Customer object, using the relation between the 
        ''' CashAccount and the Customer over the intermediate collection of CustomerServiceSale</summary>
        ''' <param name="customerInstance">instance which is required for the relation</param>
		Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerServiceSale(ByVal customerInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression, _
 ByVal prefetchPathToUse As IPrefetchPath _
) As Boolean

			' Entries already held survive only when SuppressClearInGetMulti is True. Otherwise
			' this call replaces them.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' Me.EntityFactoryToUse decides what objects the DAO creates for each row, so swapping
			' the collection's factory changes the entity type filled in here.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerServiceSale(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, prefetchPathToUse)
		End Function
        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of EmployeeSalaryDetail</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity _
		) As Boolean
			' The instance is typed only as IEntity and is passed on unchecked. Nothing here
			' confirms it is an Employee or that it is not Nothing.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of EmployeeSalaryDetail</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression _
) As Boolean
			' The zero page number and page size keep the fetch unpaged. The cap and sort come
			' from the caller, not from the collection.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of EmployeeSalaryDetail</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression, _
 ByVal pageNumber As Integer, _
 ByVal pageSize As Integer _
) As Boolean

			' Clearing before the DAO call is required for replace semantics. Reversed, the rows
			' just loaded for this employee would be dropped.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The employee instance is passed after the factory and before the page arguments. The
			' prefetch variant uses the same position for the prefetch path.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
		End Function

        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of EmployeeSalaryDetail</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity, _
 ByVal prefetchPathToUse As IPrefetchPath _
) As Boolean
			' The collection's current cap and sort are forwarded unchanged. Set them on the
			' collection before calling if this fetch needs different ones.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of EmployeeSalaryDetail</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression, _
 ByVal prefetchPathToUse As IPrefetchPath _
) As Boolean

			' With suppression on, rows from an earlier fetch through another relation stay in the
			' collection alongside the new ones.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' This is the override point for the salary-detail relation. Only prefetch calls pass
			' through it; the unpaged and paged overloads do not.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, prefetchPathToUse)
		End Function
        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of EmployeeReceiptVoucher</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As IEntity _
		) As Boolean
			' This takes the unpaged path through the paged variant, using the collection's own
			' cap and sort.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of EmployeeReceiptVoucher</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression _
) As Boolean
			' Passing 0 for both page arguments is what separates this from the paged overload it
			' calls.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of EmployeeReceiptVoucher</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression, _
 ByVal pageNumber As Integer, _
 ByVal pageSize As Integer _
) As Boolean

			' Clear first, then fetch. The fetch fills this same collection, so clearing afterward
			' would empty the result.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The transaction comes from the collection, so the read belongs to the same unit of
			' work as any writes made through it.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
		End Function

        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of EmployeeReceiptVoucher</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As IEntity, _
 ByVal prefetchPathToUse As IPrefetchPath _
) As Boolean
			' This ends in the Overridable variant below, not in the paged one used by the
			' one-argument form.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of EmployeeReceiptVoucher</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression, _
 ByVal prefetchPathToUse As IPrefetchPath _
) As Boolean

			' When SuppressClearInGetMulti is True, this method removes nothing. Any new rows join
			' those already present.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The prefetch path travels with the call, so related data is loaded in the same
			' fetch.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, prefetchPathToUse)
		End Function
        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of EmployeePaymentVoucher</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As IEntity _
		) As Boolean
			' The collection's MaxNumberOfItemsToReturn and SortClauses are read at this moment.
			' Later changes do not affect rows already loaded.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of EmployeePaymentVoucher</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression _
) As Boolean
			' The caller's cap and sort are kept, and paging is turned off by passing zeros.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of EmployeePaymentVoucher</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression, _
 ByVal pageNumber As Integer, _
 ByVal pageSize As Integer _
) As Boolean

			' The clear runs before the DAO is even created, so an exception anywhere after this
			' line still leaves the collection emptied.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' A Nothing employee instance is passed through as is. No check for it is made in this
			' method.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
		End Function

        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of EmployeePaymentVoucher</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As IEntity, _
 ByVal prefetchPathToUse As IPrefetchPath _
) As Boolean
			' This routes to the Overridable variant. A subclass override there sees this call but
			' not the one-argument or paged calls.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of EmployeePaymentVoucher</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression, _
 ByVal prefetchPathToUse As IPrefetchPath _
) As Boolean

			' Previous contents are kept only when clearing is suppressed.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The DAO receives this collection as its target, so any listeners on the collection
			' see the entities as they are added.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, prefetchPathToUse)
		End Function
        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of CustomerSale</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(ByVal employeeInstance As IEntity _
		) As Boolean
			' The intermediate here is CustomerSale, while the instance passed is the employee
			' one. The name states the relation, and the DAO method chosen below must match it.
			Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of CustomerSale</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(ByVal employeeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression _
) As Boolean
			' Zero page number and page size make this an unpaged fetch under the given cap and
			' sort.
			Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of CustomerSale</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(ByVal employeeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression, _
 ByVal pageNumber As Integer, _
 ByVal pageSize As Integer _
) As Boolean

			' Replacing rather than appending depends on this clear happening before the fetch.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The paged DAO method for the CustomerSale route is used here. The prefetch variant
			' calls the overload with the same name that takes a prefetch path instead.
			Return dao.GetMultiUsingEmployeeCollectionViaCustomerSale(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
		End Function

        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of CustomerSale</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(ByVal employeeInstance As IEntity, _
 ByVal prefetchPathToUse As IPrefetchPath _
) As Boolean
			' Only the cap and sort default to the collection's values. The prefetch path comes
			' from the caller.
			Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of CustomerSale</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerSale(ByVal employeeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression, _
 ByVal prefetchPathToUse As IPrefetchPath _
) As Boolean

			' With suppression off, the results of any earlier fetch are dropped here before the
			' new ones load.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' This is the Overridable entry for the CustomerSale route. The paged and unpaged
			' overloads bypass it.
			Return dao.GetMultiUsingEmployeeCollectionViaCustomerSale(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, prefetchPathToUse)
		End Function
        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of CustomerServiceSale</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerServiceSale(ByVal employeeInstance As IEntity _
		) As Boolean
			' Page arguments of 0 pass to the paged variant, the same unpaged form used by the
			' other one-argument overloads.
			Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerServiceSale(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of CustomerServiceSale</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerServiceSale(ByVal employeeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression _
) As Boolean
			' The caller's sort and cap apply, with no paging.
			Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerServiceSale(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of CustomerServiceSale</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerServiceSale(ByVal employeeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression, _
 ByVal pageNumber As Integer, _
 ByVal pageSize As Integer _
) As Boolean

			' The clear must stay ahead of the fetch for the collection to hold only this
			' employee's service-sale rows.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The transaction, target collection and entity factory all come from this collection.
			' Only the cap, sort, instance and page values vary between calls.
			Return dao.GetMultiUsingEmployeeCollectionViaCustomerServiceSale(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
		End Function

        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of CustomerServiceSale</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerServiceSale(ByVal employeeInstance As IEntity, _
 ByVal prefetchPathToUse As IPrefetchPath _
) As Boolean
			' This overload goes through the Overridable prefetch variant.
			Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerServiceSale(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of CustomerServiceSale</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerServiceSale(ByVal employeeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression, _
 ByVal prefetchPathToUse As IPrefetchPath _
) As Boolean

			' When clearing is suppressed, the collection can hold rows from earlier fetches
			' through other relations as well.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The prefetch path passes straight to the DAO, and no paging arguments go with it.
			Return dao.GetMultiUsingEmployeeCollectionViaCustomerServiceSale(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, prefetchPathToUse)
		End Function
        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of CustomerAssetSale</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(ByVal employeeInstance As IEntity _
		) As Boolean
			' The asset-sale route follows the same pattern: the collection's cap and sort, with
			' page arguments of 0.
			Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of CustomerAssetSale</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(ByVal employeeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression _
) As Boolean
			' A zero page number and page size leave the result unpaged.
			Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of CustomerAssetSale</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(ByVal employeeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression, _
 ByVal pageNumber As Integer, _
 ByVal pageSize As Integer _
) As Boolean

			' Clearing before the fetch is what keeps results from a previous call out of this
			' one, unless suppression is set.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The employee instance is forwarded without a type or null check.
			Return dao.GetMultiUsingEmployeeCollectionViaCustomerAssetSale(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
		End Function

        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of CustomerAssetSale</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(ByVal employeeInstance As IEntity, _
 ByVal prefetchPathToUse As IPrefetchPath _
) As Boolean
			' The collection's current cap and sort are used, together with the caller's prefetch
			' path.
			Return GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in Employee object, using the relation between the 
        ''' CashAccount and the Employee over the intermediate collection of CustomerAssetSale</summary>
        ''' <param name="employeeInstance">instance which is required for the relation</param>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaCustomerAssetSale(ByVal employeeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression, _
 ByVal prefetchPathToUse As IPrefetchPath _
) As Boolean

			' The existing contents stay only when SuppressClearInGetMulti is True.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' This is the Overridable entry for the asset-sale route. It is reached only by the
			' prefetch overloads.
			Return dao.GetMultiUsingEmployeeCollectionViaCustomerAssetSale(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, prefetchPathToUse)
		End Function
        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in EmployeePurpose object, using the relation between the 
        ''' CashAccount and the EmployeePurpose over the intermediate collection of EmployeePaymentVoucher</summary>
        ''' <param name="employeePurposeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As IEntity _
		) As Boolean
			' The instance here is the employee-purpose one, typed as IEntity and not checked
			' before it reaches the DAO.
			Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in EmployeePurpose object, using the relation between the 
        ''' CashAccount and the EmployeePurpose over the intermediate collection of EmployeePaymentVoucher</summary>
        ''' <param name="employeePurposeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression _
) As Boolean
			' The caller's cap and sort are kept, and both page arguments are 0 for an unpaged
			' fetch.
			Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in EmployeePurpose object, using the relation between the 
        ''' CashAccount and the EmployeePurpose over the intermediate collection of EmployeePaymentVoucher</summary>
        ''' <param name="employeePurposeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression, _
 ByVal pageNumber As Integer, _
 ByVal pageSize As Integer _
) As Boolean

			' The same ordering applies: clear, then fetch into this collection.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The DAO method for the employee-purpose route is used. Calling the employee-route
			' method with a purpose instance would filter through a different relation.
			Return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeePurposeInstance, pageNumber, pageSize)
		End Function

        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in EmployeePurpose object, using the relation between the 
        ''' CashAccount and the EmployeePurpose over the intermediate collection of EmployeePaymentVoucher</summary>
        ''' <param name="employeePurposeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As IEntity, _
 ByVal prefetchPathToUse As IPrefetchPath _
) As Boolean
			' This routes to the Overridable prefetch variant, using the collection's current cap
			' and sort.
			Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in EmployeePurpose object, using the relation between the 
        ''' CashAccount and the EmployeePurpose over the intermediate collection of EmployeePaymentVoucher</summary>
        ''' <param name="employeePurposeInstance">instance which is required for the relation</param>
		Public Overridable Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression, _
 ByVal prefetchPathToUse As IPrefetchPath _
) As Boolean

			' With suppression off, prior contents are cleared before this relation's rows load.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The prefetch path is forwarded with no paging, so related data is fetched for every
			' row within the cap.
			Return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(Me.Transaction, DirectCast(Me, IEntityCollection), maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeePurposeInstance, prefetchPathToUse)
		End Function
        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in EmployeePurpose object, using the relation between the 
        ''' CashAccount and the EmployeePurpose over the intermediate collection of EmployeeReceiptVoucher</summary>
        ''' <param name="employeePurposeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As IEntity _
		) As Boolean
			' The collection's MaxNumberOfItemsToReturn and SortClauses apply, and page number and
			' page size are 0.
			Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function


        ''' <summary>Retrieves in this CashAccountCollection all CashAccountEntity objects which are related via a many-to-many relation to the passed in EmployeePurpose object, using the relation between the 
        ''' CashAccount and the EmployeePurpose over the intermediate collection of EmployeeReceiptVoucher</summary>
        ''' <param name="employeePurposeInstance">instance which is required for the relation</param>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal employeePurposeInstance As IEntity, _
 ByVal maxNumberOfItemsToReturn As Int64, _
 ByVal sortClauses As ISortExpression _
) As Boolean
			' The caller's cap and sort are forwarded, and passing zeros keeps the fetch unpaged.
			Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeeReceiptVoucher(employeePurposeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

#End Region

	End Class
End Namespace
