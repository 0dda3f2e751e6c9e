Option Strict Off
Option Explicit On

Imports System.Data.Common

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>DAO class for entity: CompanyPreferenceDAO<br/><br/></summary>
	Public Class CompanyPreferenceDAO
		Inherits DaoBase


		Public Sub New()
			' Uses the Access query engine with no inheritance. The entity name and the factory
			' both refer to CompanyPreferenceEntity.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "CompanyPreferenceEntity", New CompanyPreferenceEntityFactory())
		End Sub

		''' <summary>CTor. Used by subclasses</summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' For subclasses that supply their own engine, inheritance type, entity name and
			' factory.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary>Retrieves a resultset in an entity collection using an an optional filter. When no sort- or predicate expressions are specified all entities will be returned. Acts as an aggregator to be easier to use by the developer. </summary>
		''' <param name="selectFilter">the predicate expression to associate with the query ("WHERE")</param>
		''' <param name="maxNumberOfItemsToReturn">the maximum amount of rows that should be returned; 0 means infinite</param>
		''' <param name="sortClauses">a valid ISortExpression instance which holds the sort clauses for the query, or null</param>
		''' <param name="relations">A RelationCollection object with the necessary relations needed to execute the query</param>
		''' <returns>the aggregate requested</returns>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' Returns rows as a DataTable, not entities. This DAO has no relation-based fetches of
			' its own, so any join must be passed in through relations.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn,sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Determines which connection to use based on the transaction passed in.</summary>
		''' <param name="transactionToUse">Transaction instance to use, or Nothing if no Transaction is to be used.</param>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' Connection choice is delegated to DbUtils, as in the other DAOs.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates and returns a DbDataAdapter object.</summary>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function

	End Class
End Namespace
