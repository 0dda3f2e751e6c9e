Imports System
Imports System.Collections
Imports System.Data
Imports System.Data.SqlClient
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace DaoClasses
	''' <summary>Generic DAO class for entity MiscellaneousRevenueDetailEntity</summary>
	Public Class MiscellaneousRevenueDetailDAO
		Inherits DaoBase

		''' <summary>CTor</summary>
		Public Sub New()
			' Always uses the Access query engine with no inheritance hierarchy. The entity name
			' and factory must stay paired with MiscellaneousRevenueDetailEntity.
			MyBase.new(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "MiscellaneousRevenueDetailEntity", New MiscellaneousRevenueDetailEntityFactory())
		End Sub


		''' <summary>CTor</summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, ByVal dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, ByVal typeOfInheritance As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' Lets code in the same assembly supply its own inheritance provider, query engine and
			' factory.
			MyBase.new(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary>Retrieves all entities of Type: 'MiscellaneousRevenueDetailEntity' which have referenced to them in the database entities of Type: 'MiscellaneousIncomeEntity', 'MiscellaneousRevenueEntity' through their corresponding foreign keys. Use the overload which takes a related Entity instance to retrieve entities related to that Entity instance, or just retrieve all entities by using an empty (but not null) instance.</summary>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As IPredicateExpression, ByVal miscellaneousIncomeInstance As IEntity, ByVal miscellaneousRevenueInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The factory is stored on the DAO instance and stays in effect for later calls on it.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousRevenueDetailEntity)
			' Either instance may be Nothing to skip that key. With both Nothing, rows are limited
			' only by Filter, paging and the item limit.
			Dim bucket As IPredicateExpression = CreateFilterUsingForeignKeys(miscellaneousIncomeInstance, miscellaneousRevenueInstance, fieldsToReturn)
			' The caller's filter is joined with AND, so it only narrows the foreign key match.
			If Not Filter Is Nothing Then
				bucket.AddWithAnd(Filter)
			End If

			' Prefetch is set to false, so no prefetch path is available.
			' _blockGetIntoCustomSQLSelect is set to false, so we use the default Get() method with filter 
			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, bucket, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function
		''' <summary>Retrieves all entities of type 'MiscellaneousRevenueDetailEntity' as a DataTable containing all field data.</summary>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Deletes entities of Type: 'MiscellaneousRevenueDetailEntity' which have referenced to them in the database entities of Type: 'MiscellaneousIncomeEntity', 'MiscellaneousRevenueEntity' through their corresponding foreign keys. Use the overload which takes a related Entity instance to retrieve entities related to that Entity instance, or just delete all entities by using an empty (but not null) instance.</summary>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal miscellaneousIncomeInstance As IEntity, ByVal miscellaneousRevenueInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousRevenueDetailEntity)
			Dim bucket As IPredicateExpression = CreateFilterUsingForeignKeys(miscellaneousIncomeInstance, miscellaneousRevenueInstance, fieldsToReturn)
			' With both instances Nothing the filter carries no conditions, so nothing narrows
			' which detail rows are deleted.
			Return MyBase.DeleteMulti(containingTransaction, bucket)
		End Function
		''' <summary>Updates entities of Type: 'MiscellaneousRevenueDetailEntity' which have referenced to them in the database entities of Type: 'MiscellaneousIncomeEntity', 'MiscellaneousRevenueEntity' through their corresponding foreign keys. Use the overload which takes a related Entity instance to retrieve entities related to that Entity instance, or just update all entities by using an empty (but not null) instance.</summary>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal miscellaneousIncomeInstance As IEntity, ByVal miscellaneousRevenueInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousRevenueDetailEntity)
			Dim bucket As IPredicateExpression = CreateFilterUsingForeignKeys(miscellaneousIncomeInstance, miscellaneousRevenueInstance, fieldsToReturn)
			' Uses the same filter rules as the delete, with the written values coming from
			' entityWithNewValues.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, bucket)
		End Function
		''' <summary>Builds the connection object to use. Uses the inherited physical connection object if no physical connection has been created yet.</summary>
		''' <param name="transactionToUse">The transaction to use.</param>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a DataAdapter object.</summary>
		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function


		''' <summary>Creates a filter using the foreign key fields passed for the relations. The values of the fields passed are used to filter on, and are combined with AND.</summary>
		Private Function CreateFilterUsingForeignKeys(ByVal miscellaneousIncomeInstance As IEntity, ByVal miscellaneousRevenueInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			' Conditions are combined with AND. For example, passing both instances requires field
			' 3 to equal StrMiscellaneousIncomeId and field 1 to equal StrMiscellaneousRevenueId.
			Dim toReturn As IPredicateExpression = New PredicateExpression()
			' Indexes 3 and 1 follow the entity's field order, and each instance must be of the
			' type named in its cast, or CType throws InvalidCastException.
			If Not miscellaneousIncomeInstance Is Nothing Then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(3), ComparisonOperator.Equal, CType(miscellaneousIncomeInstance, MiscellaneousIncomeEntity).StrMiscellaneousIncomeId))
			End If
			If Not miscellaneousRevenueInstance Is Nothing Then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(1), ComparisonOperator.Equal, CType(miscellaneousRevenueInstance, MiscellaneousRevenueEntity).StrMiscellaneousRevenueId))
			End If
			Return toReturn
		End Function


#Region "Included code"

#End Region

	End Class
End Namespace
