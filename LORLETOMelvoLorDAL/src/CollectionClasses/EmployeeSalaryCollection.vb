Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Collections
Imports System.Collections.Generic
Imports System.Xml.XPath
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace CollectionClasses
	''' <summary><i>Auto-generated</i> - Represents a collection of entities. This class produces an high-performance datareader/datatable binding and is the only recommended base class to use with custom sublassing.</summary>
	<Serializable()>Public Class EmployeeSalaryCollection
		Inherits EntityCollectionBase(Of EmployeeSalaryEntity)

#Region "Class Constructors"

		''' <summary>Initializes a new instance of the <see cref="EmployeeSalaryCollection"/> class.</summary>
		Public Sub New()
			' The factory is fixed to EmployeeSalaryEntityFactory. GetMulti calls pass it on as
			' EntityFactoryToUse.
			Me.New(New EmployeeSalaryEntityFactory)
		End Sub

		''' <summary>Initializes a new instance of the <see cref="EmployeeSalaryCollection"/> class.</summary>
		''' <param name="initialContents">The initial contents of this collection.</param>
		Public Sub New(ByVal initialContents As IList(Of EmployeeSalaryEntity))
			' Chaining first sets the factory before any item is added. In Visual Basic, Me.New
			' must be the first statement anyway.
			Me.New(New EmployeeSalaryEntityFactory)
			' The given entities are added in list order, after the factory is in place.
			MyBase.AddRange(initialContents)
		End Sub

		''' <summary>Initializes a new instance of the <see cref="EmployeeSalaryCollection"/> class.</summary>
		''' <param name="entityFactoryToUse">The factory to use for creating new entities.</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
            ' The factory given here is the one every fetch in this class passes to the DAO as
            ' EntityFactoryToUse.
            MyBase.New(entityFactoryToUse)
        End Sub

		''' <summary> CTor</summary>
		''' <remarks></remarks>
		''' <exclude/>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' This is the deserialization path for the Serializable attribute, and the base class
            ' restores its own state. A subclass that adds fields must read them back here itself.
            MyBase.New(info, context)
        End Sub

#End Region

#Region "GetMultiManyToMany (m:n)"

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal accountChequeInstance As IEntity) As Boolean
            ' The collection's current MaxNumberOfItemsToReturn and SortClauses are used, so
            ' setting those properties beforehand changes what this returns. Page number and page
            ' size are both passed as 0.
            Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of entities returned.</param>
        ''' <param name="sortClauses">the order by information to sort the resultset. </param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
            ' The caller's limit and sort clauses are kept, and page number and page size are
            ' passed as 0.
            Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of entities returned.</param>
        ''' <param name="pageSize">the pagesize of the resultset. If 0 or negative, the default value is 100.</param>
        ''' <param name="pageNumber">the number of the page to load. Pages start at 1</param>
        ''' <param name="sortClauses">the order by information to sort the resultset. </param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' Unless SuppressClearInGetMulti is set, the current contents are dropped before the
            ' fetch starts, so a fetch that fails still leaves the collection empty. With it set,
            ' fetched entities are added after those already present, and duplicates are possible
            ' across repeated calls.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            ' A new DAO is created on every call; none is stored on the collection.
            Dim dao As EmployeeSalaryDAO = DAOFactory.CreateEmployeeSalaryDAO
            ' The DAO fills this collection (Me) itself and builds entities with
            ' EntityFactoryToUse. Passing Transaction makes the read part of whatever transaction
            ' this collection is enlisted in. The related instance comes after the factory here.
            ' pageNumber and pageSize are both Integer, so swapping them would still compile and
            ' load the wrong page.
            Return dao.GetMultiUsingAccountChequeCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, accountChequeInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="prefetchPathToUse">The prefetch path to use.</param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal accountChequeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' Only the prefetch-path overloads reach the Overridable version below. The one- and
            ' three-argument overloads go to the paged version, which is not Overridable, so
            ' overriding in a subclass does not affect those paths.
            Return GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(accountChequeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use.</param>
        ''' <param name="sortClauses">the order by information to sort the resultset. </param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Overridable Function GetMultiManyToManyUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal accountChequeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' This uses the same clear-or-append rule as the paged overload. The clear runs before
			' the DAO call, not after it.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
            Dim dao As EmployeeSalaryDAO = DAOFactory.CreateEmployeeSalaryDAO
            ' This path carries no page number or size. The prefetch path is handed to the DAO
            ' together with the related instance, and related entities are loaded in the same
            ' call.
            Return dao.GetMultiUsingAccountChequeCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, accountChequeInstance, prefetchPathToUse)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal bankAccountInstance As IEntity) As Boolean
            ' This follows the same flow as the cheque overloads above: the collection's limit and
            ' sort clauses, with page number and size both 0.
            Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of entities returned.</param>
        ''' <param name="sortClauses">the order by information to sort the resultset. </param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
            Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of entities returned.</param>
        ''' <param name="pageSize">the pagesize of the resultset. If 0 or negative, the default value is 100.</param>
        ''' <param name="pageNumber">the number of the page to load. Pages start at 1</param>
        ''' <param name="sortClauses">the order by information to sort the resultset. </param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' Unless SuppressClearInGetMulti is set, the collection is cleared before the fetch;
            ' otherwise results are appended to the current contents.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeSalaryDAO = DAOFactory.CreateEmployeeSalaryDAO
            ' The DAO fills Me inside this collection's Transaction. Keep pageNumber before
            ' pageSize; both are Integer.
            Return dao.GetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="prefetchPathToUse">The prefetch path to use.</param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' This routes to the Overridable prefetch version, not to the paged one.
            Return GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(bankAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use.</param>
        ''' <param name="sortClauses">the order by information to sort the resultset. </param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Overridable Function GetMultiManyToManyUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal bankAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' The clear happens before the fetch, so a failed fetch leaves the collection empty.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
            Dim dao As EmployeeSalaryDAO = DAOFactory.CreateEmployeeSalaryDAO
            ' No paging applies here; the prefetch path goes to the DAO with the related instance.
            Return dao.GetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, bankAccountInstance, prefetchPathToUse)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal cashAccountInstance As IEntity) As Boolean
            ' Uses the collection's limit and sort clauses, with page number and size both 0.
            Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of entities returned.</param>
        ''' <param name="sortClauses">the order by information to sort the resultset. </param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
            Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of entities returned.</param>
        ''' <param name="pageSize">the pagesize of the resultset. If 0 or negative, the default value is 100.</param>
        ''' <param name="pageNumber">the number of the page to load. Pages start at 1</param>
        ''' <param name="sortClauses">the order by information to sort the resultset. </param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' Unless SuppressClearInGetMulti is set, the collection is cleared before the fetch;
            ' otherwise results are appended.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeSalaryDAO = DAOFactory.CreateEmployeeSalaryDAO
            ' The DAO fills Me inside this collection's Transaction. Keep pageNumber before
            ' pageSize; both are Integer.
            Return dao.GetMultiUsingCashAccountCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="prefetchPathToUse">The prefetch path to use.</param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal cashAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' This routes to the Overridable prefetch version, not to the paged one.
            Return GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(cashAccountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use.</param>
        ''' <param name="sortClauses">the order by information to sort the resultset. </param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Overridable Function GetMultiManyToManyUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal cashAccountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' The clear happens before the fetch, so a failed fetch leaves the collection empty.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
            Dim dao As EmployeeSalaryDAO = DAOFactory.CreateEmployeeSalaryDAO
            Return dao.GetMultiUsingCashAccountCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, cashAccountInstance, prefetchPathToUse)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As IEntity) As Boolean
            ' Uses the collection's limit and sort clauses, with page number and size both 0.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of entities returned.</param>
        ''' <param name="sortClauses">the order by information to sort the resultset. </param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of entities returned.</param>
        ''' <param name="pageSize">the pagesize of the resultset. If 0 or negative, the default value is 100.</param>
        ''' <param name="pageNumber">the number of the page to load. Pages start at 1</param>
        ''' <param name="sortClauses">the order by information to sort the resultset. </param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' Unless SuppressClearInGetMulti is set, the collection is cleared before the fetch;
            ' otherwise results are appended.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeSalaryDAO = DAOFactory.CreateEmployeeSalaryDAO
            ' The DAO fills Me inside this collection's Transaction. Keep pageNumber before
            ' pageSize; both are Integer.
            Return dao.GetMultiUsingCurrencyCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, currencyInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="prefetchPathToUse">The prefetch path to use.</param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' This routes to the Overridable prefetch version, not to the paged one.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use.</param>
        ''' <param name="sortClauses">the order by information to sort the resultset. </param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeSalaryDetail(ByVal currencyInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' The clear happens before the fetch, so a failed fetch leaves the collection empty.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
            Dim dao As EmployeeSalaryDAO = DAOFactory.CreateEmployeeSalaryDAO
            Return dao.GetMultiUsingCurrencyCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, currencyInstance, prefetchPathToUse)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity) As Boolean
            ' Uses the collection's limit and sort clauses, with page number and size both 0.
            Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of entities returned.</param>
        ''' <param name="sortClauses">the order by information to sort the resultset. </param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
            Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of entities returned.</param>
        ''' <param name="pageSize">the pagesize of the resultset. If 0 or negative, the default value is 100.</param>
        ''' <param name="pageNumber">the number of the page to load. Pages start at 1</param>
        ''' <param name="sortClauses">the order by information to sort the resultset. </param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' Unless SuppressClearInGetMulti is set, the collection is cleared before the fetch;
            ' otherwise results are appended.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeSalaryDAO = DAOFactory.CreateEmployeeSalaryDAO
            ' The DAO fills Me inside this collection's Transaction. Keep pageNumber before
            ' pageSize; both are Integer.
            Return dao.GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="prefetchPathToUse">The prefetch path to use.</param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' This routes to the Overridable prefetch version, not to the paged one.
            Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use.</param>
        ''' <param name="sortClauses">the order by information to sort the resultset. </param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeSalaryDetail(ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' The clear happens before the fetch, so a failed fetch leaves the collection empty.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
            Dim dao As EmployeeSalaryDAO = DAOFactory.CreateEmployeeSalaryDAO
            Return dao.GetMultiUsingEmployeeCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, prefetchPathToUse)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal paymentTypeInstance As IEntity) As Boolean
            ' Uses the collection's limit and sort clauses, with page number and size both 0.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of entities returned.</param>
        ''' <param name="sortClauses">the order by information to sort the resultset. </param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As Boolean
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of entities returned.</param>
        ''' <param name="pageSize">the pagesize of the resultset. If 0 or negative, the default value is 100.</param>
        ''' <param name="pageNumber">the number of the page to load. Pages start at 1</param>
        ''' <param name="sortClauses">the order by information to sort the resultset. </param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' Unless SuppressClearInGetMulti is set, the collection is cleared before the fetch;
            ' otherwise results are appended.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As EmployeeSalaryDAO = DAOFactory.CreateEmployeeSalaryDAO
            ' The DAO fills Me inside this collection's Transaction. Keep pageNumber before
            ' pageSize; both are Integer.
            Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="prefetchPathToUse">The prefetch path to use.</param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal paymentTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            ' This routes to the Overridable prefetch version, not to the paged one.
            Return GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(paymentTypeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Performs the fetch of the entities related to this entity for a many-to-many relation of the type m:n, using a relation of the type m:1 and one of 1:m.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return.</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use.</param>
        ''' <param name="sortClauses">the order by information to sort the resultset. </param>
        ''' <remarks>Uses RelationClasses.GenericManyToManyRelation to do the actual fetch</remarks>
        Public Overridable Function GetMultiManyToManyUsingPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' The clear happens before the fetch, so a failed fetch leaves the collection empty.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
            Dim dao As EmployeeSalaryDAO = DAOFactory.CreateEmployeeSalaryDAO
            Return dao.GetMultiUsingPaymentTypeCollectionViaEmployeeSalaryDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, paymentTypeInstance, prefetchPathToUse)
        End Function


#End Region

#Region "GetMulti() Defs"

		''' <summary>Gets multiple instances of this collection for the filters and relations, sorted by the SortClauses
		''' parameter. Limitations on the amount of rows to return can be supplied in MaxNumberOfItemsToReturn, and if ExcludedIncludedFields
		''' is specified, the returned fields will either be an exclusion list or an inclusion list, depending on how ExcludeIncludeFieldsList is
		''' configured. 
		''' </summary>
		''' <param name="selectFilter">The select predicate to use.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of entities returned.</param>
        ''' <param name="sortClauses">the order by information to sort the resultset. </param>
        ''' <returns>DataTable with the requested resultset</returns>
		''' <remarks>If fields are used in the resultset which contain NULL value in the database the value in the DataTable will be a DBNull.Value.</remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As DataTable
			' Relations are passed as Nothing and page number and page size as 0. Only the filter,
			' the limit and the sort clauses shape the query.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Gets multiple instances of this collection for the filters and relations, sorted by the SortClauses
		''' parameter. Limitations on the amount of rows to return can be supplied in MaxNumberOfItemsToReturn, and if ExcludedIncludedFields
		''' is specified, the returned fields will either be an exclusion list or an inclusion list, depending on how ExcludeIncludeFieldsList is
		''' configured. If relations is not set to Nothing, it will be used to walk the specified relations and also the predicate in selectFilter
		''' will be applied to all entities pulled. This can make the query extremely slow, so use with extreme care.
		''' </summary>
		''' <param name="selectFilter">The select predicate to use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of entities returned.</param>
		''' <param name="sortClauses">the order by information to sort the resultset. </param>
		''' <param name="relations">The Relations object with the relations to walk. If not specified or Nothing, no relations are walked.</param>
		''' <returns>DataTable with the requested resultset</returns>
		''' <remarks>If fields are used in the resultset which contain NULL value in the database the value in the DataTable will be a DBNull.Value.</remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, _
								ByVal relations As IRelationCollection) As DataTable
			' Page number and page size are passed as 0; the given relations are used as they are.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Gets multiple instances of this collection for the filters and relations, sorted by the SortClauses
		''' parameter. Limitations on the amount of rows to return can be supplied in MaxNumberOfItemsToReturn, and if ExcludedIncludedFields
		''' is specified, the returned fields will either be an exclusion list or an inclusion list, depending on how ExcludeIncludeFieldsList is
		''' configured. If relations is not set to Nothing, it will be used to walk the specified relations and also the predicate in selectFilter
		''' will be applied to all entities pulled. This can make the query extremely slow, so use with extreme care. If pageSize is set to something
		''' else than 0 or a negative value, paging is performed using the set pagesize, and pageNumber should be set to a valid value which indicates
		''' the page to load.</summary>
		''' <param name="selectFilter">The select predicate to use.</param>
		''' <param name="pageSize">the pagesize when paging is used. If 0 or negative, the default value is 100.</param>
		''' <param name="pageNumber">the number of the page to load. Pages start at 1</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of entities returned.</param>
		''' <param name="sortClauses">the order by information to sort the resultset. </param>
		''' <param name="relations">The Relations object with the relations to walk. If not specified or Nothing, no relations are walked.</param>
		''' <returns>DataTable with the requested resultset</returns>
		''' <remarks>If fields are used in the resultset which contain NULL value in the database the value in the DataTable will be a DBNull.Value.</remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, _
								ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' This is a Shared method, so no collection instance and no Transaction are involved.
			' The rows come back as a DataTable and are not loaded into any
			' EmployeeSalaryCollection.
			Dim dao As EmployeeSalaryDAO = DAOFactory.CreateEmployeeSalaryDAO
			' The DAO takes the filter third, after the limit and sort clauses, unlike this
			' method's own parameter order. pageNumber and pageSize are both Integer, so a swap
			' here would compile and fetch the wrong page.
			return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

#End Region

#Region "Custom Methods"

        ''' <summary>Retrieves in this EntityCollection aggrgated values, grouped by the groupByClause supplied. The values returned are collected by fieldindex and can be aggregated
        ''' per fieldIndex with the aggregateToApply. Optionally filters can be supplied which will be used as the WHERE clause in the query. A typical query which will be generated
        ''' by this method is for example:
        ''' SELECT [groupByClause], AggregatetoApply([fieldindex]) FROM <database.dbo.tablename> WHERE <complete versions of the various elements in the predicate> GROUP BY [groupByClause]
        ''' The results are then available in the Dictionary returned.
        ''' </summary>
        ''' <param name="fieldIndex">Index of the field to aggregate and to collect as the qualifier for the dictionary</param>
        ''' <param name="aggregateToApply">The aggregate to apply on the field object</param>
        ''' <returns>the result of the query as value of field specified, stored by the key value of the field specified. If the query didn't return a value, an empty string is returned as value for that key.</returns>
        Public Function GetScalar(ByVal fieldIndex As EmployeeSalaryFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
            ' No expression, filter, relations or group-by is passed, so the aggregate covers
            ' every row of the table. The field keeps its default expression, and its default
            ' aggregate is kept too if None is passed.
            Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Retrieves in this EntityCollection aggrgated values, grouped by the groupByClause supplied. The values returned are collected by fieldindex and can be aggregated
        ''' per fieldIndex with the aggregateToApply. Optionally filters can be supplied which will be used as the WHERE clause in the query. A typical query which will be generated
        ''' by this method is for example:
        ''' SELECT [groupByClause], AggregatetoApply([fieldindex]) FROM <database.dbo.tablename> WHERE <complete versions of the various elements in the predicate> GROUP BY [groupByClause]
        ''' The results are then available in the Dictionary returned.
        ''' </summary>
        ''' <param name="fieldIndex">Index of the field to aggregate and to collect as the qualifier for the dictionary</param>
        ''' <param name="aggregateToApply">The aggregate to apply on the field object</param>
        ''' <returns>the result of the query as value of field specified, stored by the key value of the field specified. If the query didn't return a value, an empty string is returned as value for that key.</returns>
        Public Function GetScalar(ByVal fieldIndex As EmployeeSalaryFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
            ' The filter, relations and group-by are Nothing, so a single value is computed over
            ' all rows.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Retrieves in this EntityCollection aggrgated values, grouped by the groupByClause supplied. The values returned are collected by fieldindex and can be aggregated
        ''' per fieldIndex with the aggregateToApply. Optionally filters can be supplied which will be used as the WHERE clause in the query. A typical query which will be generated
        ''' by this method is for example:
        ''' SELECT [groupByClause], AggregatetoApply([fieldindex]) FROM <database.dbo.tablename> WHERE <complete versions of the various elements in the predicate> GROUP BY [groupByClause]
        ''' The results are then available in the Dictionary returned.
        ''' </summary>
        ''' <param name="fieldIndex">Index of the field to aggregate and to collect as the qualifier for the dictionary</param>
        ''' <param name="aggregateToApply">The aggregate to apply on the field object</param>
        ''' <param name="Filter">Optional filter to use or Nothing/Null.</param>
        ''' <returns>the result of the query as value of field specified, stored by the key value of the field specified. If the query didn't return a value, an empty string is returned as value for that key.</returns>
        Public Function GetScalar(ByVal fieldIndex As EmployeeSalaryFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
            ' Relations and group-by are Nothing. No joins are added for the filter, and one total
            ' is computed.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
        End Function

        ''' <summary>Retrieves in this EntityCollection aggrgated values, grouped by the groupByClause supplied. The values returned are collected by fieldindex and can be aggregated
        ''' per fieldIndex with the aggregateToApply. Optionally filters can be supplied which will be used as the WHERE clause in the query. A typical query which will be generated
        ''' by this method is for example:
        ''' SELECT [groupByClause], AggregatetoApply([fieldindex]) FROM <database.dbo.tablename> WHERE <complete versions of the various elements in the predicate> GROUP BY [groupByClause]
        ''' The results are then available in the Dictionary returned.
        ''' </summary>
        ''' <param name="fieldIndex">Index of the field to aggregate and to collect as the qualifier for the dictionary</param>
        ''' <param name="aggregateToApply">The aggregate to apply on the field object</param>
        ''' <param name="Filter">Optional filter to use or Nothing/Null.</param>
        ''' <param name="groupByClause">The group by clause to specify aggregation groups. If not specified, one total aggregate is calculated.</param>
        ''' <returns>the result of the query as value of field specified, stored by the key value of the field specified. If the query didn't return a value, an empty string is returned as value for that key.</returns>
        Public Function GetScalar(ByVal fieldIndex As EmployeeSalaryFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
            ' Relations are passed as Nothing, so no joins are added for the filter or the
            ' grouping.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
        End Function

        ''' <summary>Retrieves in this EntityCollection aggrgated values, grouped by the groupByClause supplied. The values returned are collected by fieldindex and can be aggregated
        ''' per fieldIndex with the aggregateToApply. Optionally filters can be supplied which will be used as the WHERE clause in the query. A typical query which will be generated
        ''' by this method is for example:
        ''' SELECT [groupByClause], AggregatetoApply([fieldindex]) FROM <database.dbo.tablename> WHERE <complete versions of the various elements in the predicate> GROUP BY [groupByClause]
        ''' The results are then available in the Dictionary returned.
        ''' </summary>
        ''' <param name="fieldIndex">Index of the field to aggregate and to collect as the qualifier for the dictionary</param>
        ''' <param name="aggregateToApply">The aggregate to apply on the field object</param>
        ''' <param name="Filter">Optional filter to use or Nothing/Null.</param>
        ''' <param name="relations">Relations to walk during filtering</param>
        ''' <param name="groupByClause">The group by clause to specify aggregation groups. If not specified, one total aggregate is calculated.</param>
        ''' <returns>the result of the query as value of field specified, stored by the key value of the field specified. If the query didn't return a value, an empty string is returned as value for that key.</returns>
        Public Overridable Function GetScalar(ByVal fieldIndex As EmployeeSalaryFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
            Dim dao As EmployeeSalaryDAO
            ' Exactly one field is selected, so the query yields one column, and the DAO returns
            ' one value for it, or one per group when a group-by clause is given.
            Dim fields As New EntityFields(1)
            ' EntityFieldFactory.Create gives the field its default expression and aggregate; the
            ' two checks below decide whether the caller's arguments replace them.
            fields(0) = EntityFieldFactory.Create(fieldIndex)
            ' The caller's expression replaces the field's default expression only when one is
            ' actually given. Passing Nothing keeps any expression that EntityFieldFactory already
            ' set on the field, and a field without one simply stays without one.
            If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
                fields(0).ExpressionToApply = expressionToExecute
            End If
            ' The aggregate follows the same rule: AggregateFunction.None from the caller never
            ' wipes a default aggregate on the field. For example, a field created with Sum stays
            ' Sum when None is passed, and becomes Max when Max is passed.
            If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
                fields(0).AggregateFunctionToApply = aggregateToApply
            End If
            dao = DAOFactory.CreateEmployeeSalaryDAO()
            ' The query runs against the database through this collection's Transaction, if any.
            ' Only the transaction is passed, not the collection, so the entities held here are
            ' neither read nor changed by this call.
            Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)

        End Function

#End Region

#Region "Custom DAO proxy code"
		''' <summary>Creates a new DAO instance so code which is in the base collection class doesn't have to know about how to create a DAO instance.</summary>
		''' <returns>the requested DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base collection calls this instead of creating a DAO itself. Each call returns a
			' new instance from DAOFactory.
			Return DAOFactory.CreateEmployeeSalaryDAO()
		End Function
		
		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">IsolationLevel to start the transaction with</param>
		''' <param name="name">Name for the transaction</param>
		''' <returns>A new Transaction object</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' The base class calls this when it starts a transaction. The isolation level and name
			' are passed through unchanged.
			return New Transaction(levelOfIsolation, name)
		End Function
#End Region
	
	End Class
End Namespace
