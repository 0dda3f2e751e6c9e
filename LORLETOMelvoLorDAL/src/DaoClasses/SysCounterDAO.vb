Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses

	''' <summary>
	''' Data Access Object class for fetching and saving entities of type 'SysCounter'. 
	''' </summary>
	Public Class SysCounterDAO
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase

		''' <summary>
		''' CTor
		''' </summary>
		Public Sub New()
			' Uses the Access query engine with no inheritance hierarchy. The entity name and the
			' factory must both refer to SysCounter.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "SysCounterEntity", New LORLETO.MelvoLor.DAL.FactoryClasses.SysCounterEntityFactory())
		End Sub

		''' <summary>
		''' CTor, using the specified parameters, being a concrete inheritance super entity factory and the inherit HierarchyType.
		''' </summary>
		Friend Sub New(inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, typeOfInheritance As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType, entityName As String, entityFactory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary> Creates the datatable for the entity and creates a predicate expression to filter out the entities to load. </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the query result.</param>
		''' <param name="selectFilter">predicate expression which should be used as the where clause.</param>
		''' <param name="relations">The set of relations to walk to construct the required JOINs.</param>
		''' <param name="pageNumber">Page number of the dataset to load</param>
		''' <param name="pageSize">Number of rows in each page</param>
		Public Overridable Overloads Function GetMultiAsDataTable(maxNumberOfItemsToReturn As Int64, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' This DAO has no foreign-key overloads, so selectFilter and relations are the only
			' way to narrow this fetch.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Connection and adapter selection are delegated to DbUtils, shared with the other DAOs.
		''' </summary>
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction) As IDbConnection
			Return LORLETO.MelvoLor.DAL.HelperClasses.DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			Return LORLETO.MelvoLor.DAL.HelperClasses.DbUtils.CreateDataAdapter()
		End Function

	End Class
End Namespace
