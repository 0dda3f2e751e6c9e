Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>
	''' Data Access Object (DAO) class for creation, deletion and persistence of RequestForProposalEntity objects. 
	''' </summary>
	Public Class RequestForProposalDAO
		Inherits DaoBase
		''' <summary>CTor</summary>
		Public Sub New()
			' Fixes the Access query engine, no inheritance hierarchy and the RequestForProposal
			' entity factory. Each DAO gets its own engine instance.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "RequestForProposalEntity", New RequestForProposalEntityFactory())
		End Sub
		''' <summary>CTor</summary>
		''' <param name="inheritanceInfoProviderToUse">The inheritance info provider to use.</param>
		''' <param name="dqeToUse">The DQE to use.</param>
		''' <param name="typeOfInheritance">The inheritancehierarchytype to use</param>
		''' <param name="entityName">The name of the entity</param>
		''' <param name="entityFactory">The entity factory to use</param>
		Friend Sub New(inheritanceInfoProviderToUse As IInheritanceInfoProvider, _
					   dqeToUse As DynamicQueryEngineBase, _
					   typeOfInheritance As InheritanceHierarchyType, _
					   entityName As String, _
					   entityFactory As IEntityFactory)
			' Lets code in this assembly supply a different provider, query engine or factory.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary>Retrieves in the calling RequestForProposalCollection object all RequestForProposalEntity objects which are related via a relation of type 'm:1' with the passed in VendorEntity object</summary>
		''' <param name="containingTransaction">The Transaction object for this action. Can be Nothing if the action isn't part of a transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the result set</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum amount of items  to return with this retrieval query. Is used for paging inside db.</param>
		''' <param name="sortClauses"></param>
		''' <param name="entityFactoryToUse">The entity factory to use</param>
		''' <param name="Filter">Extra filter to limit the resultset. Usually Nothing to depict no filter.</param>
		''' <param name="vendorInstance">VendorEntity instance to use as a filter for the RequestForProposalEntity objects to return</param>
		''' <param name="pageNumber">Page number to retrieve (only makes sense if a page size is specified). Is used for paging inside db.</param>
		''' <param name="pageSize">Page size of the result page (only makes sense if a page number is specified)</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti(containingTransaction As ITransaction, _
											  collectionToFill As IEntityCollection, _
											  maxNumberOfItemsToReturn As Long, _
											  sortClauses As ISortExpression, _
											  entityFactoryToUse As IEntityFactory, _
											  Filter As IPredicateExpression, _
											  vendorInstance As IEntity, _
											  pageNumber As Int32, _
											  pageSize As Int32) As Boolean
			' This sets the factory on the DAO itself, so it stays in effect for later calls on
			' the same instance.
			Me.EntityFactoryToUse = entityFactoryToUse
			' The field set is built only so the foreign-key filter can pick its column by index.
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.RequestForProposalEntity)
			' With vendorInstance Nothing, the foreign-key filter is empty and the vendor places
			' no limit on the result.
			Dim filterToUse As IPredicateExpression = Me.CreateFilterUsingForeignKeys(vendorInstance, fieldsToReturn)
			' append extra filter if tha's specified.
			If Filter IsNot Nothing Then
				' The extra filter is ANDed onto the vendor predicate, so it can only narrow the
				' result, never widen it.
				filterToUse.AddWithAnd(Filter)
			End If
			' No relations or prefetch path are passed, so the query reads the RequestForProposal
			' table alone.
			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterToUse, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function
#If CF = False Then
		''' <summary>Retrieves the rows which match the filter in the database</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum amount of items  to return with this retrieval query. Is used for paging inside db.</param>
		''' <param name="sortClauses"></param>
		''' <param name="selectFilter">The filter to apply</param>
		''' <param name="relations">RelationCollection which contains the paths to the other tables to join</param>
		''' <param name="pageNumber">Page number to retrieve (only makes sense if a page size is specified). Is used for paging inside db.</param>
		''' <param name="pageSize">Page size of the result page (only makes sense if a page number is specified)</param>
		''' <returns>the rows which match the filter, as a datatable. </returns>
		Public Overridable Function GetMultiAsDataTable(maxNumberOfItemsToReturn As Long, _
														 sortClauses As ISortExpression, _
														 selectFilter As IPredicate, _
														 relations As IRelationCollection, _
														 pageNumber As Int32, _
														 pageSize As Int32) As DataTable
			' Compiled only when CF is False. The filter and relations pass through unchanged, and
			' rows come back as a DataTable rather than as entities.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
#End If

		''' <summary>Retrieves in the calling RequestForProposalCollection object all RequestForProposalEntity objects which are related via a relation of type 'm:n' using the passed in relation, with the passed in InventoryItemEntity object</summary>
		''' <param name="containingTransaction">The Transaction object for this action. Can be Nothing if the action isn't part of a transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the result set</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum amount of items  to return with this retrieval query. Is used for paging inside db.</param>
		''' <param name="sortClauses"></param>
		''' <param name="entityFactoryToUse">The entity factory to use</param>
		''' <param name="inventoryItemInstance">InventoryItemEntity instance to use as a filter for the RequestForProposalEntity objects to return</param>
		''' <param name="pageNumber">Page number to retrieve (only makes sense if a page size is specified). Is used for paging inside db.</param>
		''' <param name="pageSize">Page size of the result page (only makes sense if a page number is specified)</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingInventoryItemCollectionViaRequestForProposalDetail(containingTransaction As ITransaction, _
																									collectionToFill As IEntityCollection, _
																									maxNumberOfItemsToReturn As Long, _
																									sortClauses As ISortExpression, _
																									entityFactoryToUse As IEntityFactory, _
																									inventoryItemInstance As IEntity, _
																									pageNumber As Int32, _
																									pageSize As Int32) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.RequestForProposalEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Joins each request to its detail rows under the alias "RequestForProposalDetail_".
			' The next join starts from that same alias, so the two strings must stay identical.
			relations.Add(RequestForProposalEntityBase.Relations.RequestForProposalDetailEntityUsingStrRfpid, "RequestForProposalDetail_")
			' The inventory item side gets no alias. The m:n path runs from request to detail to
			' inventory item.
			relations.Add(RequestForProposalDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "RequestForProposalDetail_", String.Empty, JoinHint.None)

			Dim filterToUse As IPredicateExpression = New PredicateExpression()
			' No explicit value is given, so the predicate compares against the current value held
			' in inventoryItemInstance.Fields(1). Unlike the vendor overloads, Nothing is not
			' accepted here: the instance is dereferenced directly, and a Nothing argument throws
			' NullReferenceException.
			filterToUse.Add(New FieldCompareValuePredicate(inventoryItemInstance.Fields(1), ComparisonOperator.Equal))

			' Hands the joins to the base overload so the predicate on the inventory item field
			' can be resolved through the detail table.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterToUse, relations, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves in the calling RequestForProposalCollection object all RequestForProposalEntity objects which are related via a relation of type 'm:n' using the passed in relation, with the passed in InventoryItemEntity object</summary>
		''' <param name="containingTransaction">The Transaction object for this action. Can be Nothing if the action isn't part of a transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the result set</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum amount of items  to return with this retrieval query. Is used for paging inside db.</param>
		''' <param name="sortClauses"></param>
		''' <param name="entityFactoryToUse">The entity factory to use</param>
		''' <param name="inventoryItemInstance">InventoryItemEntity instance to use as a filter for the RequestForProposalEntity objects to return</param>
		''' <param name="prefetchPathToUse">Prefetch path to use.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiUsingInventoryItemCollectionViaRequestForProposalDetail(containingTransaction As ITransaction, _
																									collectionToFill As IEntityCollection, _
																									maxNumberOfItemsToReturn As Long, _
																									sortClauses As ISortExpression, _
																									entityFactoryToUse As IEntityFactory, _
																									inventoryItemInstance As IEntity, _
																									prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.RequestForProposalEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(RequestForProposalEntityBase.Relations.RequestForProposalDetailEntityUsingStrRfpid, "RequestForProposalDetail_")
			relations.Add(RequestForProposalDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, "RequestForProposalDetail_", String.Empty, JoinHint.None)

			Dim filterToUse As IPredicateExpression = New PredicateExpression()
			' Same item predicate as the paged overload, and a Nothing inventoryItemInstance
			' throws here too.
			filterToUse.Add(New FieldCompareValuePredicate(inventoryItemInstance.Fields(1), ComparisonOperator.Equal))

			' This overload takes a prefetch path instead of paging, so only
			' maxNumberOfItemsToReturn limits the number of rows returned.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterToUse, relations, prefetchPathToUse)
		End Function
		''' <summary>Deletes the entity from the database.</summary>
		''' <param name="containingTransaction">the transaction to use when deleting the entity</param>
		''' <param name="vendorInstance">Vendor entity instance to be used as a filter for the delete action</param>
		Public Overloads Function DeleteMulti(containingTransaction As ITransaction, _
									  vendorInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.RequestForProposalEntity)
			Dim filterToUse As IPredicateExpression = Me.CreateFilterUsingForeignKeys(vendorInstance, fieldsToReturn)
			' With vendorInstance Nothing, the filter holds no predicate, so nothing here
			' restricts which rows the delete reaches.
			Return MyBase.DeleteMulti(containingTransaction, filterToUse)
		End Function

		''' <summary>
		''' Updates directly into the persistent storage all entities which match a filter. The new values are supplied with
		''' the entity defined in entityWithNewValues. 
		''' </summary>
		''' <param name="entityWithNewValues">Entity instance holding the new values to set in the elements in the persistent storage which
		''' match filter</param>
		''' <param name="containingTransaction">the transaction to use when updating the entities</param>
		''' <param name="vendorInstance">Vendor entity instance to be used as a filter for the update action</param>
		Public Overloads Function UpdateMulti(entityWithNewValues As IEntity, _
									  containingTransaction As ITransaction, _
									  vendorInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.RequestForProposalEntity)
			Dim filterToUse As IPredicateExpression = Me.CreateFilterUsingForeignKeys(vendorInstance, fieldsToReturn)
			' Same filter rule as DeleteMulti: a Nothing vendor leaves the update filter without
			' predicates. The values written come from entityWithNewValues.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filterToUse)
		End Function
		''' <summary>Gets a connection to use, given the passed in transaction object. If the transaction object is not nothing it will return the 
		''' connection which is referenced by the transaction.</summary>
		''' <param name="transactionToUse"></param>
		''' <returns>an open connection which can be used for the action</returns>
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As ITransaction) As IDbConnection
			' Every DAO here delegates to DbUtils, so connection handling is changed in one place
			' for all of them.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a new DbDataAdapter object and returns it</summary>
		''' <returns>ready to use IDbDataAdapter</returns>
		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary>Creates the filter predicate to use to specify the related entities to fetch with entities of type RequestForProposalEntity</summary>
		Private Function CreateFilterUsingForeignKeys(vendorInstance As IEntity, _
													   fieldsToReturn As IEntityFields) As IPredicateExpression
			' A fresh expression is built on every call, so a caller appending to it with
			' AddWithAnd never changes another call's filter.
			Dim filterToUse As IPredicateExpression = New PredicateExpression()
			' add the foreign key expression filter to retrieve the values of all keys
			If vendorInstance IsNot Nothing Then
				' Index 3 is the vendor key column in the RequestForProposal field set. If that
				' field order changes, this compares the wrong column. DirectCast throws
				' InvalidCastException for anything other than a VendorEntity. The value compared
				' is StrVendorId as it stands when the filter is built.
				filterToUse.Add(New FieldCompareValuePredicate(fieldsToReturn(3), ComparisonOperator.Equal, DirectCast(vendorInstance, VendorEntity).StrVendorId))
			End If
			Return filterToUse
		End Function

	End Class
End Namespace
