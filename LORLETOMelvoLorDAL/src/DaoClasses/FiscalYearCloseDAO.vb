Imports System.Data.Common

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>
	''' Data-access class for entity 'FiscalYearClose'.
	''' </summary>
	Public Class FiscalYearCloseDAO
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase
		''' <summary> CTor</summary>
		Public Sub New()
			' "FiscalYearCloseEntity" and FiscalYearCloseEntityFactory must refer to one entity,
			' because the base DAO relies on both. The Access engine fixes the dialect, and None
			' means no subtypes.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "FiscalYearCloseEntity", new FiscalYearCloseEntityFactory())
		End Sub 
				
		''' <summary> CTor. Should only be called by Inheritance DAO implementations and unit tests. </summary>
		''' <param name="inheritanceInfoProviderToUse">InheritanceInfoProvider to use</param>
		''' <param name="dqeToUse">DynamicQueryEngine to use</param>
        ''' <param name="typeOfInheritance">The type of inheritance hierarchy</param>
        ''' <param name="entityName">the name of the entity the DAO is for (mainly used by inheritance daos, but also on GetMulti calls</param>
        ''' <param name="entityFactory">The entity factory to use as the prototype factory into the base DAO</param>
		Friend Sub New(inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
			' Everything is forwarded to the base as is, so the caller chooses the engine,
			' inheritance mode, name and factory.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub 
		
		''' <summary>Retrieves all rows by executing a query created with the Dynamic Query Engine.  MaxNumberOfItemsToReturn specifies the maximum number of rows to return. If there are more than "MaxNumberOfItemsToReturn" elements in the database which match the filter, only the first "MaxNumberOfItemsToReturn" will be retrieved.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, or Nothing if no sorting is required.</param>
		''' <param name="selectFilter">Predicate to filter the retrieval on. If not specified, the entire set of not filtered elements will be retrieved.</param>
		''' <param name="relations">The set of relations and entities to join to form the set to retrieve the data from.</param>
		''' <returns>A datatable with the loaded data.</returns>
		Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' This DAO adds no filter of its own. Rows are limited only by selectFilter,
			' relations, the item limit and paging.
			return PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function 
		
		''' <summary>Determines the connection to use for the given transaction.</summary>
		''' <param name="transactionToUse">Transaction object to use.</param>
		''' <returns>The connection to use.</returns>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection 
			' Connection choice is left to DbUtils, the same as for the other DAOs, and the
			' transaction is passed through unchanged.
			return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a new DbDataAdapter object and returns it</summary>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter 
			' The adapter comes from DbUtils so it fits the connection type DbUtils returns.
			return DbUtils.CreateDataAdapter()
		End Function
		
	End Class
End Namespace
