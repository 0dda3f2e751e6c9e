Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Data.Common
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses



Namespace DaoClasses
	''' <summary>DAO class for the table 'Register'. All multi-entity fetches done using this class will not employ a uniquing strategy.</summary>
	Public Class RegisterDAO
		Inherits DaoBase

		''' <summary> CTor</summary>
		Public Sub New()
			' Fixes this DAO to the Access query engine and the Register factory. The entity name
			' string must match that factory.
			Call MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "RegisterEntity", New FactoryClasses.RegisterEntityFactory())
		End Sub


		Friend Sub New(inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
			Call MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
#Region "Generated GetMulti methods"


		''' <summary>Retrieves a datatable with the resultset of the entities defined in the filter.</summary>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As System.Data.DataTable
			' This is the only fetch defined for Register. Filtering, joins and paging all come
			' from the caller.
			Return Me.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


#End Region

#Region "Included code"

		''' <summary>
		''' Determines which connection to use, what's in the transaction or otherwise.
		''' </summary>
		''' <param name="transactionToUse">Can be a transaction object, or null if not available</param>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As System.Data.IDbConnection
			' All three DAOs delegate here, so connection choice for a given transaction is
			' decided in one place.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>
		''' Creates a data-adapter object.
		''' </summary>
		''' <returns>A new IDbDataAdapter object</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function


#End Region

	End Class
End Namespace
