Option Strict Off
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace CollectionClasses
	Partial Public Class PaymentTypeCollection
		Inherits EntityCollectionBase(Of PaymentTypeEntity)

#Region "M:N Collection Aware Methods"
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

			' Clearing runs before the fetch. Unless SuppressClearInGetMulti is set, the earlier
			' contents are gone even if the fetch below throws. With it set, the fetched entities
			' are added to what the collection already holds.
			If Not MyBase.SuppressClearInGetMulti Then
				MyBase.Clear()
			End If
			' The DAO is obtained per call and the collection keeps no reference to it, so no
			' state carries over from one fetch to the next.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' Me is the fill target, so this collection receives PaymentType entities linked to
			' cashAccountInstance through MiscellaneousPayment rows. The collection's Transaction
			' is passed, so the read runs inside it when one is set, and EntityFactoryToUse
			' decides which entity class is created.
			Return dao.GetMultiUsingCashAccountCollectionViaMiscellaneousPayment(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,  MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="prefetchPathToUse">The path object defining the prefetch path to use.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' The limit and sort come from the collection's own properties, read at call time. The
			' call goes through the Overridable overload, so an override of that overload also
			' changes this shorthand.
			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		''' <param name="prefetchPathToUse">The path object defining the prefetch path to use.</param>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' The clear-before-fetch rule is the same as in the paged variant. No overload takes
			' both a page and a prefetch path, so paging and prefetching cannot be combined
			' through these methods.
			If Not MyBase.SuppressClearInGetMulti Then
				MyBase.Clear()
			End If
			' The DAO is created fresh for this call, as in the paged variant.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' The prefetch path is applied to the PaymentType entities placed into this
			' collection, with the same transaction and entity factory as the paged fetch.
			Return dao.GetMultiUsingCashAccountCollectionViaMiscellaneousPayment(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,  MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

			' The limit and sort are taken from the collection, and 0 is passed for both page
			' number and page size. A caller that wants a single page has to use the five-argument
			' overload.
			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

			' An explicit limit and sort are forwarded with page number and page size both 0, the
			' same values as the one-argument shorthand.
			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

			' Without SuppressClearInGetMulti the collection is emptied first. With it,
			' MiscellaneousRevenue results are appended after whatever an earlier fetch left.
			If Not MyBase.SuppressClearInGetMulti Then
				MyBase.Clear()
			End If
			' The DAO is obtained per call and not stored.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' This collection is filled with PaymentType entities tied to cashAccountInstance
			' through MiscellaneousRevenue rows. Page number and page size go to the DAO
			' unchanged.
			Return dao.GetMultiUsingCashAccountCollectionViaMiscellaneousRevenue(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,  MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="prefetchPathToUse">The path object defining the prefetch path to use.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' The collection's MaxNumberOfItemsToReturn and SortClauses at the moment of the call
			' are used, and no paging applies on this path.
			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		''' <param name="prefetchPathToUse">The path object defining the prefetch path to use.</param>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousRevenue(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' The collection is cleared before the fetch, so a failing fetch leaves it empty
			' unless clearing is suppressed.
			If Not MyBase.SuppressClearInGetMulti Then
				MyBase.Clear()
			End If
			' The DAO is created per call.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' The prefetch path is applied to the PaymentType entities loaded into this collection
			' over the MiscellaneousRevenue link.
			Return dao.GetMultiUsingCashAccountCollectionViaMiscellaneousRevenue(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,  MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

			' Collection defaults are used for limit and sort, with 0 for page number and page
			' size.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

			' The caller's limit and sort are forwarded, with page number and page size fixed at
			' 0.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

			' With SuppressClearInGetMulti set, EmployeeSalaryDetail results are added to the
			' current contents instead of replacing them.
			If Not MyBase.SuppressClearInGetMulti Then
				MyBase.Clear()
			End If
			' The DAO is obtained per call.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' This collection is filled with PaymentType entities reached from cashAccountInstance
			' through EmployeeSalaryDetail rows, inside the collection's transaction when one is
			' set.
			Return dao.GetMultiUsingCashAccountCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,  MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="prefetchPathToUse">The path object defining the prefetch path to use.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' The limit and sort are read from the collection now, and this routes through the
			' Overridable prefetch overload below.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		''' <param name="prefetchPathToUse">The path object defining the prefetch path to use.</param>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' The clear happens before the DAO call, so it takes effect even when the fetch fails.
			If Not MyBase.SuppressClearInGetMulti Then
				MyBase.Clear()
			End If
			' The DAO is created per call.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' The prefetch path is applied to the PaymentType entities loaded over the
			' EmployeeSalaryDetail link.
			Return dao.GetMultiUsingCashAccountCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,  MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

			' Collection defaults are used for limit and sort, and 0 is passed for page number and
			' page size.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

			' The caller's limit and sort are forwarded, with page number and page size fixed at
			' 0.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

			' Clearing is skipped only when SuppressClearInGetMulti is set, in which case
			' EmployeeReceiptVoucher results are appended.
			If Not MyBase.SuppressClearInGetMulti Then
				MyBase.Clear()
			End If
			' The DAO is obtained per call.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' This collection receives PaymentType entities linked to cashAccountInstance through
			' EmployeeReceiptVoucher rows, with the given page number and page size.
			Return dao.GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,  MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="prefetchPathToUse">The path object defining the prefetch path to use.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' The current collection limit and sort are used, and the call routes through the
			' Overridable overload below.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		''' <param name="prefetchPathToUse">The path object defining the prefetch path to use.</param>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' The collection is emptied before the fetch unless clearing is suppressed.
			If Not MyBase.SuppressClearInGetMulti Then
				MyBase.Clear()
			End If
			' The DAO is created per call.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' The prefetch path is applied to the PaymentType entities loaded over the
			' EmployeeReceiptVoucher link.
			Return dao.GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,  MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

			' Collection defaults are used for limit and sort, with 0 for page number and page
			' size.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

			' The caller's limit and sort are forwarded, with page number and page size fixed at
			' 0.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

			' With SuppressClearInGetMulti set, EmployeePaymentVoucher results are added to the
			' existing contents.
			If Not MyBase.SuppressClearInGetMulti Then
				MyBase.Clear()
			End If
			' The DAO is obtained per call.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' This collection is filled with PaymentType entities tied to cashAccountInstance
			' through EmployeePaymentVoucher rows.
			Return dao.GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,  MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="prefetchPathToUse">The path object defining the prefetch path to use.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' The collection's limit and sort are read at call time, and the call goes through the
			' Overridable overload below.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		''' <param name="prefetchPathToUse">The path object defining the prefetch path to use.</param>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' The clear comes before the fetch, so earlier contents are lost even if the fetch
			' throws.
			If Not MyBase.SuppressClearInGetMulti Then
				MyBase.Clear()
			End If
			' The DAO is created per call.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' The prefetch path is applied to the PaymentType entities loaded over the
			' EmployeePaymentVoucher link.
			Return dao.GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,  MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

			' Collection defaults are used for limit and sort, with 0 for page number and page
			' size.
			Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

			' The caller's limit and sort are forwarded, with page number and page size fixed at
			' 0.
			Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

			' Clearing is skipped only when SuppressClearInGetMulti is set, in which case
			' CustomerReceiptVoucher results are appended.
			If Not MyBase.SuppressClearInGetMulti Then
				MyBase.Clear()
			End If
			' The DAO is obtained per call.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' This collection receives PaymentType entities linked to cashAccountInstance through
			' CustomerReceiptVoucher rows. The same voucher link is also used for the currency
			' lookup further down.
			Return dao.GetMultiUsingCashAccountCollectionViaCustomerReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,  MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="prefetchPathToUse">The path object defining the prefetch path to use.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' The current collection limit and sort are used, and the call routes through the
			' Overridable overload below.
			Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		''' <param name="prefetchPathToUse">The path object defining the prefetch path to use.</param>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerReceiptVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' The collection is emptied before the fetch unless clearing is suppressed.
			If Not MyBase.SuppressClearInGetMulti Then
				MyBase.Clear()
			End If
			' The DAO is created per call.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' The prefetch path is applied to the PaymentType entities loaded over the
			' CustomerReceiptVoucher link.
			Return dao.GetMultiUsingCashAccountCollectionViaCustomerReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,  MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

			' Collection defaults are used for limit and sort, with 0 for page number and page
			' size.
			Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

			' The caller's limit and sort are forwarded, with page number and page size fixed at
			' 0.
			Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

			' With SuppressClearInGetMulti set, CustomerPaymentVoucher results are added to the
			' current contents.
			If Not MyBase.SuppressClearInGetMulti Then
				MyBase.Clear()
			End If
			' The DAO is obtained per call.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' This collection is filled with PaymentType entities tied to cashAccountInstance
			' through CustomerPaymentVoucher rows.
			Return dao.GetMultiUsingCashAccountCollectionViaCustomerPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,  MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="prefetchPathToUse">The path object defining the prefetch path to use.</param>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' The collection's limit and sort are read at call time, and the call goes through the
			' Overridable overload below.
			Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>Gets all related data of type 'CashAccountCollection' in a m:n relation, so the CashAccount entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. CashAccount entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="cashAccountInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		''' <param name="prefetchPathToUse">The path object defining the prefetch path to use.</param>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' The clear runs before the DAO call and takes effect even if the fetch fails.
			If Not MyBase.SuppressClearInGetMulti Then
				MyBase.Clear()
			End If
			' The DAO is created per call.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' The prefetch path is applied to the PaymentType entities loaded over the
			' CustomerPaymentVoucher link.
			Return dao.GetMultiUsingCashAccountCollectionViaCustomerPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,  MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function
		''' <summary>Gets all related data of type 'CurrencyCollection' in a m:n relation, so the Currency entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. Currency entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="currencyInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

			' The filter entity here is a currency rather than a cash account. Limit and sort come
			' from the collection, with 0 for page number and page size.
			Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function
		''' <summary>Gets all related data of type 'CurrencyCollection' in a m:n relation, so the Currency entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. Currency entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="currencyInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

			' The caller's limit and sort are forwarded, with page number and page size fixed at
			' 0.
			Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>Gets all related data of type 'CurrencyCollection' in a m:n relation, so the Currency entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. Currency entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="currencyInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

			' Cash account and currency fetches share this collection. With
			' SuppressClearInGetMulti set, currency-filtered results are appended to whatever an
			' earlier cash account fetch loaded.
			If Not MyBase.SuppressClearInGetMulti Then
				MyBase.Clear()
			End If
			' The DAO is obtained per call.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' This collection receives PaymentType entities linked to currencyInstance through
			' CustomerReceiptVoucher rows.
			Return dao.GetMultiUsingCurrencyCollectionViaCustomerReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,  MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets all related data of type 'CurrencyCollection' in a m:n relation, so the Currency entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. Currency entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="currencyInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="prefetchPathToUse">The path object defining the prefetch path to use.</param>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' The current collection limit and sort are used, and the call routes through the
			' Overridable overload below.
			Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>Gets all related data of type 'CurrencyCollection' in a m:n relation, so the Currency entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. Currency entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="currencyInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		''' <param name="prefetchPathToUse">The path object defining the prefetch path to use.</param>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' The collection is emptied before the fetch unless clearing is suppressed.
			If Not MyBase.SuppressClearInGetMulti Then
				MyBase.Clear()
			End If
			' The DAO is created per call.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' The prefetch path is applied to the PaymentType entities loaded over the
			' CustomerReceiptVoucher currency link.
			Return dao.GetMultiUsingCurrencyCollectionViaCustomerReceiptVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,  MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function
		''' <summary>Gets all related data of type 'CurrencyCollection' in a m:n relation, so the Currency entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. Currency entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="currencyInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean

			' Collection defaults are used for limit and sort, with 0 for page number and page
			' size.
			Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function
		''' <summary>Gets all related data of type 'CurrencyCollection' in a m:n relation, so the Currency entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. Currency entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="currencyInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean

			' The caller's limit and sort are forwarded, with page number and page size fixed at
			' 0.
			Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>Gets all related data of type 'CurrencyCollection' in a m:n relation, so the Currency entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. Currency entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="currencyInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned data</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean

			' With SuppressClearInGetMulti set, MiscellaneousRevenue currency results are appended
			' to the existing contents.
			If Not MyBase.SuppressClearInGetMulti Then
				MyBase.Clear()
			End If
			' The DAO is obtained per call.
			Dim dao As PaymentTypeDAO = DAOFactory.CreatePaymentTypeDAO()
			' This collection is filled with PaymentType entities tied to currencyInstance through
			' MiscellaneousRevenue rows.
			Return dao.GetMultiUsingCurrencyCollectionViaMiscellaneousRevenue(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses,  MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>Gets all related data of type 'CurrencyCollection' in a m:n relation, so the Currency entities which are related to the entities in this collection by 'this object' containing a FK to the entity over n:1. Using the data which is currently appended to this collection, which are the objects composing the other end of the m:n. Currency entities are fetched using _maxNumberOfItemsToReturn to fetch the maximal limited amount.</summary>
		''' <param name="currencyInstance">The Entity at the many-side (1-side), which will be used to filter the associated entities via this relation</param>
		''' <param name="prefetchPathToUse">The path object defining the prefetch path to use.</param>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean

			' The collection's MaxNumberOfItemsToReturn and SortClauses are read at call time and
			' forwarded with the prefetch path.
			Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

#End Region

	End Class
End Namespace
