Imports System.Runtime.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses


Namespace CollectionClasses
	''' <summary>A strongly typed collection class. It's function is to store, remove and access entities.<br/><br/></summary>
	<Serializable()> _
	Partial Public Class BankAccountCollection
		Inherits EntityCollectionBase(Of BankAccountEntity)

#Region "Custom Class code"

		''' <summary>
		''' Uses BankAccountEntityFactory, so every fetch through this collection builds
		''' BankAccountEntity objects.
		''' </summary>
		Public Sub New()
			MyBase.new(New BankAccountEntityFactory())
		End Sub

		''' <summary>
		''' The base constructor sets the factory before AddRange runs, so entities are added to a
		''' fully built collection. Only the items of initialContents are added; the list reference
		''' is not stored here.
		''' </summary>
		Public Sub New(ByVal initialContents As IList(Of BankAccountEntity))
			MyBase.new(New BankAccountEntityFactory())

			Me.AddRange(initialContents)
		End Sub
		
		''' <summary>
		''' The given factory becomes EntityFactoryToUse, which every DAO fetch in this class uses
		''' to build entities. It has to create BankAccountEntity objects, the only type this
		''' collection holds.
		''' </summary>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			MyBase.new(entityFactoryToUse)
		End Sub

		''' <summary>
		''' Deserialization constructor. The class is marked Serializable and the base restores its
		''' state from info, so without this constructor a serialized collection cannot be read
		''' back. Protected keeps it available to the runtime and to subclasses only.
		''' </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.new(info, context)
		End Sub


	#End Region
	


		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity objects which have data in common with the specified related entities.</summary>
		Public Overloads Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal bankInstance As IEntity) As Boolean

			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses, no extra filter,
			' and 0 for both page number and page size.
			Return GetMultiManyToOne(accountInstance, bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity objects which have data in common with the specified related entities.</summary>
		Public Overloads Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal bankInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean

			' Same defaults as the overload above. Filter is applied in addition to the relation
			' criteria, or alone when both instances are Nothing.
			Return GetMultiManyToOne(accountInstance, bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity objects which have data in common with the specified related entities.</summary>
		Public Overloads Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression)  As Boolean

			' The caller's limit and sort apply to this call only. The collection's
			' MaxNumberOfItemsToReturn and SortClauses properties are not changed.
			Return GetMultiManyToOne(accountInstance, bankInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity objects which have data in common with the specified related entities.</summary>
		Public Overloads Overridable Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer)  As Boolean

			' Only this overload of GetMultiManyToOne is Overridable, and the three shorter ones
			' all route here, so an override changes every call. One related instance is enough to
			' take the relation path. The other may be Nothing and is passed on as Nothing, so
			' only the given relation narrows the fetch.
			Dim useEntity As Boolean = False
			useEntity = useEntity or (Not accountInstance Is Nothing)
			useEntity = useEntity or (Not bankInstance Is Nothing)

			' With both instances Nothing there is nothing to relate to, so the call falls back to
			' the plain GetMulti with only Filter applied, no prefetch path, and the same limit,
			' sort and paging values. Clearing in that case is left to GetMulti rather than done
			' here.
			if not useEntity then
				return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			end if
			' Unless SuppressClearInGetMulti is set, the collection is emptied first so the result
			' replaces earlier contents. With it set, entities already held are not removed here.
			' This has to run before the DAO call, because the DAO fills Me.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' The DAO writes into this collection, builds entities with EntityFactoryToUse, and
			' runs under Me.Transaction when one is set. Its Boolean result is returned unchanged.
			return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, accountInstance, bankInstance, pageNumber, pageSize)

		End Function

		''' <summary>Deletes from the persistent storage all BankAccount entities which have data in common with the specified related entities.</summary>
		Public Overloads Function DeleteMultiManyToOne(ByVal accountInstance As IEntity, ByVal bankInstance As IEntity)  As Integer

			' Only storage is affected. This collection is not passed to the DAO, so entities it
			' holds stay in memory even after their rows are deleted. Unlike the fetch, there is
			' no branch for both instances being Nothing: both are handed over as given. The call
			' runs inside Me.Transaction when one is set.
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			return dao.DeleteMulti(Me.Transaction, accountInstance, bankInstance)

		End Function

		''' <summary>Updates in the persistent storage all BankAccount entities which have data in common with the specified related entities.</summary>
		Public Overloads Function UpdateMultiManyToOne(ByVal entityWithNewValues As BankAccountEntity, ByVal accountInstance As IEntity, ByVal bankInstance As IEntity)  As Integer

			' entityWithNewValues supplies the values to write. The collection's contents are not
			' passed, so entities already loaded here keep their old values after the update. The
			' Integer comes straight from the DAO, and the call uses Me.Transaction when one is
			' set.
			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			return dao.UpdateMulti(entityWithNewValues, Me.Transaction, accountInstance, bankInstance)

		End Function

		#Region "Custom Methods"

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal accountChequeInstance As IEntity)  As Boolean

			' Defaults to the collection's limit and sort with page number and size 0. It goes
			' through the paging overload, not the prefetch one.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)  As Boolean

			' Uses the caller's limit and sort, still with page number and size 0.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Int32, ByVal pageSize As Int32)  As Boolean

			' This paging variant is not Overridable, so overriding the prefetch variant further
			' down does not affect calls that end here. Clearing follows the same
			' SuppressClearInGetMulti rule as GetMultiManyToOne.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' accountChequeInstance reaches the DAO without a Nothing check. Results fill Me under
			' Me.Transaction and are built by EntityFactoryToUse.
			return dao.GetMultiUsingAccountChequeCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath)  As Boolean

			' The prefetch route takes no page number or size, so a paged fetch combined with a
			' prefetch path is not available through these overloads.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath)  As Boolean

			' Only this variant in the EmployeeSalaryDetail group is Overridable, and it governs
			' the prefetch route alone. The clear must come before the DAO fills Me.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			return dao.GetMultiUsingAccountChequeCollectionViaEmployeeSalaryDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(ByVal accountChequeInstance As IEntity)  As Boolean

			' Same defaults as the EmployeeSalaryDetail group: the collection's limit and sort,
			' page number and size 0.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)  As Boolean

			' Uses the caller's limit and sort with page number and size 0.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Int32, ByVal pageSize As Int32)  As Boolean

			' Not Overridable. An override of the Withdrawal prefetch variant leaves this paging
			' path unchanged.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' No Nothing check on accountChequeInstance here. Fetched entities are added to Me.
			return dao.GetMultiUsingAccountChequeCollectionViaWithdrawal(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath)  As Boolean

			' Prefetch route for Withdrawal. It has no paging parameters and falls back to the
			' collection's limit and sort.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaWithdrawal(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath)  As Boolean

			' The only Overridable member of the Withdrawal group.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			return dao.GetMultiUsingAccountChequeCollectionViaWithdrawal(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal accountChequeInstance As IEntity)  As Boolean

			' The collection's limit and sort, page number and size 0, routed through the paging
			' overload.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)  As Boolean

			' Uses the caller's limit and sort, unpaged.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Int32, ByVal pageSize As Int32)  As Boolean

			' Not Overridable. Overrides of the MiscellaneousPayment prefetch variant do not reach
			' this path.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' accountChequeInstance is forwarded as given, and the fetch runs under Me.Transaction
			' when one is set.
			return dao.GetMultiUsingAccountChequeCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath)  As Boolean

			' MiscellaneousPayment prefetch route, with no paging and the collection's limit and
			' sort.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath)  As Boolean

			' The only Overridable member of the MiscellaneousPayment group.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			return dao.GetMultiUsingAccountChequeCollectionViaMiscellaneousPayment(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal accountChequeInstance As IEntity)  As Boolean

			' The collection's limit and sort, page number and size 0.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)  As Boolean

			' Uses the caller's limit and sort, unpaged.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Int32, ByVal pageSize As Int32)  As Boolean

			' Not Overridable. Separate from the EmployeePaymentVoucher prefetch variant below.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' accountChequeInstance is forwarded without a Nothing check, and results fill Me.
			return dao.GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath)  As Boolean

			' EmployeePaymentVoucher prefetch route. Paging is not available with a prefetch path
			' here.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath)  As Boolean

			' The only Overridable member of the EmployeePaymentVoucher group.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			return dao.GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal accountChequeInstance As IEntity)  As Boolean

			' The collection's limit and sort, page number and size 0.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)  As Boolean

			' Uses the caller's limit and sort, unpaged.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Int32, ByVal pageSize As Int32)  As Boolean

			' Not Overridable. An override of the VendorPaymentVoucher prefetch variant does not
			' change this path.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' accountChequeInstance is forwarded as given, under Me.Transaction when one is set.
			return dao.GetMultiUsingAccountChequeCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath)  As Boolean

			' VendorPaymentVoucher prefetch route, with no paging parameters.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaVendorPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath)  As Boolean

			' The only Overridable member of the VendorPaymentVoucher group.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			return dao.GetMultiUsingAccountChequeCollectionViaVendorPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal accountChequeInstance As IEntity)  As Boolean

			' The collection's limit and sort, page number and size 0.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)  As Boolean

			' Uses the caller's limit and sort, unpaged.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Int32, ByVal pageSize As Int32)  As Boolean

			' Not Overridable. Independent of the CustomerPaymentVoucher prefetch variant.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' accountChequeInstance is forwarded without a Nothing check, and results are added to
			' Me.
			return dao.GetMultiUsingAccountChequeCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath)  As Boolean

			' CustomerPaymentVoucher prefetch route, with no paging and the collection's limit and
			' sort.
			Return GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(accountChequeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Account entities, related to the passed in AccountChequeEntity. Uses the relation between Account and BankAccount in which AccountChequeEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Account and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath)  As Boolean

			' The only Overridable member of the CustomerPaymentVoucher group.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			return dao.GetMultiUsingAccountChequeCollectionViaCustomerPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Bank entities, related to the passed in MiscellaneousRevenueEntity. Uses the relation between Bank and BankAccount in which MiscellaneousRevenueEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Bank and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(ByVal bankInstance As IEntity)  As Boolean

			' The Bank-side groups take a bankInstance instead of an account cheque. Defaults are
			' the collection's limit and sort, page number and size 0.
			Return GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Bank entities, related to the passed in MiscellaneousRevenueEntity. Uses the relation between Bank and BankAccount in which MiscellaneousRevenueEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Bank and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)  As Boolean

			' Uses the caller's limit and sort, unpaged.
			Return GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Bank entities, related to the passed in MiscellaneousRevenueEntity. Uses the relation between Bank and BankAccount in which MiscellaneousRevenueEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Bank and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Int32, ByVal pageSize As Int32)  As Boolean

			' Not Overridable. Overriding the MiscellaneousRevenue prefetch variant leaves this
			' paging path as it is.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			' bankInstance reaches the DAO without a Nothing check. Results fill Me under
			' Me.Transaction.
			return dao.GetMultiUsingBankCollectionViaMiscellaneousRevenue(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, pageNumber, pageSize)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Bank entities, related to the passed in MiscellaneousRevenueEntity. Uses the relation between Bank and BankAccount in which MiscellaneousRevenueEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Bank and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath)  As Boolean

			' MiscellaneousRevenue prefetch route. It has no paging parameters and uses the
			' collection's limit and sort.
			Return GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Bank entities, related to the passed in MiscellaneousRevenueEntity. Uses the relation between Bank and BankAccount in which MiscellaneousRevenueEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Bank and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Overridable Function GetMultiManyToManyUsingBankCollectionViaMiscellaneousRevenue(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath)  As Boolean

			' The only Overridable member of the MiscellaneousRevenue group. The clear precedes
			' the DAO fill.
			If Not Me.SuppressClearInGetMulti Then Me.Clear()

			Dim dao As BankAccountDAO = DAOFactory.CreateBankAccountDAO()
			return dao.GetMultiUsingBankCollectionViaMiscellaneousRevenue(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, prefetchPathToUse)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Bank entities, related to the passed in EmployeeReceiptVoucherEntity. Uses the relation between Bank and BankAccount in which EmployeeReceiptVoucherEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Bank and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(ByVal bankInstance As IEntity)  As Boolean

			' The collection's limit and sort, page number and size 0, routed through the
			' five-argument paging overload.
			Return GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)

		End Function

		''' <summary>Retrieves in this BankAccountCollection all BankAccountEntity to Bank entities, related to the passed in EmployeeReceiptVoucherEntity. Uses the relation between Bank and BankAccount in which EmployeeReceiptVoucherEntity takes part.<br/><br/></summary>
		''' <remarks>Uses a database specific relation between Bank and BankAccount, in which a database specific intermediate table is used.</remarks>
		Public Overloads Function GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)  As Boolean

			' Uses the caller's limit and sort, with page number and size 0.
			Return GetMultiManyToManyUsingBankCollectionViaEmployeeReceiptVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)

		End Function


		#End Region

	End Class
End Namespace
