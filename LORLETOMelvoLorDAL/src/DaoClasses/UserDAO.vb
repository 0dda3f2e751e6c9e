Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace DaoClasses
	''' <summary>DAO class for the User Entity</summary>
	Public Class UserDAO
		Inherits DaoBase

		''' <summary>CTor.</summary>
		Public Sub New() 
			' Each instance creates its own Access query engine. InheritanceHierarchyType.None
			' means there are no subtypes to resolve while fetching.
			MyBase.New(LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance, new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine, InheritanceHierarchyType.None, "UserEntity", new UserEntityFactory())
		End Sub


		''' <summary>CTor. To be called from derived DAO classes</summary>
		''' <param name="inheritanceInfoProviderToUse">InheritanceInfoProvider object to use during this DAO object's lifetime.</param>
		''' <param name="dqeToUse">DynamicQueryEngine to use</param>
		''' <param name="typeOfInheritance">Type of inheritance</param>
		''' <param name="entityName">Name of the Entity to use</param>
		''' <param name="entityFactory">Factory for creating new entity objects</param>
		Friend Sub New(inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
			' Friend, so only code in this assembly can supply a different engine, inheritance
			' provider or factory.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub


		''' <summary>Queries the database directly without building a resultset.</summary>
		Public Overridable Shadows Function GetMultiAsDataTable( maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, selectFilter As IPredicate, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' Shadows hides the base member by name, so a call through a DaoBase reference does
			' not reach this method.
			return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		#Region "Custom DAO code"
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As ITransaction) As IDbConnection
			' Connections come from DbUtils, so every DAO resolves them the same way. The
			' transaction is passed on unchanged.
			return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			' Adapter creation is kept in DbUtils, next to connection creation.
			return DbUtils.CreateDataAdapter()
		End Function
		#End Region

	End Class
End Namespace
