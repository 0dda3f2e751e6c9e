Imports System.Runtime.Serialization
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving collections of AccountChequeEntity</summary>
	<Serializable()> _
	Public Class AccountChequeCollection
		Inherits EntityCollectionBase(Of AccountChequeEntity)

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor. Using this constructor will create a collection which will use the default AccountChequeEntityFactory to create new AccountChequeEntity objects.</summary>
		Public Sub New()
			' Rows fetched into this collection are turned into entities by
			' AccountChequeEntityFactory.
			MyBase.New(New AccountChequeEntityFactory())

			' __LLBLGENPRO_USER_CODE_REGION_START CollectionConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>CTor. Using this constructor will create a collection which will use the factory passed to create new AccountChequeEntity objects.</summary>
		''' <param name="initialContents">The initial contents of this collection.</param>
		Public Sub New(ByVal initialContents As IList(Of AccountChequeEntity))
			' This overload also uses AccountChequeEntityFactory; it has no factory parameter.
			MyBase.New(New AccountChequeEntityFactory())

			' The items are added only after the base constructor has set the factory, so the
			' factory is in place before any item arrives.
			Me.AddRange(initialContents)
			' __LLBLGENPRO_USER_CODE_REGION_START CollectionInitialSeedConstructorBlock
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>CTor. Using this constructor will create a collection which will use the factory passed to create new AccountChequeEntity objects.</summary>
		''' <param name="entityFactoryToUse">The factory to use.</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' Every fetch in this class passes EntityFactoryToUse to the DAO, so the factory given
			' here decides the entity type built for each fetched row.
			MyBase.New(entityFactoryToUse)
			' __LLBLGENPRO_USER_CODE_REGION_START CollectionFactoryInitializerBlock
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Protected Deserialization CTor</summary>
		''' <param name="info">The serialization info object to use.</param>
		''' <param name="context">The context to use.</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The formatter calls this constructor when a serialized collection is restored.
			' Removing it breaks deserialization of the Serializable collection.
			MyBase.New(info, context)
		End Sub

#Region "Custom Collection Code"
		' __LLBLGENPRO_USER_CODE_REGION_START CustomCollectionCode
		' __LLBLGENPRO_USER_CODE_REGION_END

#End Region


#Region "GetMulti Many:1 related methods"
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal bankAccountInstance As IEntity) As Boolean
			' Takes the limit and sort from the collection's MaxNumberOfItemsToReturn and
			' SortClauses, uses no extra filter and page 0 with size 0. Changing those collection
			' properties changes what this call returns.
			Return GetMultiManyToOne(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to return.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="Filter">An additional filter expression to limit the amount of objects to fetch.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal bankAccountInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			' Filter narrows the bank-account query further, while the limit and sort still come
			' from the collection's own properties.
			Return GetMultiManyToOne(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="Filter">An additional filter expression to limit the amount of objects to fetch.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			' A zero page number and zero page size request the unpaged form of the query, capped
			' only by maxNumberOfItemsToReturn.
			Return GetMultiManyToOne(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="Filter">An additional filter expression to limit the amount of objects to fetch.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToOne(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim doesAnyEntityHasApplicableFKFields As Boolean = False
			' Starting from False, the Or leaves the flag equal to bankAccountInstance IsNot
			' Nothing. No other input affects it, so only a missing bank account sends the call
			' down the fallback path.
			doesAnyEntityHasApplicableFKFields = doesAnyEntityHasApplicableFKFields Or (bankAccountInstance IsNot Nothing)	' referenced entity is PK side of relation, so put always, otherwise only when FK fields are available (NON PK). 
			If Not doesAnyEntityHasApplicableFKFields Then
				' With no bank account the relation filter is dropped and only Filter applies.
				' Nothing therefore returns every cheque matching Filter, or every cheque if
				' Filter is also Nothing, not an empty set. This path passes Nothing for relations
				' and returns before the Clear below.
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' The clear happens before the query runs. If the DAO call then throws or returns
			' False, the collection is already empty and the old contents are gone. With
			' SuppressClearInGetMulti set, fetched cheques are added to the items already held,
			' and nothing here removes repeats.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' This collection is handed in as the container the DAO fills. MyBase.Transaction ties
			' the read to any transaction this collection is part of. EntityFactoryToUse decides
			' which entity class is built for each row.
			Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, bankAccountInstance, pageNumber, pageSize)
		End Function


		''' <summary>Performs a (bulk) delete action on the persistent storage. Deletes all persistent entities which are related to entityInstance using the relationship(s) the two entities have with eachother.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to delete.</param>
		''' <returns>the amount of deleted rows.</returns>
		Public Function DeleteMultiManyToOne(ByVal bankAccountInstance As IEntity) As Integer
			' A fresh DAO per call; no state is kept between delete calls.
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Rows are deleted straight in storage. This collection is not passed to the DAO, so
			' cheques already loaded here stay in it even when their rows are gone. The delete
			' runs inside MyBase.Transaction when one is set, so a rollback undoes it.
			Return dao.DeleteMulti(MyBase.Transaction, bankAccountInstance)
		End Function

		''' <summary>
		''' Updates all AccountChequeEntity objects in the persistent storage with a new value.
		''' Relies on a FieldsCollection with fields, and aggegate functions applied on them, for new values and a RelationCollection with Relation objects to perform its function.
		''' </summary>
		''' <param name="entityWithNewValues">A fully initialized Entity which contains the entity field objects which are changed which define the new values.</param>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to update.</param>
		''' <returns>the amount of updated rows.</returns>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As AccountChequeEntity, ByVal bankAccountInstance As IEntity) As Integer
			' A fresh DAO per call, as in every method of this class.
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Every cheque tied to bankAccountInstance receives the changed field values of
			' entityWithNewValues. The return value is the updated row count, so 0 means no cheque
			' matched rather than a failure. Items already loaded in this collection are not
			' refreshed.
			Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, bankAccountInstance)
		End Function
#End Region
#Region "GetMulti ManyToMany relations"
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="bankInstance">BankEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(ByVal bankInstance As IEntity) As Boolean
			' Cheques reached from a Bank through vendor payment vouchers, using the collection's
			' limit and sort and page 0 with size 0, meaning no paging.
			Return GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(bankInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="bankInstance">BankEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort are used; zero for both page values keeps the query
			' unpaged.
			Return GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="bankInstance">BankEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Unlike GetMultiManyToOne there is no Nothing check here: bankInstance goes to the
			' DAO as passed. The clear again precedes the query, so a failed fetch leaves the
			' collection empty.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' This collection is the target of the fill. The Bank is matched through the vendor
			' payment voucher link, and paging is applied by the DAO.
			Return dao.GetMultiUsingBankCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="bankInstance">BankEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The prefetch overloads have no paging parameters, so eager loading and paging cannot
			' be combined through this class.
			Return GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(bankInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="bankInstance">BankEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingBankCollectionViaVendorPaymentVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Same Bank-to-vendor-voucher query, but related entities named in prefetchPathToUse
			' are loaded along with it.
			Return dao.GetMultiUsingBankCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal bankAccountInstance As IEntity) As Boolean
			' Cheques tied to a bank account through employee salary detail rows, using the
			' collection defaults and no paging.
			Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Page 0 with size 0 forwards to the paged overload as an unpaged fetch.
			Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Unless clearing is suppressed, the existing contents are discarded before the
			' salary-detail query runs.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' bankAccountInstance is passed without a null test and matched through the salary
			' detail link; the cheques are loaded into this collection.
			Return dao.GetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The limit and sort come from the collection; prefetchPathToUse chooses the related
			' entities to load eagerly.
			Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Eager-loading form of the salary detail query; a Nothing prefetch path is forwarded
			' as is.
			Return dao.GetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(ByVal bankAccountInstance As IEntity) As Boolean
			' Cheques reached from a bank account through withdrawals, using the collection
			' defaults and no paging.
			Return GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Zero page number and size keep the withdrawal query unpaged.
			Return GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' When SuppressClearInGetMulti is False, prior items are dropped even if the
			' withdrawal fetch then fails.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' The bank account is matched through the withdrawal link; this collection is filled
			' and the DAO result is returned unchanged.
			Return dao.GetMultiUsingBankAccountCollectionViaWithdrawal(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Uses the collection's limit and sort together with the given prefetch path.
			Return GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaWithdrawal(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Withdrawal-linked fetch that also loads the prefetch path's related entities; no
			' paging is possible here.
			Return dao.GetMultiUsingBankAccountCollectionViaWithdrawal(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity) As Boolean
			' Cheques tied to a bank account through vendor payment vouchers. This is a different
			' path from the Bank-based vendor voucher methods above.
			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Forwards with page 0 and size 0, so the vendor voucher fetch is unpaged.
			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear comes first, so a False result from the DAO leaves an empty collection
			' unless clearing is suppressed.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' The bank account is matched through the vendor payment voucher relation; the rows
			' come back as cheque entities in this collection.
			Return dao.GetMultiUsingBankAccountCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The collection's MaxNumberOfItemsToReturn and SortClauses apply, along with eager
			' loading.
			Return GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaVendorPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Vendor voucher query with prefetching; the transaction and factory are the
			' collection's own.
			Return dao.GetMultiUsingBankAccountCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal bankAccountInstance As IEntity) As Boolean
			' Cheques reached from a bank account through customer payment vouchers, using the
			' defaults and no paging.
			Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' The caller sets the limit and sort; both page values are zero.
			Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Prior contents are discarded before the customer voucher query unless clearing is
			' suppressed.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' bankAccountInstance reaches the DAO without a null check and is matched through the
			' customer payment voucher link.
			Return dao.GetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The prefetch form takes the limit and sort from the collection.
			Return GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Customer voucher fetch with eager loading of the prefetch path's entities; there is
			' no paging in this form.
			Return dao.GetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(ByVal bankAccountInstance As IEntity) As Boolean
			' Cheques tied to a bank account through miscellaneous payments, using the defaults
			' and no paging.
			Return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Page 0 with size 0 leaves the miscellaneous payment query unpaged.
			Return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear runs before the query; with SuppressClearInGetMulti set, results are added
			' to existing items instead.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' The bank account is matched through the miscellaneous payment relation, with this
			' collection as the fill target.
			Return dao.GetMultiUsingBankAccountCollectionViaMiscellaneousPayment(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Defaults for limit and sort, plus the given prefetch path.
			Return GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaMiscellaneousPayment(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Miscellaneous payment query that also loads the related entities named in the
			' prefetch path.
			Return dao.GetMultiUsingBankAccountCollectionViaMiscellaneousPayment(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal bankAccountInstance As IEntity) As Boolean
			' Cheques reached from a bank account through employee payment vouchers, using the
			' collection defaults and no paging.
			Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Zero page values mean a single unpaged fetch.
			Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Existing items are removed first, so a failed query leaves the collection empty
			' unless clearing is suppressed.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Matched through the employee payment voucher link; the DAO's True or False is passed
			' straight back.
			Return dao.GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The collection's limit and sort apply here, together with eager loading.
			Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="bankAccountInstance">BankAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Employee voucher fetch with prefetching and without paging.
			Return dao.GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
		End Function
#End Region
#Region "GetMulti ManyToMany relations with referencing entity"
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal cashAccountInstance As IEntity) As Boolean
			' Cheques tied to a cash account through employee salary detail rows, using the
			' defaults and no paging.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Forwards with page 0 and size 0.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Unlike GetMultiManyToOne, a Nothing cashAccountInstance gets no fallback here; it
			' goes to the DAO as passed. The clear happens first.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' The cash account is matched through the salary detail relation; the cheques are
			' loaded into this collection.
			Return dao.GetMultiUsingCashAccountCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The limit and sort come from the collection; the prefetch path selects the related
			' data to load.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Salary detail query for a cash account, with eager loading and no paging.
			Return dao.GetMultiUsingCashAccountCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(ByVal cashAccountInstance As IEntity) As Boolean
			' Cheques reached from a cash account through miscellaneous payments, using the
			' defaults and no paging.
			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Both page values are zero, so the result is unpaged.
			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Prior items are cleared before fetching unless SuppressClearInGetMulti is set.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' cashAccountInstance is matched through the miscellaneous payment link.
			Return dao.GetMultiUsingCashAccountCollectionViaMiscellaneousPayment(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The collection defaults apply, with the given prefetch path.
			Return GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaMiscellaneousPayment(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Miscellaneous payment fetch for a cash account, with its prefetch path loaded as
			' well.
			Return dao.GetMultiUsingCashAccountCollectionViaMiscellaneousPayment(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal cashAccountInstance As IEntity) As Boolean
			' Cheques tied to a cash account through vendor payment vouchers, using the collection
			' defaults and no paging.
			Return GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort are used; paging stays off.
			Return GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear happens before the vendor voucher query, so the old contents are lost even
			' if the query fails.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' The cash account is matched through the vendor payment voucher relation, and this
			' collection receives the rows.
			Return dao.GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Uses MaxNumberOfItemsToReturn and SortClauses from the collection, with eager
			' loading.
			Return GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaVendorPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Vendor voucher query for a cash account, loading the prefetch path too.
			Return dao.GetMultiUsingCashAccountCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal cashAccountInstance As IEntity) As Boolean
			' Cheques reached from a cash account through customer payment vouchers, using the
			' defaults and no paging.
			Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Page 0 with size 0 forwards as an unpaged fetch.
			Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The collection is cleared first unless clearing is suppressed.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Matched through the customer payment voucher link, with no null check on
			' cashAccountInstance.
			Return dao.GetMultiUsingCashAccountCollectionViaCustomerPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The collection defaults apply, plus the prefetch path.
			Return GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaCustomerPaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Customer voucher fetch for a cash account, with eager loading.
			Return dao.GetMultiUsingCashAccountCollectionViaCustomerPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(ByVal cashAccountInstance As IEntity) As Boolean
			' Cheques tied to a cash account through withdrawals, using the defaults and no
			' paging.
			Return GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Zero page values keep this withdrawal query unpaged.
			Return GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Prior items are dropped before the withdrawal query unless SuppressClearInGetMulti
			' is set.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' The cash account is matched through the withdrawal relation; the DAO fills this
			' collection.
			Return dao.GetMultiUsingCashAccountCollectionViaWithdrawal(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Uses the collection's limit and sort with the given prefetch path.
			Return GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaWithdrawal(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Withdrawal fetch for a cash account with prefetching; the paging parameters do not
			' exist in this form.
			Return dao.GetMultiUsingCashAccountCollectionViaWithdrawal(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal cashAccountInstance As IEntity) As Boolean
			' Cheques reached from a cash account through employee payment vouchers, using the
			' defaults and no paging.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Forwards with page 0 and size 0.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear precedes the query, so a False result leaves the collection empty unless
			' clearing is suppressed.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' cashAccountInstance is matched through the employee payment voucher link.
			Return dao.GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The limit and sort come from the collection; eager loading follows
			' prefetchPathToUse.
			Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="cashAccountInstance">CashAccountEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Employee voucher query for a cash account, also loading the prefetch path's
			' entities.
			Return dao.GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
		End Function
#End Region
#Region "GetMulti ManyToMany relations with referencing entity"
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As IEntity) As Boolean
			' Cheques linked to a currency through employee payment vouchers, using the defaults
			' and no paging.
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Both page values are zero, so the fetch is unpaged.
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Unless suppressed, existing items are cleared before the currency query runs.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' currencyInstance is passed as given and matched through the employee payment voucher
			' relation.
			Return dao.GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The collection's limit and sort apply here, along with the prefetch path.
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeePaymentVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Currency-based employee voucher fetch with eager loading and no paging.
			Return dao.GetMultiUsingCurrencyCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal currencyInstance As IEntity) As Boolean
			' Cheques linked to a currency through customer payment vouchers, using the defaults
			' and no paging.
			Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Page 0 with size 0 means the query is unpaged.
			Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear runs first, so earlier contents are gone even if the fetch fails.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' The currency is matched through the customer payment voucher link; this collection
			' is filled.
			Return dao.GetMultiUsingCurrencyCollectionViaCustomerPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Uses the collection defaults with the given prefetch path.
			Return GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaCustomerPaymentVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Customer voucher fetch by currency, loading the prefetch path as well.
			Return dao.GetMultiUsingCurrencyCollectionViaCustomerPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(ByVal currencyInstance As IEntity) As Boolean
			' Cheques linked to a currency through miscellaneous payments, using the defaults and
			' no paging.
			Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Zero page values forward to the unpaged query.
			Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Prior contents are discarded unless SuppressClearInGetMulti is set.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Matched through the miscellaneous payment relation; the DAO result is returned as
			' is.
			Return dao.GetMultiUsingCurrencyCollectionViaMiscellaneousPayment(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The collection's MaxNumberOfItemsToReturn and SortClauses apply, plus eager loading.
			Return GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaMiscellaneousPayment(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Miscellaneous payment fetch by currency, with prefetching.
			Return dao.GetMultiUsingCurrencyCollectionViaMiscellaneousPayment(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As IEntity) As Boolean
			' Cheques linked to a currency through employee salary detail rows, using the defaults
			' and no paging.
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Forwards with page 0 and size 0.
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The collection is cleared before the salary detail query unless clearing is
			' suppressed.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' currencyInstance is matched through the salary detail link without a null check.
			Return dao.GetMultiUsingCurrencyCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The limit and sort come from the collection; the prefetch path comes from the
			' caller.
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Salary detail fetch by currency, also loading the prefetch path's entities.
			Return dao.GetMultiUsingCurrencyCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function
#End Region
#Region "GetMulti ManyToMany relations with referencing entity"
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="customerInstance">CustomerEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As IEntity) As Boolean
			' Cheques reached from a customer through that customer's payment vouchers, using the
			' defaults and no paging.
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(customerInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="customerInstance">CustomerEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Both page values are zero, so the fetch is unpaged.
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(customerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="customerInstance">CustomerEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Existing items are removed first unless SuppressClearInGetMulti is set.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' customerInstance is matched through the customer payment voucher relation, and this
			' collection receives the rows.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="customerInstance">CustomerEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Uses the collection's limit and sort with eager loading.
			Return GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(customerInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="customerInstance">CustomerEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingCustomerCollectionViaCustomerPaymentVoucher(ByVal customerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Customer voucher fetch by customer, with the prefetch path loaded too and no paging.
			Return dao.GetMultiUsingCustomerCollectionViaCustomerPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, customerInstance, prefetchPathToUse)
		End Function
#End Region
#Region "GetMulti ManyToMany relations with referencing entity"
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="employeeInstance">EmployeeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As IEntity) As Boolean
			' Cheques reached from an employee through employee payment vouchers, using the
			' defaults and no paging.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="employeeInstance">EmployeeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Page 0 with size 0 forwards as an unpaged fetch.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="employeeInstance">EmployeeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear precedes the query, so a failed fetch leaves nothing behind unless
			' clearing is suppressed.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' employeeInstance goes to the DAO unchecked and is matched through the employee
			' payment voucher link.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="employeeInstance">EmployeeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The collection defaults apply, plus the given prefetch path.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="employeeInstance">EmployeeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeePaymentVoucher(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Employee voucher query by employee, with eager loading.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeeInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="employeeInstance">EmployeeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity) As Boolean
			' Cheques reached from an employee through salary detail rows, using the defaults and
			' no paging.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="employeeInstance">EmployeeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Zero page values keep the query unpaged.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="employeeInstance">EmployeeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Prior items are cleared unless SuppressClearInGetMulti is set.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' The employee is matched through the salary detail relation; the DAO fills this
			' collection.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="employeeInstance">EmployeeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Uses the collection's limit and sort together with the prefetch path.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="employeeInstance">EmployeeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Salary detail fetch by employee, also loading the related entities named in the
			' path.
			Return dao.GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeeInstance, prefetchPathToUse)
		End Function
#End Region
#Region "GetMulti ManyToMany relations with referencing entity"
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As IEntity) As Boolean
			' Cheques linked to an employee purpose through employee payment vouchers, using the
			' defaults and no paging.
			Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Forwards with page 0 and size 0.
			Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear runs before the query, so a False result from the DAO leaves the
			' collection empty unless clearing is suppressed.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' employeePurposeInstance is matched through the employee payment voucher link.
			Return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeePurposeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The collection's limit and sort apply, with eager loading.
			Return GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(employeePurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="employeePurposeInstance">EmployeePurposeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal employeePurposeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Employee voucher fetch by purpose, with prefetching and no paging.
			Return dao.GetMultiUsingEmployeePurposeCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeePurposeInstance, prefetchPathToUse)
		End Function
#End Region
#Region "GetMulti ManyToMany relations with referencing entity"
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="employeeSalaryInstance">EmployeeSalaryEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As IEntity) As Boolean
			' Cheques linked to an employee salary through salary detail rows, using the defaults
			' and no paging.
			Return GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="employeeSalaryInstance">EmployeeSalaryEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Both page values are zero, so the fetch is unpaged.
			Return GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="employeeSalaryInstance">EmployeeSalaryEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Existing items are dropped before fetching unless clearing is suppressed.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' employeeSalaryInstance is matched through the salary detail relation, with no null
			' check.
			Return dao.GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeeSalaryInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="employeeSalaryInstance">EmployeeSalaryEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Uses the collection defaults with the given prefetch path.
			Return GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(employeeSalaryInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="employeeSalaryInstance">EmployeeSalaryEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal employeeSalaryInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Salary detail fetch by employee salary, also loading the prefetch path.
			Return dao.GetMultiUsingEmployeeSalaryCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeeSalaryInstance, prefetchPathToUse)
		End Function
#End Region
#Region "GetMulti ManyToMany relations with referencing entity"
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="payeeInstance">PayeeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(ByVal payeeInstance As IEntity) As Boolean
			' Cheques reached from a payee through withdrawals, using the defaults and no paging.
			Return GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(payeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="payeeInstance">PayeeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(ByVal payeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Page 0 with size 0 keeps the withdrawal query unpaged.
			Return GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(payeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="payeeInstance">PayeeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(ByVal payeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear comes first, so old contents are lost even if the query fails, unless
			' clearing is suppressed.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' payeeInstance is matched through the withdrawal link; the cheques land in this
			' collection.
			Return dao.GetMultiUsingPayeeCollectionViaWithdrawal(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, payeeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="payeeInstance">PayeeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(ByVal payeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The limit and sort come from the collection; the prefetch path comes from the
			' caller.
			Return GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(payeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="payeeInstance">PayeeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingPayeeCollectionViaWithdrawal(ByVal payeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Withdrawal fetch by payee with eager loading.
			Return dao.GetMultiUsingPayeeCollectionViaWithdrawal(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, payeeInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="payeeInstance">PayeeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As IEntity) As Boolean
			' Cheques reached from a payee through miscellaneous payments, using the defaults and
			' no paging.
			Return GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(payeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="payeeInstance">PayeeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Zero page values forward to the unpaged form.
			Return GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(payeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="payeeInstance">PayeeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Prior items are cleared unless SuppressClearInGetMulti is set.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' The payee is matched through the miscellaneous payment relation.
			Return dao.GetMultiUsingPayeeCollectionViaMiscellaneousPayment(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, payeeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="payeeInstance">PayeeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The collection's limit and sort apply, plus the prefetch path.
			Return GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(payeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="payeeInstance">PayeeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingPayeeCollectionViaMiscellaneousPayment(ByVal payeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Miscellaneous payment fetch by payee, with prefetching and no paging.
			Return dao.GetMultiUsingPayeeCollectionViaMiscellaneousPayment(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, payeeInstance, prefetchPathToUse)
		End Function
#End Region
#Region "GetMulti ManyToMany relations with referencing entity"
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As IEntity) As Boolean
			' Cheques linked to a payment type through employee payment vouchers, using the
			' defaults and no paging.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Forwards with page 0 and size 0.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The collection is cleared before the query unless clearing is suppressed.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' paymentTypeInstance is passed unchecked and matched through the employee payment
			' voucher link.
			Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Uses the collection defaults with eager loading.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Employee voucher fetch by payment type, loading the prefetch path too.
			Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeePaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal paymentTypeInstance As IEntity) As Boolean
			' Cheques linked to a payment type through customer payment vouchers, using the
			' defaults and no paging.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Both page values are zero, so the query is unpaged.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear precedes the fetch, so a failed query leaves the collection empty unless
			' clearing is suppressed.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' The payment type is matched through the customer payment voucher relation.
			Return dao.GetMultiUsingPaymentTypeCollectionViaCustomerPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The collection's MaxNumberOfItemsToReturn and SortClauses apply, plus the prefetch
			' path.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Customer voucher fetch by payment type, with eager loading.
			Return dao.GetMultiUsingPaymentTypeCollectionViaCustomerPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(ByVal paymentTypeInstance As IEntity) As Boolean
			' Cheques linked to a payment type through withdrawals, using the defaults and no
			' paging.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Page 0 with size 0 forwards as an unpaged fetch.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Prior contents are discarded unless SuppressClearInGetMulti is set.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' paymentTypeInstance is matched through the withdrawal link; this collection is
			' filled.
			Return dao.GetMultiUsingPaymentTypeCollectionViaWithdrawal(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The limit and sort come from the collection; eager loading follows the given path.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaWithdrawal(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Withdrawal fetch by payment type, with prefetching and no paging.
			Return dao.GetMultiUsingPaymentTypeCollectionViaWithdrawal(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal paymentTypeInstance As IEntity) As Boolean
			' Cheques linked to a payment type through employee salary detail rows, using the
			' defaults and no paging.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Zero page values keep the query unpaged.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear runs first unless clearing is suppressed.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' The payment type is matched through the salary detail relation, without a null
			' check.
			Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Uses the collection's limit and sort with the prefetch path.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Salary detail fetch by payment type, also loading the prefetch path.
			Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeSalaryDetail(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal paymentTypeInstance As IEntity) As Boolean
			' Cheques linked to a payment type through miscellaneous payments, using the defaults
			' and no paging.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Forwards with page 0 and size 0.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Existing items are removed before the query, even if it then fails, unless clearing
			' is suppressed.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' paymentTypeInstance is matched through the miscellaneous payment link.
			Return dao.GetMultiUsingPaymentTypeCollectionViaMiscellaneousPayment(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The collection defaults apply, plus eager loading.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaMiscellaneousPayment(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Miscellaneous payment fetch by payment type, with the prefetch path.
			Return dao.GetMultiUsingPaymentTypeCollectionViaMiscellaneousPayment(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity) As Boolean
			' Cheques linked to a payment type through vendor payment vouchers, using the defaults
			' and no paging.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Both page values are zero, so the fetch is unpaged.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Prior items are cleared unless SuppressClearInGetMulti is set.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' The payment type is matched through the vendor payment voucher relation; the DAO
			' result is returned unchanged.
			Return dao.GetMultiUsingPaymentTypeCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Uses the collection's limit and sort together with the prefetch path.
			Return GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="paymentTypeInstance">PaymentTypeEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaVendorPaymentVoucher(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Vendor voucher fetch by payment type, with eager loading and no paging.
			Return dao.GetMultiUsingPaymentTypeCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
		End Function
#End Region
#Region "GetMulti ManyToMany relations with referencing entity"
		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="vendorInstance">VendorEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity) As Boolean
			' Cheques reached from a vendor through vendor payment vouchers, using the defaults
			' and no paging.
			Return GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. </summary>
		''' <param name="vendorInstance">VendorEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			' Page 0 with size 0 keeps the vendor voucher query unpaged.
			Return GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Uses the filter argument to further limit the amount of objects to fetch.</summary>
		''' <param name="vendorInstance">VendorEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="pageNumber">The pagenumber to return.</param>
		''' <param name="pageSize">The pagesize of the page to return.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The clear precedes the query, so a False result leaves the collection empty unless
			' clearing is suppressed.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' vendorInstance goes to the DAO as passed and is matched through the vendor payment
			' voucher link.
			Return dao.GetMultiUsingVendorCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="vendorInstance">VendorEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The limit and sort come from the collection; the prefetch path comes from the
			' caller.
			Return GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(vendorInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query for AccountChequeEntity objects which are related to the entity specified using the relationship(s) the two entities have with eachother. Eager loading is applied using prefetchPath.</summary>
		''' <param name="vendorInstance">VendorEntity instance to use as a filter for the AccountChequeEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items the query should return, the limit.</param>
		''' <param name="prefetchPathToUse">The prefetch path which defines which other related entities have to be eagerly loaded.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaVendorPaymentVoucher(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' Vendor voucher fetch by vendor, also loading the related entities named in the
			' prefetch path.
			Return dao.GetMultiUsingVendorCollectionViaVendorPaymentVoucher(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, vendorInstance, prefetchPathToUse)
		End Function
#End Region


		''' <summary>Retrieves in this AccountChequeCollection all AccountChequeEntity entities which satisfy the filter supplied.</summary>
		''' <param name="selectFilter">Filter Criteria.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items should be returned from the dataretrieval. The limit value.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <returns>A DataTable with the resultset.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As DataTable
			' Nothing for relations and 0, 0 for paging. The paged overload documents that a page
			' number below 1 disables paging.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Retrieves in this AccountChequeCollection all AccountChequeEntity entities which satisfy the filter supplied.</summary>
		''' <param name="selectFilter">Filter Criteria.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items should be returned from the dataretrieval. The limit value.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="relations">RelationCollection instance which will be used to JOIN related tables on. If you need to define nested joins, you'll have to construct them manually.</param>
		''' <returns>A DataTable with the resultset.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' The caller's relations are used for the joins; paging stays off with page number 0.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Retrieves in this AccountChequeCollection all AccountChequeEntity entities which satisfy the filter supplied.</summary>
		''' <param name="selectFilter">Filter Criteria.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items should be returned from the dataretrieval. The limit value.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="relations">RelationCollection instance which will be used to JOIN related tables on. If you need to define nested joins, you'll have to construct them manually.</param>
		''' <param name="pageNumber">Page number to retrieve.</param>
		''' <param name="pageSize">Page Size of the page to retrieve. Ignored if pageNumber is invalid (less than 1)</param>
		''' <returns>A DataTable with the resultset.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' Shared, so there is no instance, no MyBase.Transaction and no collection to fill.
			' The query runs outside any transaction a collection holds, and rows come back in a
			' DataTable rather than as tracked entities.
			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' The DAO takes the limit and sort before the filter, which is a different order from
			' this method's parameters, so keep the arguments matched by name when editing.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Gets a scalar value, calculated with the aggregate function and fieldIndex specified.</summary>
		''' <param name="fieldIndex">Field to use in aggregate function</param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field. </param>
		''' <returns>the result of the calculation</returns>
		Public Function GetScalar(ByVal fieldIndex As AccountChequeFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' Nothing for expression, filter, relations and grouping, so the aggregate covers
			' every cheque row.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate function and fieldIndex specified.</summary>
		''' <param name="fieldIndex">Field to use in aggregate function</param>
		''' <param name="expressionToExecute">Expression to execute f.i. Distinct </param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field. </param>
		''' <returns>the result of the calculation</returns>
		Public Function GetScalar(ByVal fieldIndex As AccountChequeFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			' Still no filter: the expression is applied across all cheque rows.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate function and fieldIndex specified.</summary>
		''' <param name="fieldIndex">Field to use in aggregate function</param>
		''' <param name="expressionToExecute">Expression to execute f.i. Distinct </param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field. </param>
		''' <param name="Filter">Predicate to pass in which will be applied to the query to be executed. </param>
		''' <returns>the result of the calculation</returns>
		Public Function GetScalar(ByVal fieldIndex As AccountChequeFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			' No relations, so Filter may only refer to AccountCheque fields unless the joins it
			' needs are added through the full overload.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function
		''' <summary>Gets a scalar value, calculated with the aggregate function and fieldIndex specified.</summary>
		''' <param name="fieldIndex">Field to use in aggregate function</param>
		''' <param name="expressionToExecute">Expression to execute f.i. Distinct </param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field. </param>
		''' <param name="Filter">Predicate to pass in which will be applied to the query to be executed. </param>
		''' <param name="groupByClause">GroupByCollection instance which will be used to group terms on.</param>
		''' <returns>the result of the calculation</returns>
		Public Function GetScalar(ByVal fieldIndex As AccountChequeFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' The grouping is passed on, but only one scalar value is returned to the caller.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function
		''' <summary>Gets a scalar value, calculated with the aggregate function and fieldIndex specified.</summary>
		''' <param name="fieldIndex">Field to use in aggregate function</param>
		''' <param name="expressionToExecute">Expression to execute f.i. Distinct </param>
		''' <param name="aggregateToApply">The aggregate function to apply to the field. </param>
		''' <param name="Filter">Predicate to pass in which will be applied to the query to be executed. </param>
		''' <param name="relations">RelationCollection instance which will be used to JOIN related tables on. If you need to define nested joins, you'll have to construct them manually.</param>
		''' <param name="groupByClause">GroupByCollection instance which will be used to group terms on.</param>
		''' <returns>the result of the calculation</returns>
		Public Overridable Function GetScalar(ByVal fieldIndex As AccountChequeFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' A one-column field set, so the scalar query selects exactly one field, with the
			' expression and aggregate decided below.
			Dim fields As EntityFields = New EntityFields(1)
			' The factory-made field may already carry its own expression or aggregate; the two
			' tests below decide whether the caller's arguments override them.
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' The caller's expression replaces the field's expression only when the field has none
			' or the caller supplies one. Passing Nothing therefore never erases an expression the
			' factory already set on the field.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' The same rule applies to the aggregate: AggregateFunction.None keeps any preset
			' aggregate. Example: a field preset to Sum with None passed stays Sum; with Count
			' passed it becomes Count; with no preset and None passed the field is read without
			' aggregation.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If

			Dim dao As AccountChequeDAO = DAOFactory.CreateAccountChequeDAO()
			' The result is returned untyped as Object. Callers convert it and must allow for a
			' database null, since SQL aggregates such as SUM give NULL over zero rows. Filter,
			' relations and grouping go to the DAO exactly as received.
			Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
		End Function
		#Region "Custom Methods Code"
		' __LLBLGENPRO_USER_CODE_REGION_START CustomMethods
		' __LLBLGENPRO_USER_CODE_REGION_END
		#End Region

		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Fully initialized DAO</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class calls this to get a DAO for its own queries, so it must return the
			' cheque DAO for those queries to target AccountCheque.
			Return DAOFactory.CreateAccountChequeDAO()
		End Function

		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			' The base class creates its transactions through this method; the isolation level and
			' name are passed on unchanged.
			Return New Transaction(levelOfIsolation, name)
		End Function


	End Class
End Namespace
