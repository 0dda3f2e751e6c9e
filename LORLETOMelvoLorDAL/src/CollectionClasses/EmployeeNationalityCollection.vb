Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.Runtime.Serialization

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace CollectionClasses
	''' <summary>Collection class for storing EmployeeNationalityEntity objects.</summary>
	<Serializable()> _
	Public Class EmployeeNationalityCollection
        Inherits EntityCollectionBase(Of EmployeeNationalityEntity)

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
            ' Default factory. Every fetch method passes EntityFactoryToUse to the DAO, so this
            ' factory builds the fetched objects unless another constructor supplies one.
            MyBase.New(New EmployeeNationalityEntityFactory())
		End Sub

		''' <summary>CTor</summary>
		''' <param name="initialContents">The initial elements of this collection.</param>
		Public Sub New(ByVal initialContents As IList(Of EmployeeNationalityEntity))
            ' MyBase.New has to be the first statement of a VB constructor, so the factory is set
            ' before AddRange adds the initial items.
            MyBase.New(New EmployeeNationalityEntityFactory())
			MyBase.AddRange(initialContents)
		End Sub	

		''' <summary>CTor</summary>
		''' <param name="entityFactoryToUse">Factory to use when creating new entity objects.</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
            ' The caller's factory replaces the default. Fetches pass EntityFactoryToUse to the
            ' DAO, so this factory decides what objects fetches produce.
            MyBase.New(entityFactoryToUse)
		End Sub
		
        ''' <summary>CTor</summary>
        ''' <param name="info">The serialization info.</param>
        ''' <param name="context">The serialization context.</param>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Needed so the Serializable collection can be rebuilt when deserialized; all state
            ' restoration is left to the base constructor.
            MyBase.New(info, context)
        End Sub
		
#Region "M:M related entity fetch methods"
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee____(ByVal accountInstance As IEntity) As Boolean
			' Defaults come from the collection's MaxNumberOfItemsToReturn and SortClauses. Page
			' number and size 0 select the unpaged form, as in every short overload here.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee____(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0) 
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee____(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort are kept; only page number and size fall back to 0.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee____(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		''' <Param name="pageNumber">The page to retrieve.</Param>
		''' <Param name="pageSize">The page size of the page to retrieve.</Param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee____(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Unless the base flag SuppressClearInGetMulti is set, the collection is emptied
			' before the DAO is handed Me, so it holds only this fetch's results. With the flag
			' set, the current items stay in place alongside whatever the fetch adds. The clear
			' must come before the DAO call.
			If( Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			' A new DAO is created on each call; it keeps no state between fetches made through
			' this collection.
			Dim dao As EmployeeNationalityDAO = DAOFactory.CreateEmployeeNationalityDAO()
			' Me, the collection's Transaction and EntityFactoryToUse go along, so results land in
			' this collection, inside its transaction, built by its factory. This overload must
			' stay paired with the DAO method that has the same name suffix.
			Return dao.GetMultiUsingAccountCollectionViaEmployee____(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, accountInstance, pageNumber, pageSize)
		End Function

		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="prefetchPathToUse">The prefetch path elements to use.</Param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee____(ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Takes the collection's own MaxNumberOfItemsToReturn and SortClauses. No overload
			' accepts both a prefetch path and paging, so this route never pages.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee____(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		''' <Param name="prefetchPathToUse">The prefetch path elements to use.</Param>
		Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaEmployee____(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Only this prefetch form is Overridable. The two-argument prefetch overload routes
			' here, so an override also changes that overload, but not the paged ones, which go to
			' the DAO directly.
			If( Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As EmployeeNationalityDAO = DAOFactory.CreateEmployeeNationalityDAO()
			' Same pairing as the paged form: the DAO method with the identical suffix. The
			' prefetch path is passed as given and may be Nothing.
			Return dao.GetMultiUsingAccountCollectionViaEmployee____(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, accountInstance, prefetchPathToUse)
		End Function
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee__(ByVal accountInstance As IEntity) As Boolean
			' Collection defaults for limit and sort, page number and size 0.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee__(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0) 
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee__(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort are kept, with page number and size 0.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee__(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		''' <Param name="pageNumber">The page to retrieve.</Param>
		''' <Param name="pageSize">The page size of the page to retrieve.</Param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee__(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clearing follows SuppressClearInGetMulti, as in the other fetch methods, and must
			' happen before the DAO fills Me.
			If( Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			' A new DAO per call.
			Dim dao As EmployeeNationalityDAO = DAOFactory.CreateEmployeeNationalityDAO()
			' Paired with the DAO method carrying the same __ suffix; the suffixed variants are
			' separate DAO methods and not interchangeable.
			Return dao.GetMultiUsingAccountCollectionViaEmployee__(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, accountInstance, pageNumber, pageSize)
		End Function

		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="prefetchPathToUse">The prefetch path elements to use.</Param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee__(ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' No paging on the prefetch route; the limit and sort come from the collection.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee__(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		''' <Param name="prefetchPathToUse">The prefetch path elements to use.</Param>
		Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaEmployee__(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Overridable prefetch form. The two-argument prefetch overload above reaches it, so
			' an override affects both.
			If( Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As EmployeeNationalityDAO = DAOFactory.CreateEmployeeNationalityDAO()
			' Same suffix pairing as the paged call above; the prefetch path is passed unchanged.
			Return dao.GetMultiUsingAccountCollectionViaEmployee__(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, accountInstance, prefetchPathToUse)
		End Function
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee___(ByVal accountInstance As IEntity) As Boolean
			' Collection defaults for limit and sort, page number and size 0.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee___(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0) 
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee___(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort are kept, with page number and size 0.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee___(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		''' <Param name="pageNumber">The page to retrieve.</Param>
		''' <Param name="pageSize">The page size of the page to retrieve.</Param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee___(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Same clear-or-append rule as the other fetch methods, applied before the DAO call.
			If( Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As EmployeeNationalityDAO = DAOFactory.CreateEmployeeNationalityDAO()
			' Must keep calling the DAO method with the ___ suffix; changing the suffix switches
			' to a different DAO query.
			Return dao.GetMultiUsingAccountCollectionViaEmployee___(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, accountInstance, pageNumber, pageSize)
		End Function

		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="prefetchPathToUse">The prefetch path elements to use.</Param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee___(ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The prefetch route has no paging; the limit and sort come from the collection.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee___(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		''' <Param name="prefetchPathToUse">The prefetch path elements to use.</Param>
		Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaEmployee___(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The Overridable entry point for this variant's prefetch fetch; the shorter prefetch
			' overload calls it.
			If( Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As EmployeeNationalityDAO = DAOFactory.CreateEmployeeNationalityDAO()
			' Suffix stays matched with the paged call above.
			Return dao.GetMultiUsingAccountCollectionViaEmployee___(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, accountInstance, prefetchPathToUse)
		End Function
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee_(ByVal accountInstance As IEntity) As Boolean
			' Collection defaults for limit and sort, page number and size 0.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee_(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0) 
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee_(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort are kept, with page number and size 0.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee_(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		''' <Param name="pageNumber">The page to retrieve.</Param>
		''' <Param name="pageSize">The page size of the page to retrieve.</Param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee_(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clear-or-append decided by SuppressClearInGetMulti before any rows are fetched.
			If( Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As EmployeeNationalityDAO = DAOFactory.CreateEmployeeNationalityDAO()
			' Paired with the DAO method carrying the single _ suffix.
			Return dao.GetMultiUsingAccountCollectionViaEmployee_(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, accountInstance, pageNumber, pageSize)
		End Function

		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="prefetchPathToUse">The prefetch path elements to use.</Param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee_(ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch without paging; the limit and sort come from the collection.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee_(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		''' <Param name="prefetchPathToUse">The prefetch path elements to use.</Param>
		Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaEmployee_(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Overridable; the two-argument prefetch overload depends on it.
			If( Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As EmployeeNationalityDAO = DAOFactory.CreateEmployeeNationalityDAO()
			' Same single-suffix pairing as the paged form.
			Return dao.GetMultiUsingAccountCollectionViaEmployee_(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, accountInstance, prefetchPathToUse)
		End Function
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee(ByVal accountInstance As IEntity) As Boolean
			' Collection defaults for limit and sort, page number and size 0.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0) 
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort are kept, with page number and size 0.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		''' <Param name="pageNumber">The page to retrieve.</Param>
		''' <Param name="pageSize">The page size of the page to retrieve.</Param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clear-or-append decided by SuppressClearInGetMulti.
			If( Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As EmployeeNationalityDAO = DAOFactory.CreateEmployeeNationalityDAO()
			' Paired with the unsuffixed DAO method; the suffixed account variants above call
			' other DAO methods.
			Return dao.GetMultiUsingAccountCollectionViaEmployee(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, accountInstance, pageNumber, pageSize)
		End Function

		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="prefetchPathToUse">The prefetch path elements to use.</Param>
		Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee(ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch without paging; the limit and sort come from the collection.
			Return GetMultiManyToManyUsingAccountCollectionViaEmployee(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this Account Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="accountInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		''' <Param name="prefetchPathToUse">The prefetch path elements to use.</Param>
		Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaEmployee(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Overridable; the two-argument prefetch overload routes here.
			If( Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As EmployeeNationalityDAO = DAOFactory.CreateEmployeeNationalityDAO()
			' Unsuffixed DAO call, matching the paged form.
			Return dao.GetMultiUsingAccountCollectionViaEmployee(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, accountInstance, prefetchPathToUse)
		End Function
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this EmployeeDepartment Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="employeeDepartmentInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(ByVal employeeDepartmentInstance As IEntity) As Boolean
			' Collection defaults for limit and sort, page number and size 0;
			' employeeDepartmentInstance is passed on unchanged.
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(employeeDepartmentInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0) 
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this EmployeeDepartment Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="employeeDepartmentInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort are kept, with page number and size 0.
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(employeeDepartmentInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this EmployeeDepartment Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="employeeDepartmentInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		''' <Param name="pageNumber">The page to retrieve.</Param>
		''' <Param name="pageSize">The page size of the page to retrieve.</Param>
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clear-or-append decided by SuppressClearInGetMulti, before the DAO fills Me.
			If( Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			' A new DAO per call.
			Dim dao As EmployeeNationalityDAO = DAOFactory.CreateEmployeeNationalityDAO()
			' Hands over Me, Transaction and EntityFactoryToUse along with the department instance
			' and paging values.
			Return dao.GetMultiUsingEmployeeDepartmentCollectionViaEmployee(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeDepartmentInstance, pageNumber, pageSize)
		End Function

		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this EmployeeDepartment Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="employeeDepartmentInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="prefetchPathToUse">The prefetch path elements to use.</Param>
		Public Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(ByVal employeeDepartmentInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch without paging; the limit and sort come from the collection.
			Return GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(employeeDepartmentInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this EmployeeDepartment Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="employeeDepartmentInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		''' <Param name="prefetchPathToUse">The prefetch path elements to use.</Param>
		Public Overridable Function GetMultiManyToManyUsingEmployeeDepartmentCollectionViaEmployee(ByVal employeeDepartmentInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Overridable; the two-argument prefetch overload relies on it.
			If( Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As EmployeeNationalityDAO = DAOFactory.CreateEmployeeNationalityDAO()
			' The prefetch path goes to the DAO unchanged and may be Nothing.
			Return dao.GetMultiUsingEmployeeDepartmentCollectionViaEmployee(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeDepartmentInstance, prefetchPathToUse)
		End Function
			
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this EmployeeJobTitle Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="employeeJobTitleInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(ByVal employeeJobTitleInstance As IEntity) As Boolean
			' Collection defaults for limit and sort, page number and size 0;
			' employeeJobTitleInstance is passed on unchanged.
			Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(employeeJobTitleInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0) 
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this EmployeeJobTitle Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="employeeJobTitleInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(ByVal employeeJobTitleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' The caller's limit and sort are kept, with page number and size 0.
			Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(employeeJobTitleInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this EmployeeJobTitle Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="employeeJobTitleInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		''' <Param name="pageNumber">The page to retrieve.</Param>
		''' <Param name="pageSize">The page size of the page to retrieve.</Param>
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(ByVal employeeJobTitleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clear-or-append decided by SuppressClearInGetMulti, before the DAO fills Me.
			If( Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			' A new DAO per call.
			Dim dao As EmployeeNationalityDAO = DAOFactory.CreateEmployeeNationalityDAO()
			' Hands over Me, Transaction and EntityFactoryToUse along with the job title instance
			' and paging values.
			Return dao.GetMultiUsingEmployeeJobTitleCollectionViaEmployee(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeJobTitleInstance, pageNumber, pageSize)
		End Function

		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this EmployeeJobTitle Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="employeeJobTitleInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="prefetchPathToUse">The prefetch path elements to use.</Param>
		Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(ByVal employeeJobTitleInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Prefetch without paging; the limit and sort come from the collection.
			Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(employeeJobTitleInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
		End Function
		
		''' <Summary>
		''' Gets multiple EmployeeNationalityEntity objects which are related to this set of EmployeeNationalityEntity objects 
		''' through the specified relation which are being fetched thru this EmployeeJobTitle Collection. This is a m:m relation.
		''' </Summary>
		''' <Param name="employeeJobTitleInstance">Related entity instance to which a set of related EmployeeNationalityEntity objects should be obtained
		''' via m:m relation.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</Param>
		''' <Param name="sortClauses">Result sort clauses, if any. When not specified, the results are ordered in the default order as stored in the database.</Param>
		''' <Param name="prefetchPathToUse">The prefetch path elements to use.</Param>
		Public Overridable Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(ByVal employeeJobTitleInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Overridable; the two-argument prefetch overload relies on it.
			If( Not MyBase.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As EmployeeNationalityDAO = DAOFactory.CreateEmployeeNationalityDAO()
			' The prefetch path goes to the DAO unchanged and may be Nothing.
			Return dao.GetMultiUsingEmployeeJobTitleCollectionViaEmployee(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeJobTitleInstance, prefetchPathToUse)
		End Function
			
#End Region

#Region "GetMultiAsDataTable, wrapping the CreateDao().GetMultiAsDataTable() call"

		''' <Summary>Fills itself with all requested entities stored in the persistent storage, returned in a DataTable, using the filter
		''' specified. Using this method, the collection will not be filled with entity objects, instead a lightweight objects
		''' are used to fill the DataTable. This is much faster then loading entity objects. Use this method to retrieve
		''' read-only data which doesn't have to be stored in entity objects. Useful for list achter databinding on a grid for
		''' example. Currently only Oracle and SqlServer is supported for this feature.
		''' If no filter is specified SelectAll is used. This method doesn't apply sorting, specify the sort clauses with the second variant of
		''' this method.</Summary>
		''' <Param name="selectFilter">Predicate expression used as the filter for the objects to read. There's a special case: if the expression
		''' is a RelationPredicateBucket, not a FieldCompareValuePredicate, the execution will be forwarded to a GetMultiAsDataTable() with a relations
		''' and predicate parameter: The filter in the bucket will be used as the predicate parameter, the related entity specified inside the 
		''' bucket will be added as a relation to perform. When the bucket also specifies referenced or foreign key fields they will be added as
		''' selected fields in the query so these can be used for paging.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval will fetch.</Param>
		''' <Param name="sortClauses">Sort clauses for specifying the sort order of the fetched elements.</Param>
		''' <Returns><b>Filled datatable</b> if succeeded, <b>empty datatable</b> if the filter yielded no matches. It's up to the caller to check for 0 elements.</Returns>
		''' <remarks>No exception is thrown if the datatable returned has no rows. If not used with a bucket filter, the first DataColumn in the DataTable
		''' object will have the name ROW_COUNT and its type will be Integer. It contains the count of the rows. This method supports
		''' paging by specifying sort expressions. When a bucket is specified and sort expressions have to be specified, make sure all fields used in
		''' those expressions are specified in the field list of the bucket's referenced/foreignKeyFields.</remarks>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, _
													  ByVal maxNumberOfItemsToReturn As Int64, _
													  ByVal sortClauses As ISortExpression) As DataTable
			' Forwards with relations Nothing and page number and size 0, the same values every
			' unpaged overload in this class uses.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <Summary>Fills itself with all requested entities stored in the persistent storage, returned in a DataTable, using the filter
		''' specified. Using this method, the collection will not be filled with entity objects, instead a lightweight objects
		''' are used to fill the DataTable. This is much faster then loading entity objects. Use this method to retrieve
		''' read-only data which doesn't have to be stored in entity objects. Useful for list achter databinding on a grid for
		''' example. Currently only Oracle and SqlServer is supported for this feature.
		''' If no filter is specified SelectAll is used.</Summary>
		''' <Param name="selectFilter">Predicate expression used as the filter for the objects to read. There's a special case: if the expression
		''' is a RelationPredicateBucket, not a FieldCompareValuePredicate, the execution will be forwarded to a GetMultiAsDataTable() with a relations
		''' and predicate parameter: The filter in the bucket will be used as the predicate parameter, the related entity specified inside the 
		''' bucket will be added as a relation to perform. When the bucket also specifies referenced or foreign key fields they will be added as
		''' selected fields in the query so these can be used for paging.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval will fetch.</Param>
		''' <Param name="sortClauses">Sort clauses for specifying the sort order of the fetched elements. If no sort clauses are specified, no sorting is used.</Param>
		''' <Param name="relations">RelationCollection collection</Param>
		''' <Returns><b>Filled datatable</b> if succeeded, <b>empty datatable</b> if the filter yielded no matches. It's up to the caller to check for 0 elements.</Returns>
		''' <remarks>No exception is thrown if the datatable returned has no rows. If not used with a bucket filter, the first DataColumn in the DataTable
		''' object will have the name ROW_COUNT and its type will be Integer. It contains the count of the rows. This method supports
		''' paging by specifying sort expressions. When a bucket is specified and sort expressions have to be specified, make sure all fields used in
		''' those expressions are specified in the field list of the bucket's referenced/foreignKeyFields.</remarks>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, _
													  ByVal maxNumberOfItemsToReturn As Int64, _
													  ByVal sortClauses As ISortExpression, _
													  ByVal relations As IRelationCollection) As DataTable
			' Page number and size 0, as in the other unpaged overloads; relations go through
			' unchanged and may be Nothing.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <Summary>Fills itself with all requested entities stored in the persistent storage, returned in a DataTable, using the filter
		''' specified. Using this method, the collection will not be filled with entity objects, instead a lightweight objects
		''' are used to fill the DataTable. This is much faster then loading entity objects. Use this method to retrieve
		''' read-only data which doesn't have to be stored in entity objects. Useful for list achter databinding on a grid for
		''' example. Currently only Oracle and SqlServer is supported for this feature.
		''' If no filter is specified SelectAll is used.</Summary>
		''' <Param name="selectFilter">Predicate expression used as the filter for the objects to read. There's a special case: if the expression
		''' is a RelationPredicateBucket, not a FieldCompareValuePredicate, the execution will be forwarded to a GetMultiAsDataTable() with a relations
		''' and predicate parameter: The filter in the bucket will be used as the predicate parameter, the related entity specified inside the 
		''' bucket will be added as a relation to perform. When the bucket also specifies referenced or foreign key fields they will be added as
		''' selected fields in the query so these can be used for paging.</Param>
		''' <Param name="maxNumberOfItemsToReturn">The maximum number of items the retrieval will fetch.</Param>
		''' <Param name="sortClauses">Sort clauses for specifying the sort order of the fetched elements. If no sort clauses are specified, no sorting is used.</Param>
		''' <Param name="relations">RelationCollection collection</Param>
		''' <Param name="pageNumber">The page to retrieve.</Param>
		''' <Param name="pageSize">The page size of the page to retrieve.</Param>
		''' <Returns><b>Filled datatable</b> if succeeded, <b>empty datatable</b> if the filter yielded no matches. It's up to the caller to check for 0 elements.</Returns>
		''' <remarks>No exception is thrown if the datatable returned has no rows. If not used with a bucket filter, the first DataColumn in the DataTable
		''' object will have the name ROW_COUNT and its type will be Integer. It contains the count of the rows. This method supports
		''' paging by specifying sort expressions. When a bucket is specified and sort expressions have to be specified, make sure all fields used in
		''' those expressions are specified in the field list of the bucket's referenced/foreignKeyFields.</remarks>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, _
													  ByVal maxNumberOfItemsToReturn As Int64, _
													  ByVal sortClauses As ISortExpression, _
													  ByVal relations As IRelationCollection, _
													  ByVal pageNumber As Integer, _
													  ByVal pageSize As Integer) As DataTable
            ' This method is Shared, so there is no collection and no Transaction to pass; the DAO
            ' call below takes none.
            Dim dao As EmployeeNationalityDAO = DAOFactory.CreateEmployeeNationalityDAO()
			' The DAO takes the filter third, after the limit and the sort clauses, which differs
			' from this method's own parameter order. Keep the arguments matched when editing.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

#End Region

#Region "GetScalar routines"
		''' <summary>Retrieves a scalar value from the persistent storage, using the aggregate function specified and the fieldIndex specified.</summary>
		''' <param name="fieldIndex">Index of the field to which the aggregate should be applied.</param>
		''' <param name="aggregateToApply">The aggregate to apply on the field</param>
		''' <returns>Scalar value.</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As EmployeeNationalityFieldIndex,  ByVal aggregateToApply As AggregateFunction) As Object
			' Expression, filter, relations and group-by all go as Nothing; the aggregate runs
			' with whatever expression the field itself carries.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		
		''' <summary>Retrieves a scalar value from the persistent storage, using the aggregate function specified and the fieldIndex specified.</summary>
		''' <param name="expressionToExecute">The expression to execute.</param>
		''' <param name="aggregateToApply">The aggregate to apply on the field</param>
		''' <returns>Scalar value.</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As EmployeeNationalityFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			' Filter, relations and group-by all go as Nothing, so no filter is passed to the
			' query.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
				
		''' <summary>Retrieves a scalar value from the persistent storage, using the aggregate function specified and the fieldIndex specified.</summary>
		''' <param name="expressionToExecute">The expression to execute.</param>
		''' <param name="aggregateToApply">The aggregate to apply on the field</param>
		''' <param name="Filter">FilterBucket to use for the query.</param>
		''' <returns>Scalar value.</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As EmployeeNationalityFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			' No relations and no group-by are passed, so the filter can only use fields reachable
			' without joins.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function
		
		''' <summary>Retrieves a scalar value from the persistent storage, using the aggregate function specified and the fieldIndex specified.</summary>
		''' <param name="expressionToExecute">The expression to execute.</param>
		''' <param name="aggregateToApply">The aggregate to apply on the field</param>
		''' <param name="Filter">FilterBucket to use for the query.</param>
		''' <param name="groupByClause">GroupBy clause to apply to the retrieval query.</param>
		''' <returns>Scalar value.</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As EmployeeNationalityFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' This overload has no relations parameter, so Nothing goes in the relations slot and
			' the group-by moves to the last position. Keep that slot order when adding arguments.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function
		''' <summary>Retrieves a scalar value from the persistent storage, using the aggregate function specified and the fieldIndex specified.</summary>
		''' <param name="expressionToExecute">The expression to execute.</param>
		''' <param name="aggregateToApply">The aggregate to apply on the field</param>
		''' <param name="Filter">FilterBucket to use for the query.</param>
		''' <param name="groupByClause">GroupBy clause to apply to the retrieval query.</param>
		''' <returns>Scalar value.</returns>
		Public Overridable Overloads Function GetScalar(ByVal fieldIndex As EmployeeNationalityFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
            ' A field set with room for one field: the query returns a single column holding the
            ' chosen field with the aggregate applied, which is why the result is one scalar.
            Dim fields As IEntityFields = New EntityFields(1)
			' The field is made from the index first, and the two checks below then decide whether
			' the caller's expression and aggregate replace what this field already carries.
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			
			' Check if an expression is specified, if so assign it to field 0
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				' The expression is replaced only when the field has none or the caller passes
				' one. Passing Nothing therefore keeps any expression already on the field and
				' never clears it.
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' Same rule for the aggregate. AggregateFunction.None from the caller keeps the
			' field's own aggregate, so a None argument never turns an aggregated field back into
			' a plain one.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				' Runs when the field had no aggregate or the caller asked for one; with both None
				' the field stays without an aggregate.
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
            ' A new DAO is created for every scalar query; nothing is cached between calls.
            Dim dao As EmployeeNationalityDAO = DAOFactory.CreateEmployeeNationalityDAO()
            ' The collection's Transaction is passed, so the scalar query joins any transaction
            ' this collection takes part in. Filter, relations and groupByClause may each be
            ' Nothing, as the shorter overloads pass.
            Return dao.GetScalar(fields, Transaction, Filter, relations, groupByClause)
		End Function
		
#End Region

#Region "Abstract Method Implementations"
		' __LLBLGENPRO_USER_CODE_REGION_START AbstractMethodImplementations
        Protected Overrides Function CreateDAOInstance() As IDao
            ' Returns the same DAO the fetch methods create directly, so base-class operations and
            ' these methods use one DAO type.
            Return DAOFactory.CreateEmployeeNationalityDAO()
        End Function

        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
            ' A new Transaction with the requested isolation level and name is built on each call;
            ' none is reused.
            Return New Transaction(levelOfIsolation, name)
        End Function

		' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

        ' __LLBLGENPRO_USER_CODE_REGION_START CustomCollectionCode

		' __LLBLGENPRO_USER_CODE_REGION_END
	End Class
End Namespace
