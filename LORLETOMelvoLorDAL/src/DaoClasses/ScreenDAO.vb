Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>
	''' Data Access Object (DAO) class for creation, deletion and persistence of ScreenEntity objects. 
	''' </summary>
	Public Class ScreenDAO
		Inherits DaoBase
		''' <summary>CTor</summary>
		Public Sub New()
			' Fixes the Access query engine, no inheritance hierarchy and the Screen entity
			' factory. Each DAO gets its own engine instance.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "ScreenEntity", New ScreenEntityFactory())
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
			' Compiled only when CF is False. This class has no foreign-key overloads, so its
			' filtered reads here go through this method, with the filter and joins supplied by
			' the caller.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
#End If

		''' <summary>Gets a connection to use, given the passed in transaction object. If the transaction object is not nothing it will return the 
		''' connection which is referenced by the transaction.</summary>
		''' <param name="transactionToUse"></param>
		''' <returns>an open connection which can be used for the action</returns>
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As ITransaction) As IDbConnection
			' Delegates to DbUtils, so connection choice matches every other DAO here.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a new DbDataAdapter object and returns it</summary>
		''' <returns>ready to use IDbDataAdapter</returns>
		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			' Adapter creation is shared through DbUtils with the other DAOs.
			Return DbUtils.CreateDataAdapter()
		End Function

	End Class
End Namespace
