Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace CollectionClasses
''' <summary>
''' The class is serializable, so it has a protected deserialization constructor below. It must stay
''' for the base class to rebuild the collection.
''' </summary>
<Serializable()> _
Public Class EmployeePurposeCollection
	Inherits SD.LLBLGen.Pro.ORMSupportClasses.EntityCollectionBase(Of EmployeePurposeEntity)

	''' <summary>
	''' The default constructor always uses EmployeePurposeEntityFactory. Every entity the fetch
	''' methods create is then an EmployeePurposeEntity.
	''' </summary>
	Public Sub New()
		MyBase.New(New EmployeePurposeEntityFactory)
	End Sub
	
	''' <summary>
	''' The initial entities are added after the factory is set. The factory only affects entities
	''' created later by fetches, not the ones passed in.
	''' </summary>
	Public Sub New(ByVal initialContents As IList(Of EmployeePurposeEntity))
		MyBase.New(New EmployeePurposeEntityFactory)
		' Adds the given entities as they are. No query runs here, so they are not checked against
		' the database.
		Me.AddRange(initialContents)
	End Sub

	''' <summary>
	''' The factory given here becomes EntityFactoryToUse. Every GetMulti call in this class builds
	''' its results with it.
	''' </summary>
	Public Sub New(ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
		MyBase.new(entityFactoryToUse)
	End Sub

	''' <summary>
	''' Deserialization constructor. Its signature must match what the serialization runtime calls
	''' for ISerializable types, or deserialization fails.
	''' </summary>
	Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
		MyBase.New(info, context)
	End Sub

#Region "Custom Methods"

	' __LLBLGENPRO_USER_CODE_REGION_START CustomMethods
	' __LLBLGENPRO_USER_CODE_REGION_END

#End Region


#Region "Related Entity collection GetMulti Routines"
	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects related to the passed in AccountEntity object</summary>
	''' <param name="accountInstance">The AccountEntity object for which the related entities have to be retrieved</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToOne(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		' Filter is Nothing and pageNumber and pageSize are both 0, so this requests the full
		' unpaged result, limited only by the collection's own MaxNumberOfItemsToReturn and
		' SortClauses.
		return GetMultiManyToOne(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, nothing, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects related to the passed in AccountEntity object</summary>
	''' <param name="accountInstance">The AccountEntity object for which the related entities have to be retrieved</param>
	''' <param name="Filter">Extra filter to limit the resultset.</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToOne(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
		' Same as the one-argument form, but the extra filter narrows the account-related rows.
		' With a null account it becomes the only restriction.
		return GetMultiManyToOne(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects related to the passed in AccountEntity object</summary>
	''' <param name="accountInstance">The AccountEntity object for which the related entities have to be retrieved</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="Filter">Extra filter to limit the resultset.</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToOne(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
		' Caller-chosen limit and sort, but paging is still switched off by the two zeros.
		return GetMultiManyToOne(accountInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects related to the passed in AccountEntity object</summary>
	''' <param name="accountInstance">The AccountEntity object for which the related entities have to be retrieved</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="pageNumber">Page number of the dataset to return, only useful in combination with pageSize</param>
	''' <param name="pageSize">Page size of the dataset to return, only useful in combination with pageNumber</param>
	''' <param name="Filter">Extra filter to limit the resultset.</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Overridable Function GetMultiManyToOne(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

		' Declared before the null check, but only created on the account path. The fallback path
		' uses the base GetMulti and never touches this DAO.
		Dim dao as EmployeePurposeDAO

		' Starts false and is OR-ed with one condition per related side. With a single account
		' relation, the flag is true exactly when accountInstance is not Nothing.
		Dim shouldProcess as Boolean = false

		' The manyToOne filter is applied only when an account is given. With accountInstance
		' Nothing, the method does not return an empty result. It falls through to a plain fetch
		' driven by Filter alone.
		shouldProcess = shouldProcess OR Not (accountInstance Is Nothing)

		' Early exit for the null-account case. Clear and the account-specific DAO query below
		' only run when an account was given.
		If Not shouldProcess Then
			' Null-account fallback. Rows are chosen only by Filter, MaxNumberOfItemsToReturn,
			' sort and paging. Example: the one-argument overload passes Filter as Nothing, so a
			' null account loads every row up to the item limit. Clearing is left to the base
			' GetMulti here, because the Clear below is never reached.
			Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
		End If

		' With SuppressClearInGetMulti set, the account fetch adds to what is already loaded
		' instead of replacing it. Callers merging several fetches rely on this.
		If not me.SuppressClearInGetMulti Then
			' Clear runs only on the account path. The fallback path above returns before reaching
			' it.
			Me.Clear()
		End If

		' A fresh DAO is made for each fetch, so no query state survives between calls.
		dao = DAOFactory.CreateEmployeePurposeDAO()
		' Passes Me as the destination, so the DAO fills this collection in place. The Boolean
		' result comes from the DAO, and rows are built with EntityFactoryToUse, which may be a
		' custom factory from the constructor.
		return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, accountInstance, pageNumber, pageSize)

	End Function

	''' <summary>Deletes all related entities in the database of collected EmployeePurposeEntity objects related to the passed in AccountEntity object</summary>
	''' <param name="accountInstance">The AccountEntity object for which all the related entities have to be deleted</param>
	''' <remarks>Executes a set action</remarks>
	Public Function DeleteMultiManyToOne(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
		' Deletes directly in the database through the DAO. Entities already loaded in this
		' collection are not removed or marked. After the call, the in-memory list can still hold
		' rows that no longer exist.
		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		' Runs inside Me.Transaction, so the delete is rolled back together with that transaction.
		' The Integer comes straight from the DAO's DeleteMulti.
		return dao.DeleteMulti(Me.Transaction, accountInstance)
	End Function

	''' <summary>Updates in the database all EmployeePurposeEntity objects related to the passed in accountInstance based on the passed entity "entityWithNewValues"</summary>
	''' <param name="entityWithNewValues">Entity with fields set which should be updated on the entities in the database related to the passed accountInstance</param>
	''' <param name="accountInstance">the accountInstance for which the related entities have to be updated</param>
	''' <remarks>Executes a set action</remarks>
	Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As EmployeePurposeEntity, ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
		' Set-based update in the database. Loaded entities in this collection are not refreshed,
		' so their field values can differ from the stored rows afterwards.
		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		' The new-values entity is passed first and the transaction second, unlike DeleteMulti
		' where the transaction comes first. Keep this argument order if the call is edited.
		return dao.UpdateMulti(entityWithNewValues, Me.Transaction, accountInstance)
	End Function

	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in account cheque entity</summary>
	''' <param name="accountChequeInstance">Account cheque entity on the other side of the relation</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		' m:n fetch through EmployeePaymentVoucher from the account cheque side. This overload has
		' no filter argument, and pageNumber and pageSize of 0 disable paging.
		return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in account cheque entity</summary>
	''' <param name="accountChequeInstance">Account cheque entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		' Explicit limit and sort, still unpaged. There is no way to add a filter in this
		' relation's overloads.
		return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in account cheque entity</summary>
	''' <param name="accountChequeInstance">Account cheque entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="pageNumber">Page number of the dataset to return, only useful in combination with pageSize</param>
	''' <param name="pageSize">Page size of the dataset to return, only useful in combination with pageNumber</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Clear runs before the fetch. If the DAO call then throws, the earlier contents are
		' already gone and the collection stays empty. Set SuppressClearInGetMulti to keep the old
		' items; the fetched rows are then added to them.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		' Target collection, transaction and factory are passed the same way as in the many-to-one
		' fetch. Only the join path through EmployeePaymentVoucher differs.
		return dao.GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in account cheque entity</summary>
	''' <param name="accountChequeInstance">Account cheque entity on the other side of the relation</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' The prefetch overloads take no page arguments, so a prefetch path and paging cannot be
		' combined through this class.
		return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in account cheque entity</summary>
	''' <param name="accountChequeInstance">Account cheque entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Same clear-before-fetch rule as the paged form. A failing prefetch query still leaves
		' the collection cleared.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		' The prefetch path is handed to the DAO, which loads the related graph together with the
		' main rows in the same transaction.
		return dao.GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in bank entity</summary>
	''' <param name="bankInstance">Bank entity on the other side of the relation</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(ByVal bankInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		' Bank-side m:n fetch through EmployeeReceiptVoucher, the receipt side rather than the
		' payment side. Unpaged, with the collection's own limit and sort.
		return GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in bank entity</summary>
	''' <param name="bankInstance">Bank entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(ByVal bankInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		' Caller limit and sort, paging off.
		return GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in bank entity</summary>
	''' <param name="bankInstance">Bank entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="pageNumber">Page number of the dataset to return, only useful in combination with pageSize</param>
	''' <param name="pageSize">Page size of the dataset to return, only useful in combination with pageNumber</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(ByVal bankInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Old items are dropped unless SuppressClearInGetMulti is set. There is no null check on
		' bankInstance.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		' Joins via EmployeeReceiptVoucher, so purposes used only on payment vouchers are not
		' returned for a bank.
		return dao.GetMultiUsingBankCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, pageNumber, pageSize)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in bank entity</summary>
	''' <param name="bankInstance">Bank entity on the other side of the relation</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(ByVal bankInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Prefetch form; it uses the collection's MaxNumberOfItemsToReturn and SortClauses and
		' cannot page.
		return GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in bank entity</summary>
	''' <param name="bankInstance">Bank entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Overridable Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(ByVal bankInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Clearing happens before the query, so a failed prefetch fetch leaves the collection
		' empty.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		return dao.GetMultiUsingBankCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in bank account entity</summary>
	''' <param name="bankAccountInstance">Bank account entity on the other side of the relation</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		' Bank account reached through EmployeeReceiptVoucher. The payment-voucher path for the
		' same bank account is a separate method set below.
		return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in bank account entity</summary>
	''' <param name="bankAccountInstance">Bank account entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		' Explicit limit and sort; the two zeros turn paging off.
		return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in bank account entity</summary>
	''' <param name="bankAccountInstance">Bank account entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="pageNumber">Page number of the dataset to return, only useful in combination with pageSize</param>
	''' <param name="pageSize">Page size of the dataset to return, only useful in combination with pageNumber</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Clear first unless suppressed. bankAccountInstance is not checked for Nothing here.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		' Receipt-voucher join only; payment vouchers for this bank account are not included.
		return dao.GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in bank account entity</summary>
	''' <param name="bankAccountInstance">Bank account entity on the other side of the relation</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Prefetch form, no paging, collection defaults for limit and sort.
		return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in bank account entity</summary>
	''' <param name="bankAccountInstance">Bank account entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' The same clear-before-fetch ordering applies to the prefetch path.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		return dao.GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in bank account entity</summary>
	''' <param name="bankAccountInstance">Bank account entity on the other side of the relation</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		' Bank account reached through EmployeePaymentVoucher. The results can differ from the
		' receipt-voucher variant for the same bank account.
		return GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in bank account entity</summary>
	''' <param name="bankAccountInstance">Bank account entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		' Caller limit and sort, unpaged.
		return GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in bank account entity</summary>
	''' <param name="bankAccountInstance">Bank account entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="pageNumber">Page number of the dataset to return, only useful in combination with pageSize</param>
	''' <param name="pageSize">Page size of the dataset to return, only useful in combination with pageNumber</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Drops loaded items first unless SuppressClearInGetMulti is set.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		' Payment-voucher join only.
		return dao.GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in bank account entity</summary>
	''' <param name="bankAccountInstance">Bank account entity on the other side of the relation</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Prefetch form, no paging.
		return GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in bank account entity</summary>
	''' <param name="bankAccountInstance">Bank account entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Clear before the query also applies on this prefetch path.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		return dao.GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in cash account entity</summary>
	''' <param name="cashAccountInstance">Cash account entity on the other side of the relation</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		' Cash account reached through EmployeeReceiptVoucher; unpaged with collection defaults.
		return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in cash account entity</summary>
	''' <param name="cashAccountInstance">Cash account entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		' Caller limit and sort, paging off.
		return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in cash account entity</summary>
	''' <param name="cashAccountInstance">Cash account entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="pageNumber">Page number of the dataset to return, only useful in combination with pageSize</param>
	''' <param name="pageSize">Page size of the dataset to return, only useful in combination with pageNumber</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Clear first unless suppressed. There is no null check on cashAccountInstance.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		' Receipt-voucher join; cash-account payments are covered by the PaymentVoucher variant.
		return dao.GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in cash account entity</summary>
	''' <param name="cashAccountInstance">Cash account entity on the other side of the relation</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Prefetch form, no paging.
		return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in cash account entity</summary>
	''' <param name="cashAccountInstance">Cash account entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Old contents are lost before the query runs, even if it fails.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		return dao.GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in cash account entity</summary>
	''' <param name="cashAccountInstance">Cash account entity on the other side of the relation</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		' Cash account reached through EmployeePaymentVoucher; unpaged with collection defaults.
		return GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in cash account entity</summary>
	''' <param name="cashAccountInstance">Cash account entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		' Caller limit and sort, paging off.
		return GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in cash account entity</summary>
	''' <param name="cashAccountInstance">Cash account entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="pageNumber">Page number of the dataset to return, only useful in combination with pageSize</param>
	''' <param name="pageSize">Page size of the dataset to return, only useful in combination with pageNumber</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Clear first unless suppressed.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		' Payment-voucher join only.
		return dao.GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in cash account entity</summary>
	''' <param name="cashAccountInstance">Cash account entity on the other side of the relation</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Prefetch form, no paging.
		return GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in cash account entity</summary>
	''' <param name="cashAccountInstance">Cash account entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Clear happens before the prefetch query.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		return dao.GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in currency entity</summary>
	''' <param name="currencyInstance">Currency entity on the other side of the relation</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		' Currency reached through EmployeePaymentVoucher; unpaged with collection defaults.
		return GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in currency entity</summary>
	''' <param name="currencyInstance">Currency entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		' Caller limit and sort, paging off.
		return GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in currency entity</summary>
	''' <param name="currencyInstance">Currency entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="pageNumber">Page number of the dataset to return, only useful in combination with pageSize</param>
	''' <param name="pageSize">Page size of the dataset to return, only useful in combination with pageNumber</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Clear first unless suppressed. There is no null check on currencyInstance.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		' Payment-voucher join; the receipt side uses its own method set below.
		return dao.GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in currency entity</summary>
	''' <param name="currencyInstance">Currency entity on the other side of the relation</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Prefetch form, no paging.
		return GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in currency entity</summary>
	''' <param name="currencyInstance">Currency entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Clear happens before the prefetch query.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		return dao.GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in currency entity</summary>
	''' <param name="currencyInstance">Currency entity on the other side of the relation</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		' Currency reached through EmployeeReceiptVoucher; unpaged with collection defaults.
		return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in currency entity</summary>
	''' <param name="currencyInstance">Currency entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		' Caller limit and sort, paging off.
		return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in currency entity</summary>
	''' <param name="currencyInstance">Currency entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="pageNumber">Page number of the dataset to return, only useful in combination with pageSize</param>
	''' <param name="pageSize">Page size of the dataset to return, only useful in combination with pageNumber</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Clear first unless suppressed.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		' Receipt-voucher join only.
		return dao.GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in currency entity</summary>
	''' <param name="currencyInstance">Currency entity on the other side of the relation</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Prefetch form, no paging.
		return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in currency entity</summary>
	''' <param name="currencyInstance">Currency entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeReceiptVoucher(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Clear happens before the prefetch query.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		return dao.GetMultiUsingCurrencyCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in employee entity</summary>
	''' <param name="employeeInstance">Employee entity on the other side of the relation</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		' Employee reached through EmployeePaymentVoucher; unpaged with collection defaults.
		return GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in employee entity</summary>
	''' <param name="employeeInstance">Employee entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		' Caller limit and sort, paging off.
		return GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in employee entity</summary>
	''' <param name="employeeInstance">Employee entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="pageNumber">Page number of the dataset to return, only useful in combination with pageSize</param>
	''' <param name="pageSize">Page size of the dataset to return, only useful in combination with pageNumber</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Clear first unless suppressed. There is no null check on employeeInstance.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		' Payment-voucher join; purposes seen only on this employee's receipt vouchers are not
		' returned.
		return dao.GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in employee entity</summary>
	''' <param name="employeeInstance">Employee entity on the other side of the relation</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Prefetch form, no paging.
		return GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in employee entity</summary>
	''' <param name="employeeInstance">Employee entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Clear happens before the prefetch query.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		return dao.GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in employee entity</summary>
	''' <param name="employeeInstance">Employee entity on the other side of the relation</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		' Employee reached through EmployeeReceiptVoucher; unpaged with collection defaults.
		return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in employee entity</summary>
	''' <param name="employeeInstance">Employee entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		' Caller limit and sort, paging off.
		return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in employee entity</summary>
	''' <param name="employeeInstance">Employee entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="pageNumber">Page number of the dataset to return, only useful in combination with pageSize</param>
	''' <param name="pageSize">Page size of the dataset to return, only useful in combination with pageNumber</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Clear first unless suppressed.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		' Receipt-voucher join only.
		return dao.GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in employee entity</summary>
	''' <param name="employeeInstance">Employee entity on the other side of the relation</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Prefetch form, no paging.
		return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(employeeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in employee entity</summary>
	''' <param name="employeeInstance">Employee entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeReceiptVoucher(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Clear happens before the prefetch query.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		return dao.GetMultiUsingEmployeeCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeInstance, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in payment type entity</summary>
	''' <param name="paymentTypeInstance">Payment type entity on the other side of the relation</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		' Payment type reached through EmployeeReceiptVoucher; unpaged with collection defaults.
		return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in payment type entity</summary>
	''' <param name="paymentTypeInstance">Payment type entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		' Caller limit and sort, paging off.
		return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in payment type entity</summary>
	''' <param name="paymentTypeInstance">Payment type entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="pageNumber">Page number of the dataset to return, only useful in combination with pageSize</param>
	''' <param name="pageSize">Page size of the dataset to return, only useful in combination with pageNumber</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Clear first unless suppressed. There is no null check on paymentTypeInstance.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		' Receipt-voucher join; the payment-voucher path is the next method set.
		return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in payment type entity</summary>
	''' <param name="paymentTypeInstance">Payment type entity on the other side of the relation</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Prefetch form, no paging.
		return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in payment type entity</summary>
	''' <param name="paymentTypeInstance">Payment type entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Clear happens before the prefetch query.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
	End Function

	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in payment type entity</summary>
	''' <param name="paymentTypeInstance">Payment type entity on the other side of the relation</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		' Payment type reached through EmployeePaymentVoucher; unpaged with collection defaults.
		return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in payment type entity</summary>
	''' <param name="paymentTypeInstance">Payment type entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		' Caller limit and sort, paging off.
		return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in payment type entity</summary>
	''' <param name="paymentTypeInstance">Payment type entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="pageNumber">Page number of the dataset to return, only useful in combination with pageSize</param>
	''' <param name="pageSize">Page size of the dataset to return, only useful in combination with pageNumber</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Clear first unless suppressed.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		' Payment-voucher join only.
		return dao.GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in payment type entity</summary>
	''' <param name="paymentTypeInstance">Payment type entity on the other side of the relation</param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Uses the currently set maxNumberOfItemsToReturn and SortClauses, contained in ("this") EntityCollection. Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Prefetch form, no paging.
		return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
	End Function


	''' <summary>Retrieves in this EmployeePurposeCollection all EmployeePurposeEntity objects which are related via a relation of type 'm:n' with the passed in payment type entity</summary>
	''' <param name="paymentTypeInstance">Payment type entity on the other side of the relation</param>
	''' <param name="maxNumberOfItemsToReturn">In DQE: The maximum amount of items to return with this retrieval query </param>
	''' <param name="sortClauses">In DQE: The order by specifications for the sorting of the resultset </param>
	''' <param name="prefetchPathToUse">The prefetch path to use for this query</param>
	''' <remarks>Any previously present EmployeePurposeEntity objects will be discarded.</remarks>
	Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Clear happens before the prefetch query.
		If Not Me.SuppressClearInGetMulti Then
			Me.Clear()
		End If

		Dim dao as EmployeePurposeDAO = DAOFactory.CreateEmployeePurposeDAO()
		' Last m:n fetch. Like the others, it fills Me with EntityFactoryToUse inside
		' Me.Transaction.
		return dao.GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
	End Function

#End Region


#Region "AsDataTable"
	''' <summary>Creates a new DataTable instance and fills it with the EmployeePurposeEntity objects found in the specified range using the passed in Predicate.</summary>
	''' <remarks>This method can be used for server side databinding</remarks>
	''' <param name="selectFilter">Predicate to use to find the range of EmployeePurposeEntity objects</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return</param>
	''' <param name="sortClauses">SortExpression object which defines the sort order of the entities in the resultset.</param>
	Public Shared Function GetMultiAsDataTable(selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) as DataTable
		' Shared method, so no collection instance is involved. There are no relations, and zero
		' page values mean the whole filtered range is returned.
		return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
	End Function


	''' <summary>Creates a new DataTable instance and fills it with the EmployeePurposeEntity objects found in the specified range using the passed in Predicate.</summary>
	''' <remarks>This method can be used for server side databinding</remarks>
	''' <param name="selectFilter">Predicate to use to find the range of EmployeePurposeEntity objects</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return</param>
	''' <param name="sortClauses">SortExpression object which defines the sort order of the entities in the resultset.</param>
	''' <param name="relations">RelationCollection with the relations to walk while creating this list</param>
	Public Shared Function GetMultiAsDataTable(selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, relations as SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection) as DataTable
		' Relations are walked for filtering, but paging stays off.
		return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
	End Function


	''' <summary>Creates a new DataTable instance and fills it with the EmployeePurposeEntity objects found in the specified range using the passed in Predicate.</summary>
	''' <remarks>This method can be used for server side databinding</remarks>
	''' <param name="selectFilter">Predicate to use to find the range of EmployeePurposeEntity objects</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return</param>
	''' <param name="sortClauses">SortExpression object which defines the sort order of the entities in the resultset.</param>
	''' <param name="relations">RelationCollection with the relations to walk while creating this list</param>
	''' <param name="pageNumber">Page number of the dataset to return, only useful in combination with pageSize</param>
	''' <param name="pageSize">Page size of the dataset to return, only useful in combination with pageNumber</param>
	Public Shared Function GetMultiAsDataTable(selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, relations as SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, pageNumber As Integer, pageSize As Integer) as DataTable
		' A Shared method cannot reach any collection's Transaction, and none is passed. This
		' query runs outside any transaction a caller holds on a collection.
		Dim dao as LORLETO.MelvoLor.DAL.DaoClasses.EmployeePurposeDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateEmployeePurposeDAO()
		' The DAO expects the limit and sort first and the filter third. That order differs from
		' this method's own parameter order, so keep the positions matched when editing.
		return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
	End Function
#End Region

#Region "DB aggregates"

	''' <summary>Retrieves a scalar value from the db using the entities which are part of the result of the definition of this collection.</summary>
	''' <param name="fieldIndex">The index of the field of which to retrieve a scalar</param>
	''' <param name="aggregateToApply">The aggregate function to apply to the specified field.</param>
	''' <returns>the scalar value as an object.</returns>
	Public Function GetScalar(ByVal fieldIndex As EmployeePurposeFieldIndex, aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) as Object
		' The in-memory contents of this collection are not passed to the DAO. With no filter, the
		' aggregate covers every EmployeePurpose row the query can reach, not just the items
		' loaded here.
		return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
	End Function


	''' <summary>Retrieves a scalar value from the db using the entities which are part of the result of the definition of this collection.</summary>
	''' <param name="fieldIndex">The index of the field of which to retrieve a scalar</param>
	''' <param name="expressionToExecute">An expression which should be executed on the server as the aggregate function.</param>
	''' <param name="aggregateToApply">The aggregate function to apply to the specified field.</param>
	''' <returns>the scalar value as an object.</returns>
	Public Function GetScalar(ByVal fieldIndex As EmployeePurposeFieldIndex, expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) as Object
		' Adds a server-side expression; with no filter the aggregate still spans all reachable
		' rows.
		return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
	End Function


	''' <summary>Retrieves a scalar value from the db using the entities which are part of the result of the definition of this collection.</summary>
	''' <param name="fieldIndex">The index of the field of which to retrieve a scalar</param>
	''' <param name="expressionToExecute">An expression which should be executed on the server as the aggregate function.</param>
	''' <param name="aggregateToApply">The aggregate function to apply to the specified field.</param>
	''' <param name="Filter">The filter to apply.</param>
	''' <returns>the scalar value as an object.</returns>
	Public Function GetScalar(ByVal fieldIndex As EmployeePurposeFieldIndex, expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) as Object
		' The filter is the only thing limiting which rows feed the aggregate.
		return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
	End Function


	''' <summary>Retrieves a scalar value from the db using the entities which are part of the result of the definition of this collection.</summary>
	''' <param name="fieldIndex">The index of the field of which to retrieve a scalar</param>
	''' <param name="expressionToExecute">An expression which should be executed on the server as the aggregate function.</param>
	''' <param name="aggregateToApply">The aggregate function to apply to the specified field.</param>
	''' <param name="Filter">The filter to apply.</param>
	''' <param name="groupByClause">The groupByClause of the query</param>
	''' <returns>the scalar value as an object.</returns>
	Public Function GetScalar(ByVal fieldIndex As EmployeePurposeFieldIndex, expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) as Object
		' Relations are passed as Nothing, so the filter and groupBy may only use EmployeePurpose
		' fields.
		return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
	End Function


	''' <summary>Retrieves a scalar value from the db using the entities which are part of the result of the definition of this collection.</summary>
	''' <param name="fieldIndex">The index of the field of which to retrieve a scalar</param>
	''' <param name="expressionToExecute">An expression which should be executed on the server as the aggregate function.</param>
	''' <param name="aggregateToApply">The aggregate function to apply to the specified field.</param>
	''' <param name="Filter">The filter to apply.</param>
	''' <param name="relations">Collection of relations to walk</param>
	''' <param name="groupByClause">The groupByClause of the query</param>
	''' <returns>the scalar value as an object.</returns>
	Public Overridable Function GetScalar(ByVal fieldIndex As EmployeePurposeFieldIndex, expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) as Object

		' The DAO is created per call and not cached, so each aggregate uses a fresh DAO instance.
		Dim dao as EmployeePurposeDAO
		' The aggregate query is built from exactly one field, so any expression or aggregate
		' below works on that one column only.
		Dim aggregateParameter as SD.LLBLGen.Pro.ORMSupportClasses.EntityFields = new SD.LLBLGen.Pro.ORMSupportClasses.EntityFields(1)
		' Creates the field freshly from the index on every call, so settings from an earlier
		' GetScalar call never carry over into this one.
		aggregateParameter(0) = EntityFieldFactory.Create(fieldIndex)
		' A caller-supplied expression always replaces whatever the field already carries. Passing
		' Nothing leaves any expression the field already has in place, and only clears it when it
		' was already empty. So Nothing never wipes an existing expression.
		if aggregateParameter(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
			aggregateParameter(0).ExpressionToApply = expressionToExecute
		End If
		' The same rule applies to the aggregate. A caller value other than None wins, while None
		' keeps any aggregate already on the field. Example: the field holds Sum and the caller
		' passes None, so Sum stays; the caller passes Count, so Count is used.
		if aggregateParameter(0).AggregateFunctionToApply = SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None OrElse aggregateToApply <> SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None Then
			aggregateParameter(0).AggregateFunctionToApply = aggregateToApply
		End If

		' The DAO is created only after the field is fully set up. An exception from
		' EntityFieldFactory.Create therefore happens before any database work.
		dao = DAOFactory.CreateEmployeePurposeDAO()
		' Runs inside Me.Transaction, so the scalar sees uncommitted changes made in that same
		' transaction. The relations and groupByClause arguments are forwarded unchanged.
		return dao.GetScalar(aggregateParameter, Me.Transaction, Filter, relations, groupByClause)
	End Function

#End Region

#Region "Custom DAO code"

	''' <summary>Creates the DAO instance for this type</summary>
	Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
		' The base collection uses this DAO for its own operations, so it must return the
		' EmployeePurpose DAO to match the entity type.
		Return DAOFactory.CreateEmployeePurposeDAO()
	End Function

	''' <summary>Creates a new transaction object</summary>
	''' <param name="levelOfIsolation">The level of isolation.</param>
	''' <param name="name">The name.</param>
	Protected Overrides Function CreateTransaction(levelOfIsolation As IsolationLevel, name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
		' Transactions the base creates for this collection use the project's Transaction class
		' with the requested isolation level and name.
		Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
	End Function

#End Region

#Region "Custom Functionality"
		' __LLBLGENPRO_USER_CODE_REGION_START CustomCode
		' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

End Class
End Namespace
