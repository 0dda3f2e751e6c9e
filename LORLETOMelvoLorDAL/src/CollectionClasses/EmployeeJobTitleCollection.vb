Imports System
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Data
Imports System.Runtime.Serialization

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving collections of EmployeeJobTitleEntity objects</summary>
	<Serializable()> _
	Public Class EmployeeJobTitleCollection
		Inherits EntityCollectionBase(Of EmployeeJobTitleEntity)


		''' <summary>CTor. Instantiates an empty collection</summary>
		Public Sub New()
			' The default factory builds EmployeeJobTitleEntity objects and becomes
			' EntityFactoryToUse for every later fetch.
			MyBase.New(New EmployeeJobTitleEntityFactory())
		End Sub

		''' <summary>CTor. Instantiates a new collection and adds the elements in initialContents to the collection.</summary>
		''' <param name="initialContents">The initial contents of the collection.</param>
		Public Sub New(ByVal initialContents As IList(Of EmployeeJobTitleEntity))
			' The base constructor sets the factory before the initial items are added, so the
			' collection is fully set up when AddRange runs.
			MyBase.New(New EmployeeJobTitleEntityFactory())
			Me.AddRange(initialContents)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="entityFactoryToUse">The factory to use when creating new entities inside the collection.</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' A factory given here is what every GetMulti method in this class hands to the DAO,
			' so it decides which objects the collection gets filled with.
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The streaming context.</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The runtime serializer uses this constructor to rebuild the collection, since the
			' class is marked Serializable and the base class restores its state from info and
			' context.
			MyBase.New(info, context)
		End Sub


		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Base-class code gets its DAO through this method, so it must return the DAO for
			' EmployeeJobTitle. Any other DAO would make those base operations run against a
			' different entity.
			Return DAOFactory.CreateEmployeeJobTitleDAO()
		End Function

		''' <summary>Creates a new Transaction object</summary>
		''' <param name="levelOfIsolation">The desired level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' The base class calls this method when it needs a transaction, and the isolation
			' level and name are passed through unchanged.
			Return New Transaction(levelOfIsolation, name)
		End Function


		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee____(ByVal accountInstance As IEntity) As Boolean
			' The collection's own MaxNumberOfItemsToReturn and SortClauses are used as defaults,
			' with 0 for both page number and page size. The call then funnels into the paging
			' overload, so every non-prefetch form for this relation runs through that one method.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee____(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee____(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Only the page number and page size default to 0 here. The limit and sort come from
			' the caller and may differ from the collection's own settings.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee____(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Number of entities to load</param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee____(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The collection is emptied first unless SuppressClearInGetMulti is set. With the flag
			' on, the current entities stay and the fetched ones are added after them, so two
			' calls in a row leave the results of both in the collection.
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			' A new DAO is built for every fetch, and the collection holds no DAO between calls.
			Dim dao As EmployeeJobTitleDAO = DAOFactory.CreateEmployeeJobTitleDAO()
			' Me is passed as the target, so the DAO fills this collection in place. New entities
			' come from EntityFactoryToUse, which is the factory handed to the constructor or, by
			' default, EmployeeJobTitleEntityFactory. The Boolean from the DAO is returned
			' unchanged.
			Return dao.GetMultiUsingAccountCollectionViaEmployee____(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee____(ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' This routes to the prefetch overload, not the paging one. No overload takes both a
			' prefetch path and paging values, so a prefetched fetch is never paged.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee____(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaEmployee____(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' Only this prefetch overload is Overridable. The one- and three-argument forms route
			' to the paging overload, which is not, so an override here changes prefetch fetches
			' only.
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As EmployeeJobTitleDAO = DAOFactory.CreateEmployeeJobTitleDAO()
			' The same DAO method is used as in the paging form, but it receives the prefetch path
			' in place of the page number and page size.
			Return dao.GetMultiUsingAccountCollectionViaEmployee____(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountInstance, prefetchPathToUse)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee__(ByVal accountInstance As IEntity) As Boolean
			' This group mirrors the one above but reaches the DAO method whose name ends in two
			' underscores. Each method here must keep calling the DAO method with the same suffix
			' as its own name.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee__(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee__(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee__(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Number of entities to load</param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee__(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As EmployeeJobTitleDAO = DAOFactory.CreateEmployeeJobTitleDAO()
			' The suffix matches this method's name. Pointing it at another variant would still
			' compile, because every variant has the same parameters.
			Return dao.GetMultiUsingAccountCollectionViaEmployee__(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee__(ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee__(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaEmployee__(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As EmployeeJobTitleDAO = DAOFactory.CreateEmployeeJobTitleDAO()
			' Only this prefetch form of the two-underscore group is Overridable, the same split
			' as in the other groups.
			Return dao.GetMultiUsingAccountCollectionViaEmployee__(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountInstance, prefetchPathToUse)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee___(ByVal accountInstance As IEntity) As Boolean
			' This group reaches the DAO methods ending in three underscores and follows the same
			' defaults: collection limit, collection sort, and page 0 of size 0.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee___(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee___(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee___(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Number of entities to load</param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee___(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As EmployeeJobTitleDAO = DAOFactory.CreateEmployeeJobTitleDAO()
			' The three-underscore DAO method is the target, matching this method's own name.
			Return dao.GetMultiUsingAccountCollectionViaEmployee___(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee___(ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee___(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaEmployee___(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As EmployeeJobTitleDAO = DAOFactory.CreateEmployeeJobTitleDAO()
			Return dao.GetMultiUsingAccountCollectionViaEmployee___(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountInstance, prefetchPathToUse)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee_(ByVal accountInstance As IEntity) As Boolean
			' This group reaches the DAO methods ending in one underscore, with the same defaults
			' and routing as the other groups.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee_(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee_(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee_(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Number of entities to load</param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee_(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As EmployeeJobTitleDAO = DAOFactory.CreateEmployeeJobTitleDAO()
			' The one-underscore DAO method is the target, matching this method's own name.
			Return dao.GetMultiUsingAccountCollectionViaEmployee_(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee_(ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee_(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaEmployee_(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As EmployeeJobTitleDAO = DAOFactory.CreateEmployeeJobTitleDAO()
			Return dao.GetMultiUsingAccountCollectionViaEmployee_(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountInstance, prefetchPathToUse)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee(ByVal accountInstance As IEntity) As Boolean
			' This form has no trailing underscore and reaches the DAO method that likewise has
			' none.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Number of entities to load</param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As EmployeeJobTitleDAO = DAOFactory.CreateEmployeeJobTitleDAO()
			' The DAO method without a suffix is the target. The account instance goes in after
			' the entity factory, as in every group.
			Return dao.GetMultiUsingAccountCollectionViaEmployee(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountInstance, pageNumber, pageSize)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee(ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in AccountEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="accountInstance">AccountEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaEmployee(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As EmployeeJobTitleDAO = DAOFactory.CreateEmployeeJobTitleDAO()
			Return dao.GetMultiUsingAccountCollectionViaEmployee(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, accountInstance, prefetchPathToUse)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in EmployeeDepartmentEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="employeeDepartmentInstance">EmployeeDepartmentEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(ByVal employeeDepartmentInstance As IEntity) As Boolean
			' The parameter is typed IEntity, so the compiler accepts any entity. Nothing in this
			' class checks which entity type the DAO receives.
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(employeeDepartmentInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in EmployeeDepartmentEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="employeeDepartmentInstance">EmployeeDepartmentEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(employeeDepartmentInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in EmployeeDepartmentEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="employeeDepartmentInstance">EmployeeDepartmentEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Number of entities to load</param>
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clearing follows the same SuppressClearInGetMulti rule as every other fetch in this
			' class.
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As EmployeeJobTitleDAO = DAOFactory.CreateEmployeeJobTitleDAO()
			' The department instance goes in the same argument slot as the account instance in
			' the account groups.
			Return dao.GetMultiUsingEmployeeDepartmentCollectionViaEmployee(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeDepartmentInstance, pageNumber, pageSize)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in EmployeeDepartmentEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="employeeDepartmentInstance">EmployeeDepartmentEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(ByVal employeeDepartmentInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(employeeDepartmentInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in EmployeeDepartmentEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="employeeDepartmentInstance">EmployeeDepartmentEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Overridable Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			' This Overridable prefetch form is the only hook for changing department fetches by
			' subclassing. The paging path stays fixed.
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As EmployeeJobTitleDAO = DAOFactory.CreateEmployeeJobTitleDAO()
			Return dao.GetMultiUsingEmployeeDepartmentCollectionViaEmployee(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeDepartmentInstance, prefetchPathToUse)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in EmployeeNationalityEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="employeeNationalityInstance">EmployeeNationalityEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(ByVal employeeNationalityInstance As IEntity) As Boolean
			' As with the department group, any IEntity is accepted here, and the defaults are the
			' collection's limit and sort with page 0 of size 0.
			Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(employeeNationalityInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in EmployeeNationalityEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="employeeNationalityInstance">EmployeeNationalityEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(ByVal employeeNationalityInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(employeeNationalityInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in EmployeeNationalityEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="employeeNationalityInstance">EmployeeNationalityEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Number of entities to load</param>
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(ByVal employeeNationalityInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As EmployeeJobTitleDAO = DAOFactory.CreateEmployeeJobTitleDAO()
			' The nationality instance takes the same argument slot as the filter entity in the
			' other groups.
			Return dao.GetMultiUsingEmployeeNationalityCollectionViaEmployee(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeNationalityInstance, pageNumber, pageSize)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in EmployeeNationalityEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="employeeNationalityInstance">EmployeeNationalityEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(ByVal employeeNationalityInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(employeeNationalityInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Fills itself with all EmployeeJobTitleEntity objects related to the passed in EmployeeNationalityEntity instance. It uses the relations in the entities to get to the related EmployeeJobTitleEntity objects.</summary>
		''' <param name="employeeNationalityInstance">EmployeeNationalityEntity instance to use as a filter for the EmployeeJobTitleEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Overridable Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(ByVal employeeNationalityInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If

			Dim dao As EmployeeJobTitleDAO = DAOFactory.CreateEmployeeJobTitleDAO()
			' The prefetch path replaces the paging values, so this fetch is never paged.
			Return dao.GetMultiUsingEmployeeNationalityCollectionViaEmployee(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, employeeNationalityInstance, prefetchPathToUse)
		End Function




		''' <summary>Retrieves in this EntityCollection object all EmployeeJobTitleEntity objects which match with the passed in filter. Useful for binding purposes, as the returned DataTable instance can be bound directly to a control for visualisation.</summary>
		''' <param name="selectFilter">Predicate instance which defines the filter to apply to the retrieval query. Can be Nothing.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			' Relations are Nothing and both the page number and page size are 0. This forwards to
			' the six-argument form like the other overloads.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Retrieves in this EntityCollection object all EmployeeJobTitleEntity objects which match with the passed in filter. Useful for binding purposes, as the returned DataTable instance can be bound directly to a control for visualisation.</summary>
		''' <param name="selectFilter">Predicate instance which defines the filter to apply to the retrieval query. Can be Nothing.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="relations">RelationCollection instance which will be used to add relations from the EmployeeJobTitleEntity to the other elements in the total query</param>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' Only the paging values default to 0 here. The relations passed in are used for joins
			' that the filter or sort may need.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Retrieves in this EntityCollection object all EmployeeJobTitleEntity objects which match with the passed in filter. Useful for binding purposes, as the returned DataTable instance can be bound directly to a control for visualisation.</summary>
		''' <param name="selectFilter">Predicate instance which defines the filter to apply to the retrieval query. Can be Nothing.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="relations">RelationCollection instance which will be used to add relations from the EmployeeJobTitleEntity to the other elements in the total query</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Number of entities to load</param>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' This method is Shared, so no collection instance is involved.
			' SuppressClearInGetMulti, EntityFactoryToUse and Transaction play no part, and the
			' rows come back only in the returned DataTable.
			Dim dao As EmployeeJobTitleDAO = DAOFactory.CreateEmployeeJobTitleDAO()
			' The DAO takes its arguments in a different order from this method: limit, sort,
			' filter, relations, then page number and page size. The filter moves from first place
			' to third.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves a scalar value of EmployeeJobTitle type</summary>
		Public Function GetScalar(ByVal fieldIndex As EmployeeJobTitleFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' Expression, filter, relations and group-by are all Nothing, so the aggregate is
			' computed with no filter and the field's own defaults for expression and aggregate
			' apply as described below.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value of EmployeeJobTitle type</summary>
		Public Function GetScalar(ByVal fieldIndex As EmployeeJobTitleFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			' Only the filter, relations and group-by are left empty here. The expression passed
			' in replaces any the field carries.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value of EmployeeJobTitle type</summary>
		Public Function GetScalar(ByVal fieldIndex As EmployeeJobTitleFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			' With a filter but no relations, the filter can only use fields reachable without
			' joins.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value of EmployeeJobTitle type</summary>
		Public Function GetScalar(ByVal fieldIndex As EmployeeJobTitleFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' This overload fills the relations slot with Nothing. Relations is the fifth
			' parameter and groupByClause the sixth, and both are reference types, so swapping
			' them would still compile.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function
		
		''' <summary>Retrieves a scalar value of EmployeeJobTitle type</summary>
		Public Overridable Function GetScalar(ByVal fieldIndex As EmployeeJobTitleFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' Exactly one field is set up because the query yields a single value, so slot 0 is
			' the only valid index below.
			Dim entityFields As IEntityFields = New EntityFields(1)
			Dim dao As EmployeeJobTitleDAO
			' The field is created fresh for each call, so the expression and aggregate set below
			' never leak into another query.
			entityFields(0) = EntityFieldFactory.Create(fieldIndex)
			' The field built from the index may already carry an expression of its own. It is
			' overwritten only when it has none or when the caller passes one, so passing Nothing
			' keeps the field's built-in expression instead of wiping it.
			If entityFields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				entityFields(0).ExpressionToApply = expressionToExecute
			End If
			' The aggregate follows the same rule, with AggregateFunction.None from the caller
			' meaning "keep the field's own aggregate". For example, a field whose default is None
			' ends as Count when Count is passed. A field that comes with its own aggregate keeps
			' it when None is passed. Any argument other than None always wins.
			If entityFields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				entityFields(0).AggregateFunctionToApply = aggregateToApply
			End If
			dao = DAOFactory.CreateEmployeeJobTitleDAO()
			' The collection's Transaction is passed, so the aggregate reads inside it when one is
			' active. GetMultiAsDataTable passes no transaction at all.
			Return dao.GetScalar(entityFields, Transaction, Filter, relations, groupByClause)
		End Function

	End Class
End Namespace
