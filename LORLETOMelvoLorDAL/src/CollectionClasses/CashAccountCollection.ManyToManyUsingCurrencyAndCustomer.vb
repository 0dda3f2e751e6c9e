Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace CollectionClasses
Partial Public Class CashAccountCollection
	Inherits EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.CashAccountEntity)

#Region "Custom CollectionBase code"

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'MiscellaneousPayment' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' The collection is cleared before the DAO call. If the fetch throws, the earlier contents
		' are already gone and the collection is left empty. Setting SuppressClearInGetMulti skips
		' the clear, and the fetched cash accounts are then added to whatever the collection
		' already holds.
		If Not SuppressClearInGetMulti Then
			Me.Clear()
		End If
		' A DAO is obtained from DAOFactory on every call and none is kept in a field, so these
		' methods carry no DAO state from one fetch to the next.
		Dim dao as DaoClasses.CashAccountDAO = DAOFactory.CreateCashAccountDAO()
		' Me is passed as the target, so the DAO fills this same instance. The Boolean returned is
		' the DAO's result, passed through unchanged. The collection's Transaction and
		' EntityFactoryToUse are read at call time, so changing either property before a fetch
		' changes what that fetch is given.
		Return dao.GetMultiUsingCurrencyCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'BankDepositCash' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaBankDepositCash(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean		
		' This shortest overload reads MaxNumberOfItemsToReturn and SortClauses from the
		' collection at the moment of the call, not when the collection was built. It then routes
		' to the paged overload with page number and page size both zero, which LLBLGen reads as
		' no paging.
		Return Me.GetMultiManyToManyUsingCurrencyCollectionViaBankDepositCash(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'BankDepositCash' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaBankDepositCash(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean		
		' Here the limit and sort come from the caller, but paging is still fixed at zero. The two
		' zeros select the five-argument overload, not the prefetch one.
		Return Me.GetMultiManyToManyUsingCurrencyCollectionViaBankDepositCash(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'BankDepositCash' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaBankDepositCash(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean		
		' The paged overload is not Overridable. The default overload and the limit-and-sort
		' overload both end up here, so they keep this behaviour even in a derived class that
		' overrides the prefetch overload below.
		If Not SuppressClearInGetMulti Then
			Me.Clear()
		End If
		Dim dao as DaoClasses.CashAccountDAO = DAOFactory.CreateCashAccountDAO()
		' Paging and prefetching take separate paths. This call passes a page number and page size
		' but no prefetch path, and the prefetch overloads pass no page values, so no single call
		' here can both page and prefetch.
		Return dao.GetMultiUsingCurrencyCollectionViaBankDepositCash(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'BankDepositCash' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaBankDepositCash(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean		
		' This call goes through Me to the Overridable four-argument overload. An override in a
		' derived class therefore also applies to this two-argument form, but not to the default
		' or paged forms.
		Return Me.GetMultiManyToManyUsingCurrencyCollectionViaBankDepositCash(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'BankDepositCash' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaBankDepositCash(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' currencyInstance is typed as IEntity, so the compiler accepts any entity here. Making
		' sure it is a Currency is left to the caller and to the DAO, not checked in this method.
		If Not SuppressClearInGetMulti Then
			Me.Clear()
		End If
		Dim dao as DaoClasses.CashAccountDAO = DAOFactory.CreateCashAccountDAO()
		' prefetchPathToUse is handed to the DAO as given. When a caller supplies only a prefetch
		' path, the limit and sort come from the collection's current properties.
		Return dao.GetMultiUsingCurrencyCollectionViaBankDepositCash(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'EmployeeSalaryDetail' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean		
		' Loads the cash accounts reached from the currency through EmployeeSalaryDetail. The
		' defaults are read from the collection, and paging is zero, as in the BankDepositCash
		' overloads.
		Return Me.GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'EmployeeSalaryDetail' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean		
		Return Me.GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'EmployeeSalaryDetail' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean		
		' Clearing before the fetch also means a page request with SuppressClearInGetMulti left
		' false replaces earlier pages rather than adding to them. Collecting several pages in one
		' collection requires setting the suppress flag first.
		If Not SuppressClearInGetMulti Then
			Me.Clear()
		End If
		Dim dao as DaoClasses.CashAccountDAO = DAOFactory.CreateCashAccountDAO()
		' pageNumber and pageSize are Integer while maxNumberOfItemsToReturn is Int64. All three
		' are forwarded without any range check here.
		Return dao.GetMultiUsingCurrencyCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'EmployeeSalaryDetail' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean		
		Return Me.GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'EmployeeSalaryDetail' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' This is the only Overridable method for EmployeeSalaryDetail. Overriding it affects the
		' prefetch overloads but not the default, limit-and-sort or paged ones.
		If Not SuppressClearInGetMulti Then
			Me.Clear()
		End If
		Dim dao as DaoClasses.CashAccountDAO = DAOFactory.CreateCashAccountDAO()
		Return dao.GetMultiUsingCurrencyCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'EmployeePaymentVoucher' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean		
		' The EmployeePaymentVoucher overloads mirror the BankDepositCash set. The defaults come
		' from the collection and paging is zero.
		Return Me.GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'EmployeePaymentVoucher' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean		
		Return Me.GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'EmployeePaymentVoucher' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean		
		' Same clear-first rule. An exception from the DAO after this point leaves the collection
		' empty unless clearing is suppressed.
		If Not SuppressClearInGetMulti Then
			Me.Clear()
		End If
		Dim dao as DaoClasses.CashAccountDAO = DAOFactory.CreateCashAccountDAO()
		Return dao.GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'EmployeePaymentVoucher' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean		
		' Uses the collection's current limit and sort together with the caller's prefetch path.
		' The call ends in the Overridable overload below.
		Return Me.GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'EmployeePaymentVoucher' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		If Not SuppressClearInGetMulti Then
			Me.Clear()
		End If
		Dim dao as DaoClasses.CashAccountDAO = DAOFactory.CreateCashAccountDAO()
		' The DAO call differs from the other currency relations only in the method it picks. The
		' argument order is the same: transaction, target collection, limit, sort, factory,
		' related entity, then prefetch path.
		Return dao.GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'MiscellaneousRevenue' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean		
		' The MiscellaneousRevenue overloads follow the same routing. The one-argument form goes
		' to the paged overload with zeros, and the two-argument prefetch form goes to the
		' Overridable overload.
		Return Me.GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'MiscellaneousRevenue' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean		
		Return Me.GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'MiscellaneousRevenue' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean		
		' With SuppressClearInGetMulti true, the revenue results are added to any cash accounts
		' already loaded by another relation. Nothing in this method removes entities that appear
		' in both.
		If Not SuppressClearInGetMulti Then
			Me.Clear()
		End If
		Dim dao as DaoClasses.CashAccountDAO = DAOFactory.CreateCashAccountDAO()
		Return dao.GetMultiUsingCurrencyCollectionViaMiscellaneousRevenue(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'MiscellaneousRevenue' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean		
		Return Me.GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'MiscellaneousRevenue' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousRevenue(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Overriding this method changes only the prefetch path for MiscellaneousRevenue. The
		' paged overloads call the DAO directly.
		If Not SuppressClearInGetMulti Then
			Me.Clear()
		End If
		Dim dao as DaoClasses.CashAccountDAO = DAOFactory.CreateCashAccountDAO()
		Return dao.GetMultiUsingCurrencyCollectionViaMiscellaneousRevenue(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerReceiptVoucher' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean		
		' CustomerReceiptVoucher appears here with Currency as the related entity and again
		' further down with Customer. The Currency or Customer part of the method name, not the
		' relation name, decides what kind of entity must be passed.
		Return Me.GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerReceiptVoucher' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean		
		Return Me.GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerReceiptVoucher' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean		
		' Same clear-first rule as the other paged overloads. The page values are forwarded
		' exactly as given.
		If Not SuppressClearInGetMulti Then
			Me.Clear()
		End If
		Dim dao as DaoClasses.CashAccountDAO = DAOFactory.CreateCashAccountDAO()
		Return dao.GetMultiUsingCurrencyCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerReceiptVoucher' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean		
		Return Me.GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerReceiptVoucher' to 'Currency'.</summary>
	''' <param name="currencyInstance">The Currency instance to use for the relation between the instances to load.</param>
	Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Only this prefetch form is Overridable for the currency side of CustomerReceiptVoucher.
		' The customer side further down has its own, separate methods.
		If Not SuppressClearInGetMulti Then
			Me.Clear()
		End If
		Dim dao as DaoClasses.CashAccountDAO = DAOFactory.CreateCashAccountDAO()
		Return dao.GetMultiUsingCurrencyCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerPaymentVoucher' to 'Customer'.</summary>
	''' <param name="customerInstance">The Customer instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean		
		' The customer overloads have the same shape as the currency ones, but the related entity
		' arrives as customerInstance. It is still typed IEntity, so passing a Currency entity
		' here compiles.
		Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerPaymentVoucher' to 'Customer'.</summary>
	''' <param name="customerInstance">The Customer instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean		
		Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerPaymentVoucher' to 'Customer'.</summary>
	''' <param name="customerInstance">The Customer instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean		
		' Clearing happens before the customer fetch just as before the currency fetches. Mixing
		' customer and currency results in one collection requires SuppressClearInGetMulti to be
		' true for every load after the first.
		If Not SuppressClearInGetMulti Then
			Me.Clear()
		End If
		Dim dao as DaoClasses.CashAccountDAO = DAOFactory.CreateCashAccountDAO()
		Return dao.GetMultiUsingCustomerCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerPaymentVoucher' to 'Customer'.</summary>
	''' <param name="customerInstance">The Customer instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean		
		Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerPaymentVoucher' to 'Customer'.</summary>
	''' <param name="customerInstance">The Customer instance to use for the relation between the instances to load.</param>
	Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' This is the Overridable entry point for CustomerPaymentVoucher prefetch loads. The
		' two-argument prefetch overload above reaches it through Me.
		If Not SuppressClearInGetMulti Then
			Me.Clear()
		End If
		Dim dao as DaoClasses.CashAccountDAO = DAOFactory.CreateCashAccountDAO()
		Return dao.GetMultiUsingCustomerCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerAssetSale' to 'Customer'.</summary>
	''' <param name="customerInstance">The Customer instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean		
		' The CustomerAssetSale overloads read the limit and sort from the collection and fix
		' paging at zero. A caller that wants paging must use the five-argument form.
		Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerAssetSale' to 'Customer'.</summary>
	''' <param name="customerInstance">The Customer instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean		
		Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerAssetSale' to 'Customer'.</summary>
	''' <param name="customerInstance">The Customer instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean		
		' The page values pass straight through to the DAO. This method does no range check and no
		' zero check on them.
		If Not SuppressClearInGetMulti Then
			Me.Clear()
		End If
		Dim dao as DaoClasses.CashAccountDAO = DAOFactory.CreateCashAccountDAO()
		Return dao.GetMultiUsingCustomerCollectionViaCustomerAssetSale(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerAssetSale' to 'Customer'.</summary>
	''' <param name="customerInstance">The Customer instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean		
		Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerAssetSale' to 'Customer'.</summary>
	''' <param name="customerInstance">The Customer instance to use for the relation between the instances to load.</param>
	Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerAssetSale(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Overriding this method affects prefetch loads via CustomerAssetSale only. Default and
		' paged loads still go through the non-overridable paged overload.
		If Not SuppressClearInGetMulti Then
			Me.Clear()
		End If
		Dim dao as DaoClasses.CashAccountDAO = DAOFactory.CreateCashAccountDAO()
		Return dao.GetMultiUsingCustomerCollectionViaCustomerAssetSale(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerSale' to 'Customer'.</summary>
	''' <param name="customerInstance">The Customer instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean		
		' The CustomerSale overloads follow the same routing. The defaults are read from the
		' collection when the call is made.
		Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerSale' to 'Customer'.</summary>
	''' <param name="customerInstance">The Customer instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean		
		Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerSale' to 'Customer'.</summary>
	''' <param name="customerInstance">The Customer instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean		
		' Same clear-first rule, applied before the DAO is created. A failure in DAOFactory also
		' leaves the collection cleared.
		If Not SuppressClearInGetMulti Then
			Me.Clear()
		End If
		Dim dao as DaoClasses.CashAccountDAO = DAOFactory.CreateCashAccountDAO()
		Return dao.GetMultiUsingCustomerCollectionViaCustomerSale(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerSale' to 'Customer'.</summary>
	''' <param name="customerInstance">The Customer instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean		
		Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerSale' to 'Customer'.</summary>
	''' <param name="customerInstance">The Customer instance to use for the relation between the instances to load.</param>
	Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerSale(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' This is the only Overridable method for CustomerSale. Its two-argument prefetch overload
		' calls it through Me.
		If Not SuppressClearInGetMulti Then
			Me.Clear()
		End If
		Dim dao as DaoClasses.CashAccountDAO = DAOFactory.CreateCashAccountDAO()
		Return dao.GetMultiUsingCustomerCollectionViaCustomerSale(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerReceiptVoucher' to 'Customer'.</summary>
	''' <param name="customerInstance">The Customer instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean		
		' This overload filters by the Customer end of CustomerReceiptVoucher, whereas the earlier
		' CustomerReceiptVoucher methods filter by the Currency end. Both use the same clear-first
		' and default-forwarding rules.
		Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(customerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerReceiptVoucher' to 'Customer'.</summary>
	''' <param name="customerInstance">The Customer instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean		
		' The limit and sort are taken from the caller while paging stays at zero. The call
		' resolves to the five-argument overload below.
		Return Me.GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function

	''' <summary>Retrieves in this CollectionInstance all CashAccountEntity instances which are related via 'CustomerReceiptVoucher' to 'Customer'.</summary>
	''' <param name="customerInstance">The Customer instance to use for the relation between the instances to load.</param>
	Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerReceiptVoucher(ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As System.Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean		
		' With SuppressClearInGetMulti true, loading by currency and then by customer gathers both
		' result sets in this one collection. Nothing here removes entities that appear in both.
		If Not SuppressClearInGetMulti Then
			Me.Clear()
		End If
		Dim dao as DaoClasses.CashAccountDAO = DAOFactory.CreateCashAccountDAO()
		' The return value is the DAO's Boolean, unchanged. Me is filled in place, so callers read
		' the loaded cash accounts from this collection rather than from the result.
		Return dao.GetMultiUsingCustomerCollectionViaCustomerReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
	End Function


#End Region

End Class
End Namespace
