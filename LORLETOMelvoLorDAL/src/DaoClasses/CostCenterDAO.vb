Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>General DAO class for the CostCenterEntity.</summary>
	Public Class CostCenterDAO
		Inherits DaoBase

#Region "CTor"
		''' <summary> CTor</summary>
		Public Sub New()
			' Binds this DAO to the Access query engine with no inheritance hierarchy, so queries
			' target the single cost center entity type.
			MyBase.New(LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "CostCenterEntity", New LORLETO.MelvoLor.DAL.FactoryClasses.CostCenterEntityFactory())
		End Sub

		' CTor for testing only
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' Lets tests supply their own inheritance provider, query engine and factory instead
			' of the fixed ones above.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
#End Region

#Region "AsDataTable"
		''' <summary> Retrieves in an arbitrary resultset fetch all fields. This is not a full fetch, so the entity members will not be populated, but a DataTable with the results will be returned.</summary>
		Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Long, _
 ByVal sortClauses As ISortExpression, _
 ByVal selectFilter As IPredicate, _
 ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, _
																selectFilter, relations, _
																pageNumber, pageSize)
		End Function
#End Region

#Region "Other CostCenterEntity GetMulti routines"

#Region "Relationship GetMulti via CostCenterAllocation"

		''' <summary>Retrieves the entities related to the given 'AccountEntity' via CostCenterAllocation, one page at a time.</summary>
		Public Function GetMultiUsingAccountCollectionViaCostCenterAllocation(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, _
 ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, _
 ByVal entityFactoryToUse As IEntityFactory, ByVal accountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CostCenterEntity)
			Dim relations As RelationCollection = new RelationCollection()
			' Both joins share the alias "CostCenterAllocation_", so the Account join starts from
			' the same allocation row the cost center was joined to.
			relations.Add(CostCenterEntityBase.Relations.CostCenterAllocationEntityUsingStrCostCenterId, "CostCenterAllocation_")
			' The Account side gets an empty alias, so the account field in the filter refers to
			' the unaliased Account entity.
			relations.Add(CostCenterAllocationEntityBase.Relations.AccountEntityUsingStrAccountId, "CostCenterAllocation_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = new PredicateExpression()
			' No value is given, so the comparison uses the current value of the account's field
			' at position 1. accountInstance must not be Nothing, or this line throws
			' NullReferenceException.
			filter.Add(new FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))
			' This is the paged form: pageNumber and pageSize go to the base fetch together with
			' the two joins and the account filter.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves the entities related to the given 'AccountEntity' via CostCenterAllocation, using the prefetch path specified.</summary>
		Public Function GetMultiUsingAccountCollectionViaCostCenterAllocation(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, _
 ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, _
 ByVal entityFactoryToUse As IEntityFactory, ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CostCenterEntity)
			Dim relations As RelationCollection = new RelationCollection()
			relations.Add(CostCenterEntityBase.Relations.CostCenterAllocationEntityUsingStrCostCenterId, "CostCenterAllocation_")
			relations.Add(CostCenterAllocationEntityBase.Relations.AccountEntityUsingStrAccountId, "CostCenterAllocation_", string.Empty, JoinHint.None)
			Dim filter As IPredicateExpression = new PredicateExpression()
			' Same joins and filter as the paged overload, but the last argument is a prefetch
			' path instead of paging values.
			filter.Add(new FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

#End Region

#End Region

#Region "DetermineConnectionToUse"
		''' <summary> Overriden to produce the desired Connection Object. Consults with the DbUtils class.</summary>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As System.Data.IDbConnection
			' Connection choice is delegated to DbUtils, with the transaction (possibly Nothing)
			' passed on unchanged.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function
#End Region

#Region "CreateDataAdapter"
		''' <summary> Overridden to produce the required DbDataAdapter object. Relies on the DbUtils class.</summary>
		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function
#End Region
	End Class
End Namespace
