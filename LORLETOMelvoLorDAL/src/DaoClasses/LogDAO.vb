Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Data.Common

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses

    ''' <summary>DAO class for the table 'Log'. </summary>
    Public Class LogDAO
        Inherits DaoBase
        ''' <summary>
        ''' Default setup for the Log table. There is no inheritance hierarchy, the Access query
        ''' engine is used, and the entity name and factory must both name LogEntity.
        ''' </summary>
        Public Sub New()
            MyBase.New(InheritanceInfoProviderSingleton.GetInstance, New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine, InheritanceHierarchyType.None, "LogEntity", New LogEntityFactory())
        End Sub

		#Region "Class Member Declarations"
		''' <summary>
		''' Lets code in this assembly supply its own provider, query engine, entity name and
		''' factory.
		''' </summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		'No transaction version
		''' <summary>Retrieves in a DataTable a set of LogEntity objects which met the filter criteria specified.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items for the DataTable to return. Specify 0 (zero) to get all Entity objects which meet the predicate specified.</param>
		''' <param name="sortClauses">The sort clauses for the query. Can be sorted on related entities as well, however if the sort contains relations, avoid using it on big resultsets in combination with the paging functionality. Specify Nothing to ignore sortclauses.</param>
		''' <param name="selectFilter">Predicate expression which is used as the Where clause of the query to execute. May not be Nothing.</param>
		''' <param name="relations">The relations the query should follow to get the Entity objects which match the filter criteria.</param>
		''' <param name="pageNumber">The page number to move to. The paging which is achieved is the same as the paging the dynamicQuery system is capable of, so basically every derived table is supported. To skip pages, fill pageNumber with a page number &gt; 1. If no paging is required, specify 0 (zero).</param>
		''' <param name="pageSize">The page size of the page to retrieve. If pagenumber is 0 (zero) you can leave pageSize to 0 as well.</param>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' The base class does filtering, sorting and paging. No transaction is involved.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		#End Region

		#Region "Custom DAO code"
	
		#Region "Custom DAO Helper code"
		''' <summary>
		''' Connection choice goes through DbUtils, shared with LocationDAO.
		''' </summary>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function
		
		''' <summary>
		''' The adapter comes from the same DbUtils setup as the connection.
		''' </summary>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function
		#End Region
	
		#End Region

	End Class

End Namespace
