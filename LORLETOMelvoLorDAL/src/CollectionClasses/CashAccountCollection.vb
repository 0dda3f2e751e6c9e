' Holds cash account entities and fills itself through CashAccountDAO, either by plain filter or
' by a related account, account cheque or bank instance. Short public overloads only supply
' defaults (the base MaxNumberOfItemsToReturn and SortClauses, page number 0 and page size 0) and
' forward to one full overload per relation. Each full overload empties the collection unless the
' base SuppressClearInGetMulti flag is set, then gets a new DAO from DAOFactory and passes it this
' collection, its Transaction and its EntityFactoryToUse to fill. The delete and update helpers
' also run through the DAO on the same Transaction but leave the collection's contents as they
' are.
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace CollectionClasses
	<Serializable()> _
	Partial Public Class CashAccountCollection
		Inherits EntityCollectionBase(Of CashAccountEntity)
					
		#Region "Class Constructors"
		
			''' <summary>CTor</summary>
			Public Sub New()		
				' The default factory is what the base class uses to create the CashAccountEntity
				' instances that fill this collection.
				MyBase.New(New CashAccountEntityFactory())
				
			End Sub

			''' <summary>CTor</summary>
			Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of CashAccountEntity))
				' The factory has to be in place before AddRange runs, because the base
				' constructor sets up the collection that the initial items are added to.
				MyBase.New(New CashAccountEntityFactory())
				' Copies every item of initialContents into this collection in list order; no
				' database call is made here.
				Me.AddRange(initialContents)
			End Sub
			
			''' <summary>Initializes a new instance of the <see cref="CashAccountCollection"/> class.</summary>
			''' <param name="entityFactoryToUse">The factory to associate with the collection.</param>
			Public Sub New(entityFactoryToUse As IEntityFactory)					
				' Lets a caller supply another factory; every GetMulti overload below passes
				' EntityFactoryToUse on to the DAO, so this factory decides which entity objects
				' are created on load.
				MyBase.New(entityFactoryToUse)
			End Sub

			''' <summary>CTor</summary>
			Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext) 
				' Deserialization constructor required by the Serializable attribute; the base
				' class restores the saved state from info.
				MyBase.New(info, context)
			End Sub
		
		#End Region
		
		#Region "Custom Methods"

	
	
		''' <summary>
		''' Loads the cash accounts related to accountInstance with no extra filter, using the
		''' collection's own limit and sort clauses and page values of 0.
		''' </summary>
		Public Function GetMultiManyToOne(accountInstance As IEntity) As Boolean
			Return GetMultiManyToOne(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>
		''' Same as the one-argument form, but Filter is also passed through to the full overload.
		''' </summary>
		Public Function GetMultiManyToOne(accountInstance As IEntity, Filter As IPredicateExpression) As Boolean
			Return GetMultiManyToOne(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function

		''' <summary>
		''' Lets the caller override the row limit and sort order; the page number and page size are
		''' still passed as 0.
		''' </summary>
		Public Function GetMultiManyToOne(accountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression) As Boolean
			Return GetMultiManyToOne(accountInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>
		''' Loads cash accounts on the many side of a relation to accountInstance; if
		''' accountInstance is Nothing it falls back to an ordinary filtered fetch.
		''' </summary>
		Public Overridable Function GetMultiManyToOne(accountInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim selectFilter As Boolean = False
			' Because selectFilter starts as False, it ends up True exactly when accountInstance
			' is set; for example, a call with Nothing leaves it False and takes the branch below.
			selectFilter = selectFilter OrElse accountInstance IsNot Nothing
			If Not selectFilter Then
				' Fallback path: the base GetMulti runs with Filter alone and Nothing in the
				' fourth argument, so no related entity takes part in the query and the clear
				' below is not reached from here.
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' Without this clear, loaded rows would be added to whatever the collection already
			' held; setting SuppressClearInGetMulti lets results from several calls pile up.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' A new DAO is created on each call; no DAO instance is kept in a field of this
			' collection.
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The DAO receives this collection as the target to fill, and both Filter and
			' accountInstance, so the two restrictions are applied together; its Boolean result is
			' returned unchanged.
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, accountInstance, pageNumber, pageSize)
		End Function
	
		''' <summary>
		''' Deletes through the DAO by accountInstance alone; the count the DAO returns is returned
		''' unchanged and nothing is removed from this in-memory collection.
		''' </summary>
		Public Function DeleteMultiManyToOne(accountInstance As IEntity) As Integer
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' Runs in Me.Transaction, so the delete joins any transaction the collection is
			' enlisted in.
			Return dao.DeleteMulti(Me.Transaction, accountInstance)
		End Function
		
		''' <summary>
		''' entityWithNewValues supplies the field values to write to the rows selected by
		''' accountInstance; the DAO's Integer result is returned unchanged.
		''' </summary>
		Public Function UpdateMultiManyToOne(entityWithNewValues As CashAccountEntity, accountInstance As IEntity) As Integer
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The collection's contents are neither refreshed nor changed after the update, so
			' loaded entities may hold the old values until they are fetched again.
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, accountInstance)
		End Function

		''' <summary>
		''' Loads cash accounts linked to accountChequeInstance through withdrawal records, using
		''' the collection's default limit and sorting and page values of 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Takes an explicit limit and sort order while still passing 0 for page number and page
		''' size.
		''' </summary>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paged form for the withdrawal relation: it clears unless suppressed, then has the DAO
		''' fill this collection.
		''' </summary>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' The factory from EntityFactoryToUse is passed on, so a factory given to the
			' constructor also controls the entities created by these many-to-many loads.
			Return dao.GetMultiUsingAccountChequeCollectionViaWithdrawal(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
		End Function
		
		''' <summary>
		''' Prefetch form: keeps the default limit and sort clauses and has no paging parameters.
		''' </summary>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Unlike the paged overload, this one hands prefetchPathToUse to the DAO instead of page
		''' values, so related entities can be loaded together with the cash accounts.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' This is a different DAO overload from the paged one; the prefetch path takes the
			' place of pageNumber and pageSize.
			Return dao.GetMultiUsingAccountChequeCollectionViaWithdrawal(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
		End Function
		''' <summary>
		''' Loads cash accounts linked to accountChequeInstance through customer payment vouchers,
		''' with default limit, sorting and page values of 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paged loader for the customer payment voucher relation; the clear rule and the DAO call
		''' follow the withdrawal version, with a different DAO method.
		''' </summary>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			Return dao.GetMultiUsingAccountChequeCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
		End Function
		
		''' <summary>
		''' Passes the collection's default limit and sorting together with the prefetch path.
		''' </summary>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Prefetch-based loader for the customer payment voucher relation; it is Overridable, so a
		''' subclass can change how this relation is loaded.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			Return dao.GetMultiUsingAccountChequeCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
		End Function
		''' <summary>
		''' Loads cash accounts linked to accountChequeInstance through employee payment vouchers,
		''' with default limit, sorting and page values of 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paged loader for the employee payment voucher relation, which the shorter overloads call
		''' with 0 and 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			Return dao.GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
		End Function
		
		''' <summary>
		''' Uses the default limit and sorting and adds a prefetch path.
		''' </summary>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Prefetch-based loader for employee payment vouchers; it clears unless suppressed, then
		''' fills through the DAO.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			Return dao.GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
		End Function
		''' <summary>
		''' Loads cash accounts linked to accountChequeInstance through miscellaneous payments, with
		''' default limit, sorting and page values of 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paged loader for the miscellaneous payment relation.
		''' </summary>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			Return dao.GetMultiUsingAccountChequeCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
		End Function
		
		''' <summary>
		''' Uses the default limit and sorting and adds a prefetch path.
		''' </summary>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Prefetch-based loader for miscellaneous payments, with the same clear-then-fill order as
		''' the other relations.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			Return dao.GetMultiUsingAccountChequeCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
		End Function
		''' <summary>
		''' Loads cash accounts linked to accountChequeInstance through vendor payment vouchers,
		''' with default limit, sorting and page values of 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(accountChequeInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paged loader for the vendor payment voucher relation.
		''' </summary>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			Return dao.GetMultiUsingAccountChequeCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
		End Function
		
		''' <summary>
		''' Uses the default limit and sorting and adds a prefetch path.
		''' </summary>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(accountChequeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Prefetch-based loader for vendor payment vouchers.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			Return dao.GetMultiUsingAccountChequeCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
		End Function
		''' <summary>
		''' Loads cash accounts linked to accountChequeInstance through employee salary details,
		''' with default limit, sorting and page values of 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paged loader for the employee salary detail relation.
		''' </summary>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			Return dao.GetMultiUsingAccountChequeCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
		End Function
		
		''' <summary>
		''' Uses the default limit and sorting and adds a prefetch path.
		''' </summary>
		Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Prefetch-based loader for employee salary details.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			Return dao.GetMultiUsingAccountChequeCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
		End Function
		''' <summary>
		''' Loads cash accounts linked to a bank, not an account cheque, through miscellaneous
		''' revenue records, with default limit, sorting and page values of 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(bankInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(bankInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		Public Function GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(bankInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>
		''' Paged loader for the bank and miscellaneous revenue relation; bankInstance takes the
		''' place that accountChequeInstance has in the loaders above.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(bankInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			' Only the related instance and the DAO method differ from the cheque-based loaders;
			' the transaction, target collection and factory are passed the same way.
			Return dao.GetMultiUsingBankCollectionViaMiscellaneousRevenue(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, pageNumber, pageSize)
		End Function
		
		''' <summary>
		''' Uses the default limit and sorting and adds a prefetch path.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(bankInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(bankInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>
		''' Prefetch-based loader for the bank and miscellaneous revenue relation.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(bankInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As CashAccountDAO = DAOFactory.CreateCashAccountDAO()
			Return dao.GetMultiUsingBankCollectionViaMiscellaneousRevenue(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, prefetchPathToUse)
		End Function
		''' <summary>
		''' Loads cash accounts linked to bankInstance through customer receipt vouchers, using the
		''' collection's default limit and sorting and page values of 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>
		''' Takes an explicit limit and sort order and passes page number 0 and page size 0 to the
		''' five-argument overload.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingBankCollectionViaCustomerReceiptVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function


		#End Region
		
	End Class
End Namespace
