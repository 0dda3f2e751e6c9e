Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	''' <summary>General DAO class for the CostCenterAllocationEntity.</summary>
	Public Class CostCenterAllocationDAO
		Inherits DaoBase

#Region "CTor"
		''' <summary> CTor</summary>
		Public Sub New()
			' Binds this DAO to the Access query engine with no inheritance hierarchy, so queries
			' target the single allocation entity type.
			MyBase.New(LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "CostCenterAllocationEntity", New LORLETO.MelvoLor.DAL.FactoryClasses.CostCenterAllocationEntityFactory())
		End Sub

		' CTor for testing only
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			' Lets tests supply their own inheritance provider, query engine and factory instead
			' of the fixed ones above.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
#End Region

#Region "GetMulti routines"
#Region "Relationship GetMulti's"
		''' <summary>Retrieves entities directly related to this entity using a relation </summary>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, _
 ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, _
 ByVal entityFactoryToUse As IEntityFactory, _
 ByVal Filter As IPredicateExpression, _
 ByVal accountInstance As IEntity, ByVal costCenterInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' This is assigned on the base before the fetch and stays assigned after this call
			' returns.
			MyBase.EntityFactoryToUse = entityFactoryToUse
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CostCenterAllocationEntity)
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, costCenterInstance, fieldsToReturn)
			' A caller filter is ANDed onto the key predicates. Passing Nothing leaves only the
			' key filter.
			If Not Filter Is Nothing Then filterToUse.AddWithAnd(Filter)
			' pageNumber and pageSize pass through unchanged alongside the combined filter.
			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, _
 filterToUse, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

#End Region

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

#Region "Delete routines"
		''' <summary>Deletes entities directly related to this entity using a relation. Deletes only entities which are related to this entity via a relation of the passed-in type.</summary>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity, ByVal costCenterInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CostCenterAllocationEntity)
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, costCenterInstance, fieldsToReturn)
			' The filter comes only from the two instances, so which allocation rows are deleted
			' depends entirely on which of them are supplied.
			Return MyBase.DeleteMulti(containingTransaction, filterToUse)
		End Function

#End Region

#Region "Update routines"

		''' <summary>Updates a set of entities in the persistent storage, using the values specified in entityWithNewValues. Only entities related to this entity via a relation of the type passed-in will be updated.</summary>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity, ByVal costCenterInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CostCenterAllocationEntity)
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, costCenterInstance, fieldsToReturn)
			' Uses the same key filter as DeleteMulti. entityWithNewValues supplies the values
			' written to every matching row.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filterToUse)
		End Function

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

#Region "Private helper method(s)"

		''' <summary>Creates a filter which uses the foreign keys of 2 entities</summary>
		Private Function CreateFilterUsingForeignKeys(ByVal accountInstance As IEntity, ByVal costCenterInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			' Each instance that is not Nothing adds one equality test. With both given, a row
			' must match both keys. With neither, the expression stays empty.
			Dim toReturn As IPredicateExpression = New PredicateExpression()
			' DirectCast throws InvalidCastException unless the instance is an AccountEntity. The
			' column is picked by position 5 in the allocation field set, so that entity's field
			' order must stay fixed.
			If accountInstance IsNot Nothing Then toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(5), ComparisonOperator.Equal, DirectCast(accountInstance, AccountEntity).StrAccountId))
			' Same rule for the cost center, using field position 4. Any instance that is not a
			' CostCenterEntity fails the cast.
			If costCenterInstance IsNot Nothing Then toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(4), ComparisonOperator.Equal, DirectCast(costCenterInstance, CostCenterEntity).StrCostCenterId))
			Return toReturn
		End Function

#End Region
	End Class
End Namespace
