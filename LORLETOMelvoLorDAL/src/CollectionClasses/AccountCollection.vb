Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses


Namespace CollectionClasses

	''' <summary>
	''' Strongly typed collection of AccountEntity built on EntityCollectionBase. It is marked
	''' Serializable, and that attribute is paired with the protected SerializationInfo constructor
	''' below, which deserialization of the list goes through.
	''' </summary>
	<Serializable()> _
	Public Class AccountCollection
		Inherits EntityCollectionBase(Of AccountEntity)

		''' <summary>
		''' Uses an AccountEntityFactory. That factory becomes EntityFactoryToUse, which every fetch
		''' in this class hands to the DAO.
		''' </summary>
		Public Sub New()
			MyBase.New(New AccountEntityFactory())
		End Sub

		''' <summary>
		''' Builds the collection with the default factory first and only then copies the given
		''' entities in with AddRange. The IList reference itself is not stored; only its items end
		''' up in this collection.
		''' </summary>
		Public Sub New(ByVal initialContents As IList(Of AccountEntity))
			MyBase.New(New AccountEntityFactory())
			' Placed after MyBase.New because VB requires the base constructor call to be the
			' first statement of a constructor.
			Me.AddRange(initialContents)
		End Sub

		''' <summary>
		''' Lets a caller substitute another IEntityFactory. Because every fetch below passes
		''' Me.EntityFactoryToUse to the DAO, this factory determines what builds the entities for
		''' fetched rows.
		''' </summary>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>
		''' Deserialization constructor, invoked by the formatter rather than by application code.
		''' It only forwards info and context so that the base class restores its own state.
		''' </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub


		''' <summary>
		''' Loads the accounts related through the many-to-one link to finalAccountInstance. It uses
		''' the collection's current MaxNumberOfItemsToReturn and SortClauses, passes no extra
		''' filter, and uses 0 for both page number and page size.
		''' </summary>
		Public Function GetMultiManyToOne(ByVal finalAccountInstance As IEntity) As Boolean
			Return GetMultiManyToOne(finalAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function
		''' <summary>
		''' Adds a predicate that reaches the worker as Filter. When finalAccountInstance is set,
		''' the DAO receives the predicate alongside it; when it is Nothing, the predicate is the
		''' only restriction used.
		''' </summary>
		Public Function GetMultiManyToOne(ByVal finalAccountInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			Return GetMultiManyToOne(finalAccountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function
		''' <summary>
		''' Takes the row limit and sort order from the caller instead of from the collection's
		''' properties; page number and size still go through as 0, 0.
		''' </summary>
		Public Function GetMultiManyToOne(ByVal finalAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			Return GetMultiManyToOne(finalAccountInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function
		''' <summary>
		''' Many-to-one worker. It is Overridable, and all three shorter GetMultiManyToOne overloads
		''' end here, so an override changes every one of them.
		''' </summary>
		Public Overridable Function GetMultiManyToOne(ByVal finalAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Starts False and is OR-ed with the null test on the next line, so it ends up True
			' exactly when finalAccountInstance is Nothing.
			Dim doNotExecuteQuery As Boolean = False
			doNotExecuteQuery = doNotExecuteQuery OrElse finalAccountInstance Is Nothing
			' With no related entity the call falls back to the base GetMulti, using the Filter
			' alone and Nothing for relations. For example, GetMultiManyToOne(Nothing, f) becomes
			' GetMulti(f, MaxNumberOfItemsToReturn, SortClauses, Nothing, 0, 0). This path returns
			' before the Clear below runs.
			If doNotExecuteQuery Then
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' Clears only when SuppressClearInGetMulti is False. The DAO receives this collection
			' as its destination, so with the flag set, a second fetch adds to the entities
			' already loaded instead of replacing them.
			If Not SuppressClearInGetMulti Then Me.Clear()
			' A new AccountDAO is created on every call, so no DAO state carries over between
			' fetches; the transaction is read from Me.Transaction at call time.
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			' The DAO takes its arguments in a different order from this method: transaction,
			' destination collection, limit, sort, factory, filter, related entity, then page
			' number and size. Its Boolean result is returned unchanged.
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, Filter, finalAccountInstance, pageNumber, pageSize)
		End Function
		''' <summary>
		''' Deletes in the data source the accounts related to finalAccountInstance, inside
		''' Me.Transaction, and returns the DAO's Integer result. Unlike the fetch, this method has
		''' no Nothing check, so the entity goes to the DAO as given. The entities already held in
		''' this collection are not touched.
		''' </summary>
		Public Function DeleteMultiManyToOne(ByVal finalAccountInstance As IEntity) As Integer
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.DeleteMulti(Me.Transaction, finalAccountInstance)
		End Function
		''' <summary>Updates in the data source all entities of type 'Account' related to the passed entity to values defined in the passed entity with new values.</summary>
		''' <param name="entityWithNewValues">Entity with fields to update set to new values which have to be applied in the persistent storage.</param>
		''' <returns>Amount of rows affected.</returns>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As AccountEntity, ByVal finalAccountInstance As IEntity) As Integer
			' Runs through a new DAO within Me.Transaction; entityWithNewValues is passed before
			' the transaction to match the DAO's parameter order. As with the delete, entities
			' already loaded in this collection are not changed in memory.
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, finalAccountInstance)
		End Function
	
		''' <summary>
		''' Fetches the accounts linked to bankInstance through ReceiptVoucher. This short form
		''' supplies the collection's limit and sort, plus 0, 0 for page number and size, and lands
		''' in the paged overload three methods down.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaReceiptVoucher(ByVal bankInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingBankCollectionViaReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		''' <summary>
		''' Caller-chosen limit and sort, still forwarding 0, 0 for page number and size.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingBankCollectionViaReceiptVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker for this relation. It is not Overridable, so overriding the prefetch worker
		''' below does not change calls that come through here.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Follows the same clear rule as GetMultiManyToOne: the clear is skipped when
			' SuppressClearInGetMulti is True, leaving earlier entities in place.
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			' Unlike GetMultiManyToOne, this worker has no Nothing check, so bankInstance reaches
			' the DAO as passed. These relation fetches also take no Filter parameter.
			Return dao.GetMultiUsingBankCollectionViaReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, pageNumber, pageSize)
		End Function
		''' <summary>
		''' Prefetch form. It reads MaxNumberOfItemsToReturn and SortClauses from the collection and
		''' resolves to the four-argument prefetch overload, so it never passes a page number or
		''' size.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaReceiptVoucher(ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingBankCollectionViaReceiptVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Overridable prefetch worker. The DAO call here takes prefetchPathToUse in place of page
		''' number and size, so a single call cannot both page and prefetch.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankCollectionViaReceiptVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingBankCollectionViaReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' Same five-overload shape as the ReceiptVoucher group above, but for accounts linked to
		''' bankInstance through PaymentVoucher. This form supplies the collection's limit and sort
		''' and 0, 0.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaPaymentVoucher(ByVal bankInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingBankCollectionViaPaymentVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingBankCollectionViaPaymentVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingBankCollectionViaPaymentVoucher(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker, not Overridable. It clears unless SuppressClearInGetMulti is set, then
		''' calls GetMultiUsingBankCollectionViaPaymentVoucher with this collection as the
		''' destination.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaPaymentVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingBankCollectionViaPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingBankCollectionViaPaymentVoucher(ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingBankCollectionViaPaymentVoucher(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Overridable prefetch worker for the PaymentVoucher link; an override here leaves the
		''' paged path in the overload above unchanged.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankCollectionViaPaymentVoucher(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingBankCollectionViaPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' Accounts linked to bankInstance through BankAccount. The one- and three-argument forms
		''' reach the paged worker, and the two-argument prefetch form reaches the Overridable
		''' worker at the end of the group.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaBankAccount(ByVal bankInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingBankCollectionViaBankAccount(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingBankCollectionViaBankAccount(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingBankCollectionViaBankAccount(bankInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' The bank entity goes to the DAO after the factory and before the paging values, the same
		''' slot every relation fetch in this class uses.
		''' </summary>
		Public Function GetMultiManyToManyUsingBankCollectionViaBankAccount(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingBankCollectionViaBankAccount(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingBankCollectionViaBankAccount(ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingBankCollectionViaBankAccount(bankInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Prefetch worker; the bank entity and the prefetch path are the DAO's last two arguments.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingBankCollectionViaBankAccount(ByVal bankInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingBankCollectionViaBankAccount(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, bankInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' Accounts linked to costCenterInstance through CostCenterAllocation; this short form uses
		''' the collection's own limit and sort.
		''' </summary>
		Public Function GetMultiManyToManyUsingCostCenterCollectionViaCostCenterAllocation(ByVal costCenterInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingCostCenterCollectionViaCostCenterAllocation(costCenterInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingCostCenterCollectionViaCostCenterAllocation(ByVal costCenterInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingCostCenterCollectionViaCostCenterAllocation(costCenterInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Whether the fetch replaces or adds to the current contents is decided by
		''' SuppressClearInGetMulti before the DAO fills this collection.
		''' </summary>
		Public Function GetMultiManyToManyUsingCostCenterCollectionViaCostCenterAllocation(ByVal costCenterInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingCostCenterCollectionViaCostCenterAllocation(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, costCenterInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingCostCenterCollectionViaCostCenterAllocation(ByVal costCenterInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingCostCenterCollectionViaCostCenterAllocation(costCenterInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Overridable, so a subclass can change only the prefetch variant of this relation fetch.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCostCenterCollectionViaCostCenterAllocation(ByVal costCenterInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingCostCenterCollectionViaCostCenterAllocation(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, costCenterInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' First of three Currency groups, for accounts linked to currencyInstance through Vendor.
		''' Each Currency group calls a different DAO method, so the overload name alone selects
		''' which DAO query runs.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaVendor(ByVal currencyInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaVendor(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaVendor(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaVendor(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker; it calls GetMultiUsingCurrencyCollectionViaVendor with Me.Transaction and
		''' Me.EntityFactoryToUse.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaVendor(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingCurrencyCollectionViaVendor(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaVendor(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaVendor(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Prefetch worker for the Vendor link, Overridable like the other prefetch workers.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaVendor(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingCurrencyCollectionViaVendor(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' Currency through ReceiptVoucher; same shape as the Vendor group, but bound to its own
		''' DAO method.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaReceiptVoucher(ByVal currencyInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaReceiptVoucher(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaReceiptVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaReceiptVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker. The default overloads reach it with 0, 0, while a caller wanting a page
		''' passes its own page number and size here.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaReceiptVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingCurrencyCollectionViaReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaReceiptVoucher(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaReceiptVoucher(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Prefetch worker; prefetchPathToUse goes to the DAO unchanged.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaReceiptVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingCurrencyCollectionViaReceiptVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' Currency through PaymentVoucher, the third Currency group.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPaymentVoucher(ByVal currencyInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaPaymentVoucher(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPaymentVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaPaymentVoucher(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker; it returns the DAO's Boolean directly.
		''' </summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPaymentVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingCurrencyCollectionViaPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaPaymentVoucher(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaPaymentVoucher(currencyInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Overridable prefetch worker for the PaymentVoucher link.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaPaymentVoucher(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingCurrencyCollectionViaPaymentVoucher(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' EmployeeDepartment group. This group and the four that follow, whose names end in
		''' underscores, all take employeeDepartmentInstance and differ only in the DAO method they
		''' call, which carries the same suffix.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(ByVal employeeDepartmentInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(employeeDepartmentInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(employeeDepartmentInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker; clears as governed by SuppressClearInGetMulti, then calls
		''' GetMultiUsingEmployeeDepartmentCollectionViaEmployee.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeDepartmentCollectionViaEmployee(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeDepartmentInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(ByVal employeeDepartmentInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(employeeDepartmentInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Prefetch worker for the unsuffixed variant.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeDepartmentCollectionViaEmployee(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeDepartmentInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' Variant ending in three underscores. Its overloads call only each other and
		''' GetMultiUsingEmployeeDepartmentCollectionViaEmployee___, so renaming it requires
		''' changing both sides together.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee___(ByVal employeeDepartmentInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee___(employeeDepartmentInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee___(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee___(employeeDepartmentInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker for the three-underscore variant.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee___(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeDepartmentCollectionViaEmployee___(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeDepartmentInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee___(ByVal employeeDepartmentInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee___(employeeDepartmentInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Prefetch worker for the three-underscore variant.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee___(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeDepartmentCollectionViaEmployee___(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeDepartmentInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' Variant ending in two underscores, bound to the DAO method with the same suffix.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee__(ByVal employeeDepartmentInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee__(employeeDepartmentInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee__(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee__(employeeDepartmentInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker for the two-underscore variant.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee__(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeDepartmentCollectionViaEmployee__(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeDepartmentInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee__(ByVal employeeDepartmentInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee__(employeeDepartmentInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Prefetch worker for the two-underscore variant.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee__(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeDepartmentCollectionViaEmployee__(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeDepartmentInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' Variant ending in one underscore, bound to
		''' GetMultiUsingEmployeeDepartmentCollectionViaEmployee_.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee_(ByVal employeeDepartmentInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee_(employeeDepartmentInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee_(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee_(employeeDepartmentInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker for the one-underscore variant.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee_(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeDepartmentCollectionViaEmployee_(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeDepartmentInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee_(ByVal employeeDepartmentInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee_(employeeDepartmentInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Prefetch worker for the one-underscore variant.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee_(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeDepartmentCollectionViaEmployee_(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeDepartmentInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' Variant ending in four underscores, the last EmployeeDepartment group.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee____(ByVal employeeDepartmentInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee____(employeeDepartmentInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee____(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee____(employeeDepartmentInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker for the four-underscore variant.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee____(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeDepartmentCollectionViaEmployee____(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeDepartmentInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee____(ByVal employeeDepartmentInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee____(employeeDepartmentInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Prefetch worker for the four-underscore variant.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee____(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeDepartmentCollectionViaEmployee____(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeDepartmentInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' EmployeeJobTitle group with a one-underscore suffix. The JobTitle groups appear in the
		''' order _, none, __, ____, ___, so when editing, match them by suffix rather than by
		''' position.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee_(ByVal employeeJobTitleInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee_(employeeJobTitleInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee_(ByVal employeeJobTitleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee_(employeeJobTitleInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker calling GetMultiUsingEmployeeJobTitleCollectionViaEmployee_.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee_(ByVal employeeJobTitleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeJobTitleCollectionViaEmployee_(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeJobTitleInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee_(ByVal employeeJobTitleInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee_(employeeJobTitleInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Prefetch worker for the one-underscore JobTitle variant.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee_(ByVal employeeJobTitleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeJobTitleCollectionViaEmployee_(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeJobTitleInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' JobTitle variant without a suffix.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(ByVal employeeJobTitleInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(employeeJobTitleInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(ByVal employeeJobTitleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(employeeJobTitleInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker for the unsuffixed JobTitle variant.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(ByVal employeeJobTitleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeJobTitleCollectionViaEmployee(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeJobTitleInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(ByVal employeeJobTitleInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(employeeJobTitleInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Prefetch worker for the unsuffixed JobTitle variant.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(ByVal employeeJobTitleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeJobTitleCollectionViaEmployee(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeJobTitleInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' JobTitle variant ending in two underscores.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee__(ByVal employeeJobTitleInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee__(employeeJobTitleInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee__(ByVal employeeJobTitleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee__(employeeJobTitleInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker for the two-underscore JobTitle variant.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee__(ByVal employeeJobTitleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeJobTitleCollectionViaEmployee__(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeJobTitleInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee__(ByVal employeeJobTitleInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee__(employeeJobTitleInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Prefetch worker for the two-underscore JobTitle variant.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee__(ByVal employeeJobTitleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeJobTitleCollectionViaEmployee__(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeJobTitleInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' JobTitle variant ending in four underscores.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee____(ByVal employeeJobTitleInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee____(employeeJobTitleInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee____(ByVal employeeJobTitleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee____(employeeJobTitleInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker for the four-underscore JobTitle variant.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee____(ByVal employeeJobTitleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeJobTitleCollectionViaEmployee____(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeJobTitleInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee____(ByVal employeeJobTitleInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee____(employeeJobTitleInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Prefetch worker for the four-underscore JobTitle variant.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee____(ByVal employeeJobTitleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeJobTitleCollectionViaEmployee____(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeJobTitleInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' JobTitle variant ending in three underscores, the last JobTitle group.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee___(ByVal employeeJobTitleInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee___(employeeJobTitleInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee___(ByVal employeeJobTitleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee___(employeeJobTitleInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker for the three-underscore JobTitle variant.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee___(ByVal employeeJobTitleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeJobTitleCollectionViaEmployee___(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeJobTitleInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee___(ByVal employeeJobTitleInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee___(employeeJobTitleInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Prefetch worker for the three-underscore JobTitle variant.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee___(ByVal employeeJobTitleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeJobTitleCollectionViaEmployee___(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeJobTitleInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' EmployeeNationality group without a suffix. The Nationality variants follow in the order
		''' none, _, __, ____, ___.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(ByVal employeeNationalityInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(employeeNationalityInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(ByVal employeeNationalityInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(employeeNationalityInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker calling GetMultiUsingEmployeeNationalityCollectionViaEmployee.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(ByVal employeeNationalityInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeNationalityCollectionViaEmployee(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeNationalityInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(ByVal employeeNationalityInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(employeeNationalityInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Prefetch worker for the unsuffixed Nationality variant.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(ByVal employeeNationalityInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeNationalityCollectionViaEmployee(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeNationalityInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' Nationality variant ending in one underscore.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee_(ByVal employeeNationalityInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee_(employeeNationalityInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee_(ByVal employeeNationalityInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee_(employeeNationalityInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker for the one-underscore Nationality variant.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee_(ByVal employeeNationalityInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeNationalityCollectionViaEmployee_(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeNationalityInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee_(ByVal employeeNationalityInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee_(employeeNationalityInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Prefetch worker for the one-underscore Nationality variant.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee_(ByVal employeeNationalityInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeNationalityCollectionViaEmployee_(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeNationalityInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' Nationality variant ending in two underscores.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee__(ByVal employeeNationalityInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee__(employeeNationalityInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee__(ByVal employeeNationalityInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee__(employeeNationalityInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker for the two-underscore Nationality variant.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee__(ByVal employeeNationalityInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeNationalityCollectionViaEmployee__(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeNationalityInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee__(ByVal employeeNationalityInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee__(employeeNationalityInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Prefetch worker for the two-underscore Nationality variant.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee__(ByVal employeeNationalityInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeNationalityCollectionViaEmployee__(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeNationalityInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' Nationality variant ending in four underscores.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee____(ByVal employeeNationalityInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee____(employeeNationalityInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee____(ByVal employeeNationalityInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee____(employeeNationalityInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker for the four-underscore Nationality variant.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee____(ByVal employeeNationalityInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeNationalityCollectionViaEmployee____(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeNationalityInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee____(ByVal employeeNationalityInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee____(employeeNationalityInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Prefetch worker for the four-underscore Nationality variant.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee____(ByVal employeeNationalityInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeNationalityCollectionViaEmployee____(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeNationalityInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' Nationality variant ending in three underscores.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee___(ByVal employeeNationalityInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee___(employeeNationalityInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee___(ByVal employeeNationalityInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee___(employeeNationalityInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker for the three-underscore Nationality variant.
		''' </summary>
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee___(ByVal employeeNationalityInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeNationalityCollectionViaEmployee___(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeNationalityInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee___(ByVal employeeNationalityInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee___(employeeNationalityInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Prefetch worker for the three-underscore Nationality variant.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee___(ByVal employeeNationalityInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingEmployeeNationalityCollectionViaEmployee___(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeNationalityInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' Accounts linked to journalInstance through JournalDetail, following the same
		''' five-overload pattern.
		''' </summary>
		Public Function GetMultiManyToManyUsingJournalCollectionViaJournalDetail(ByVal journalInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingJournalCollectionViaJournalDetail(journalInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingJournalCollectionViaJournalDetail(ByVal journalInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingJournalCollectionViaJournalDetail(journalInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker; calls GetMultiUsingJournalCollectionViaJournalDetail.
		''' </summary>
		Public Function GetMultiManyToManyUsingJournalCollectionViaJournalDetail(ByVal journalInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingJournalCollectionViaJournalDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, journalInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingJournalCollectionViaJournalDetail(ByVal journalInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingJournalCollectionViaJournalDetail(journalInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Overridable prefetch worker for the JournalDetail link.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingJournalCollectionViaJournalDetail(ByVal journalInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingJournalCollectionViaJournalDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, journalInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' Accounts linked through PaymentVoucherDetail to a given payment voucher. Here the
		''' voucher itself is the filter entity, whereas the Bank and Currency groups via
		''' PaymentVoucher filter on a bank or currency.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentVoucherCollectionViaPaymentVoucherDetail(ByVal paymentVoucherInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingPaymentVoucherCollectionViaPaymentVoucherDetail(paymentVoucherInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingPaymentVoucherCollectionViaPaymentVoucherDetail(ByVal paymentVoucherInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingPaymentVoucherCollectionViaPaymentVoucherDetail(paymentVoucherInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker for the PaymentVoucherDetail link.
		''' </summary>
		Public Function GetMultiManyToManyUsingPaymentVoucherCollectionViaPaymentVoucherDetail(ByVal paymentVoucherInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingPaymentVoucherCollectionViaPaymentVoucherDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentVoucherInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingPaymentVoucherCollectionViaPaymentVoucherDetail(ByVal paymentVoucherInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingPaymentVoucherCollectionViaPaymentVoucherDetail(paymentVoucherInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Prefetch worker for the PaymentVoucherDetail link.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingPaymentVoucherCollectionViaPaymentVoucherDetail(ByVal paymentVoucherInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingPaymentVoucherCollectionViaPaymentVoucherDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, paymentVoucherInstance, prefetchPathToUse)
		End Function
	
		''' <summary>
		''' Accounts linked through ReceiptVoucherDetail to a given receipt voucher, which here is
		''' the filter entity.
		''' </summary>
		Public Function GetMultiManyToManyUsingReceiptVoucherCollectionViaReceiptVoucherDetail(ByVal receiptVoucherInstance As IEntity) As Boolean
			Return GetMultiManyToManyUsingReceiptVoucherCollectionViaReceiptVoucherDetail(receiptVoucherInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingReceiptVoucherCollectionViaReceiptVoucherDetail(ByVal receiptVoucherInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingReceiptVoucherCollectionViaReceiptVoucherDetail(receiptVoucherInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Paged worker for the ReceiptVoucherDetail link.
		''' </summary>
		Public Function GetMultiManyToManyUsingReceiptVoucherCollectionViaReceiptVoucherDetail(ByVal receiptVoucherInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingReceiptVoucherCollectionViaReceiptVoucherDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, receiptVoucherInstance, pageNumber, pageSize)
		End Function
		Public Function GetMultiManyToManyUsingReceiptVoucherCollectionViaReceiptVoucherDetail(ByVal receiptVoucherInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingReceiptVoucherCollectionViaReceiptVoucherDetail(receiptVoucherInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Prefetch worker for the ReceiptVoucherDetail link.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingReceiptVoucherCollectionViaReceiptVoucherDetail(ByVal receiptVoucherInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then Me.Clear()
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiUsingReceiptVoucherCollectionViaReceiptVoucherDetail(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, receiptVoucherInstance, prefetchPathToUse)
		End Function
	

		''' <summary>
		''' Shared, so no collection instance is involved. No Me.Transaction is passed, and rows
		''' come back as a DataTable rather than entities in this list. This form passes Nothing for
		''' relations and 0, 0 for page number and size.
		''' </summary>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function
		''' <summary>
		''' Adds relations for filters that reach other tables; page number and size are still 0, 0.
		''' </summary>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function
		''' <summary>
		''' Reorders the arguments for the DAO as limit, sort, filter, relations, page number, page
		''' size.
		''' </summary>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Calculates an aggregate value based on a single table field</summary>
		''' <param name="fieldIndex">A value from the enum AccountFieldIndex, indicating the field to calculate the aggregate with.</param>
		''' <param name="aggregateToApply">An aggregate value used in calculating the aggregate</param>
		Public Function GetScalar(ByVal fieldIndex As AccountFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' Passes Nothing for expression, filter, relations and group-by, so only the aggregate
			' is applied to the bare field.
			Return Me.GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Calculates an aggregate value based on a single table field</summary>
		''' <param name="fieldIndex">A value from the enum AccountFieldIndex, indicating the field to calculate the aggregate with.</param>
		''' <param name="expressionToExecute">An IExpression which holds the expression to calculate.</param>
		''' <param name="aggregateToApply">An aggregate value used in calculating the aggregate</param>
		Public Function GetScalar(ByVal fieldIndex As AccountFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			' Adds an expression, while filter, relations and group-by stay Nothing.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Calculates an aggregate value based on a single table field</summary>
		''' <param name="fieldIndex">A value from the enum AccountFieldIndex, indicating the field to calculate the aggregate with.</param>
		''' <param name="expressionToExecute">An IExpression which holds the expression to calculate.</param>
		''' <param name="aggregateToApply">An aggregate value used in calculating the aggregate</param>
		''' <param name="Filter">Filter to limit the resultset.</param>
		Public Function GetScalar(ByVal fieldIndex As AccountFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			' Adds a filter. Relations stays Nothing, so no relations are supplied for the filter.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function


		''' <summary>Calculates an aggregate value based on a single table field</summary>
		''' <param name="fieldIndex">A value from the enum AccountFieldIndex, indicating the field to calculate the aggregate with.</param>
		''' <param name="expressionToExecute">An IExpression which holds the expression to calculate.</param>
		''' <param name="aggregateToApply">An aggregate value used in calculating the aggregate</param>
		''' <param name="Filter">Filter to limit the resultset.</param>
		''' <param name="groupByClause">The group by clause collection used to create a group by resultset.</param>
		Public Function GetScalar(ByVal fieldIndex As AccountFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' Nothing goes into the relations slot and groupByClause last, matching the
			' six-argument worker's parameter order.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function


		''' <summary>Calculates an aggregate value based on a single table field</summary>
		''' <param name="fieldIndex">A value from the enum AccountFieldIndex, indicating the field to calculate the aggregate with.</param>
		''' <param name="expressionToExecute">An IExpression which holds the expression to calculate.</param>
		''' <param name="aggregateToApply">An aggregate value used in calculating the aggregate</param>
		''' <param name="Filter">Filter to limit the resultset.</param>
		''' <param name="relations">Relations used by the filter.</param>
		''' <param name="groupByClause">The group by clause collection used to create a group by resultset.</param>
		Public Overridable Function GetScalar(ByVal fieldIndex As AccountFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' A one-field EntityFields set holds the single column the scalar query reads.
			Dim fields As New EntityFields(1)
			' Creates the field for the given AccountFieldIndex; the two tests below merge any
			' expression or aggregate it already carries with the arguments.
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' The caller's expression wins when one is given. When expressionToExecute is Nothing,
			' a field that already has an expression keeps it, and a field without one is assigned
			' Nothing, which changes nothing.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' Same rule for aggregates. A field carrying Sum stays Sum when the caller passes None
			' and becomes Count when Count is passed; a field carrying None takes whatever is
			' passed, including None.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			' A fresh DAO runs the query inside Me.Transaction, and the untyped Object it returns
			' is passed straight back.
			Dim dao As AccountDAO = DAOFactory.CreateAccountDAO()
			Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function


		''' <summary>Factory method for creating the DAO Object used by the collection (as IDAO)</summary>
		''' <returns>Ready to use IDAO object</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Overrides the base-class hook that supplies a DAO; it returns the same AccountDAO
			' type the methods above create directly.
			Return DAOFactory.CreateAccountDAO()
		End Function


		''' <summary>Creates a new Transaction object</summary>
		''' <returns>Ready to use ITransaction implementing object</returns>
		''' <param name="levelOfIsolation">Desired level of isolation for the transaction to start</param>
		''' <param name="name">Name for the transaction</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Overrides the base-class hook for starting a transaction; it passes the isolation
			' level and name straight to the Transaction constructor.
			Return New Transaction(levelOfIsolation, name)
		End Function


	End Class
End Namespace
