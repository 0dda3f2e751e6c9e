Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace DaoClasses
	''' <summary>DAO class for typed views and typed datatables without an associated entity.</summary>
	Public Class TypedListDAO
		Inherits DaoBase

	#Region "Class Member Declarations"

		''' <summary>CTor.</summary>
		Public Sub New() 
			' No entity name or factory is given, so this DAO is bound to no entity type. Callers
			' must supply both the fields to read and the table to fill.
			MyBase.New(LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance, new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine, InheritanceHierarchyType.None, String.Empty, Nothing)
		End Sub

	#End Region

		''' <summary>Fills the given table with the given fields.</summary>
		''' <param name="fieldsToReturn">IEntityFields implementation which represent the fields which have to be retrieved from the persistent storage.</param>
		''' <param name="tableToFill">Table to fill with the given fields.</param>
		''' <param name="maxNumberOfItemsToReturn">Limit to the number of resulting entities.</param>
		''' <param name="sortClauses">Sort clauses to specify the sort order for the resulting entity collection.</param>
		''' <param name="selectFilter">The predicate to apply to reduce the number of elements. Can be Nothing.</param>
		''' <param name="relations">RelationCollection instance with 0 or more Relation objects which represent the join to apply in the query which produces the resultset.
		''' Can be Nothing</param>
		''' <param name="allowDuplicates">When joins are applied, duplicate rows can occur in the resultset. When the pk based on the table which fields that are passed to the 
		''' resultset are used for are part of isn't part of that resultset, and should be returned only once, set this parameter to false. If set to true,
		''' all rows will be present in the resultset.</param>
		''' <param name="groupByClause">Group by clause, to allow group by aggegrate queries.</param>
		''' <param name="transactionToUse">Transaction to include the fetch action into.</param>
		''' <returns>true when successful.</returns>
		Public Overloads Function GetMultiAsDataTable(fieldsToReturn As IEntityFields, tableToFill As DataTable, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, selectFilter As IPredicate, relations As IRelationCollection, allowDuplicates As Boolean, groupByClause As IGroupByCollection, transactionToUse As ITransaction, pageNumber As Integer, pageSize As Integer) As Boolean
			' Overloads adds this signature beside the base members instead of hiding them. Rows
			' go into the caller's tableToFill rather than into a new table. The fetch can run
			' inside transactionToUse.
			Return MyBase.PerformGetMultiAsDataTableAction(fieldsToReturn, tableToFill, maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, allowDuplicates, groupByClause, transactionToUse, pageNumber, pageSize)
		End Function

		
	#Region "Custom DAO code"

		Protected Overrides Function DetermineConnectionToUse(transactionToUse As ITransaction) As IDbConnection
			' Connections come from DbUtils, so typed lists resolve them the same way as the
			' entity DAOs.
			return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			' Adapter creation is kept in DbUtils, next to connection creation.
			return DbUtils.CreateDataAdapter()
		End Function

	#End Region

	End Class
End Namespace
