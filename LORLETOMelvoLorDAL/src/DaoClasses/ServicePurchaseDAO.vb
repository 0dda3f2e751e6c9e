Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>
	''' Data Access Object (DAO) class for creation, deletion and persistence of ServicePurchaseEntity objects. 
	''' </summary>
	Public Class ServicePurchaseDAO
		Inherits DaoBase
		''' <summary>CTor</summary>
		Public Sub New()
			' Fixes the Access query engine, no inheritance hierarchy and the ServicePurchase
			' entity factory.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "ServicePurchaseEntity", New ServicePurchaseEntityFactory())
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
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary>Retrieves in the calling ServicePurchaseCollection object all ServicePurchaseEntity objects which are related via a relation of type 'm:1' with the passed in CurrencyEntity object</summary>
		''' <param name="containingTransaction">The Transaction object for this action. Can be Nothing if the action isn't part of a transaction.</param>
		''' <param name="collectionToFill">Collection to fill with the result set</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum amount of items  to return with this retrieval query. Is used for paging inside db.</param>
		''' <param name="sortClauses"></param>
		''' <param name="entityFactoryToUse">The entity factory to use</param>
		''' <param name="Filter">Extra filter to limit the resultset. Usually Nothing to depict no filter.</param>
		''' <param name="currencyInstance">CurrencyEntity instance to use as a filter for the ServicePurchaseEntity objects to return</param>
		''' <param name="vendorInstance">VendorEntity instance to use as a filter for the ServicePurchaseEntity objects to return</param>
		''' <param name="pageNumber">Page number to retrieve (only makes sense if a page size is specified). Is used for paging inside db.</param>
		''' <param name="pageSize">Page size of the result page (only makes sense if a page number is specified)</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti(containingTransaction As ITransaction, _
											  collectionToFill As IEntityCollection, _
											  maxNumberOfItemsToReturn As Long, _
											  sortClauses As ISortExpression, _
											  entityFactoryToUse As IEntityFactory, _
											  Filter As IPredicateExpression, _
											  currencyInstance As IEntity, _
											  vendorInstance As IEntity, _
											  pageNumber As Int32, _
											  pageSize As Int32) As Boolean
			' Set on the DAO instance, so the factory stays in effect for later calls on it.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ServicePurchaseEntity)
			' Currency and vendor are each optional. With both Nothing, the filter is empty and
			' only Filter limits the rows.
			Dim filterToUse As IPredicateExpression = Me.CreateFilterUsingForeignKeys(currencyInstance, vendorInstance, fieldsToReturn)
			' append extra filter if tha's specified.
			If Filter IsNot Nothing Then
				' ANDed onto the foreign-key predicates, so the extra filter can only narrow the
				' result.
				filterToUse.AddWithAnd(Filter)
			End If
			' No relations or prefetch path are passed, so the query reads the ServicePurchase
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
			' Compiled only when CF is False. The arguments pass through unchanged, and rows
			' return as a DataTable.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
#End If

		''' <summary>Deletes the entity from the database.</summary>
		''' <param name="containingTransaction">the transaction to use when deleting the entity</param>
		''' <param name="currencyInstance">Currency entity instance to be used as a filter for the delete action</param>
		''' <param name="vendorInstance">Vendor entity instance to be used as a filter for the delete action</param>
		Public Overloads Function DeleteMulti(containingTransaction As ITransaction, _
									  currencyInstance As IEntity, _
									  vendorInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ServicePurchaseEntity)
			Dim filterToUse As IPredicateExpression = Me.CreateFilterUsingForeignKeys(currencyInstance, vendorInstance, fieldsToReturn)
			' With both instances Nothing, no predicate restricts the delete. Each instance given
			' narrows it to rows holding that key.
			Return MyBase.DeleteMulti(containingTransaction, filterToUse)
		End Function

		''' <summary>
		''' Updates directly into the persistent storage all entities which match a filter. The new values are supplied with
		''' the entity defined in entityWithNewValues. 
		''' </summary>
		''' <param name="entityWithNewValues">Entity instance holding the new values to set in the elements in the persistent storage which
		''' match filter</param>
		''' <param name="containingTransaction">the transaction to use when updating the entities</param>
		''' <param name="currencyInstance">Currency entity instance to be used as a filter for the update action</param>
		''' <param name="vendorInstance">Vendor entity instance to be used as a filter for the update action</param>
		Public Overloads Function UpdateMulti(entityWithNewValues As IEntity, _
									  containingTransaction As ITransaction, _
									  currencyInstance As IEntity, _
									  vendorInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ServicePurchaseEntity)
			Dim filterToUse As IPredicateExpression = Me.CreateFilterUsingForeignKeys(currencyInstance, vendorInstance, fieldsToReturn)
			' Same filter rule as DeleteMulti. The values written come from entityWithNewValues.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filterToUse)
		End Function
		''' <summary>Gets a connection to use, given the passed in transaction object. If the transaction object is not nothing it will return the 
		''' connection which is referenced by the transaction.</summary>
		''' <param name="transactionToUse"></param>
		''' <returns>an open connection which can be used for the action</returns>
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As ITransaction) As IDbConnection
			' Shares DbUtils connection handling: a given transaction supplies the connection.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a new DbDataAdapter object and returns it</summary>
		''' <returns>ready to use IDbDataAdapter</returns>
		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary>Creates the filter predicate to use to specify the related entities to fetch with entities of type ServicePurchaseEntity</summary>
		Private Function CreateFilterUsingForeignKeys(currencyInstance As IEntity, _
													   vendorInstance As IEntity, _
													   fieldsToReturn As IEntityFields) As IPredicateExpression
			' A fresh expression is built per call, so appending to it never changes another
			' call's filter.
			Dim filterToUse As IPredicateExpression = New PredicateExpression()
			' add the foreign key expression filter to retrieve the values of all keys
			If currencyInstance IsNot Nothing Then
				' Index 6 is the currency key column in the ServicePurchase field set, compared
				' with StrCurrencyId as it stands now. DirectCast throws InvalidCastException for
				' anything other than a CurrencyEntity.
				filterToUse.Add(New FieldCompareValuePredicate(fieldsToReturn(6), ComparisonOperator.Equal, DirectCast(currencyInstance, CurrencyEntity).StrCurrencyId))
			End If
			' add the foreign key expression filter to retrieve the values of all keys
			If vendorInstance IsNot Nothing Then
				' Index 3 is the vendor key column of this field set. The same number in
				' RequestForProposalDAO refers to that entity's own fields. When both instances
				' are given, Add joins the predicates with AND.
				filterToUse.Add(New FieldCompareValuePredicate(fieldsToReturn(3), ComparisonOperator.Equal, DirectCast(vendorInstance, VendorEntity).StrVendorId))
			End If
			Return filterToUse
		End Function

	End Class
End Namespace
