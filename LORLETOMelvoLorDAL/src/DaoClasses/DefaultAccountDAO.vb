Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace DaoClasses
    ''' <summary>
    ''' This is the Data Access Object class for the entity: DefaultAccount. It will perform database oriented actions for the entity. It will also create instances the various Business Objects for this entity.
    ''' </summary>
	Public Class DefaultAccountDAO
        Inherits DaoBase

#Region "General DAO methods"

		''' <summary>CTor</summary>
		Public Sub New()
            ' Builds the DAO on the Access query engine with no inheritance hierarchy, and the
            ' entity name and factory must both stay DefaultAccount.
            MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "DefaultAccountEntity", New DefaultAccountEntityFactory())
		End Sub
		
		''' <summary>CTor. Used for inheriting value types</summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
		
		''' <summary>Retrieves in the calling DefaultAccountCollection object all matching DefaultAccountEntity objects using the relations specified in the filter</summary>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal accountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The factory is stored on this instance, so it also applies to later fetches through
			' this DAO.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim extraFieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.DefaultAccountEntity)
			' A Nothing accountInstance gives an empty expression, so only Filter, which is joined
			' with AND, limits the rows.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, extraFieldsToReturn)
			If Filter IsNot Nothing then
				selectFilter.AddWithAnd(Filter) 
			end if
			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in a datatable all matching DefaultAccountEntity objects. The relations specified in the filter will be used to build the correct query.</summary>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Deletes from the persistent storage all DefaultAccount entities which have data in common with the specified related Entities.</summary>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity) As Integer
			Dim selectFilter As IPredicateExpression
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.DefaultAccountEntity)
			' When accountInstance is Nothing the filter is empty, and the delete is not limited
			' to any account but applies to the whole table.
			selectFilter = CreateFilterUsingForeignKeys(accountInstance, fieldsToReturn)
			Return MyBase.DeleteMulti(containingTransaction, selectFilter)
		End Function

		''' <summary>Updates in the persistent storage all DefaultAccount entities which have data in common with the specified related Entities.</summary>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.DefaultAccountEntity)
			' As with DeleteMulti, a Nothing accountInstance leaves the update without an account
			' filter, so every row receives the new values.
			Dim selectFilter As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, fieldsToReturn)
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, selectFilter)
		End Function

		''' <summary>Determines the connection to use.</summary>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a new DataAdapter object.</summary>
		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary>Creates a PredicateExpression which should be used as a filter when any combination of available foreign keys is specified.</summary>
		Private Function CreateFilterUsingForeignKeys(ByVal accountInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			' A new expression is built on every call, so one caller's additions never reach
			' another call.
			Dim selectFilter As IPredicateExpression = New PredicateExpression()
			If accountInstance IsNot Nothing Then
				' Index 6 depends on the field order of DefaultAccount. DirectCast throws
				' InvalidCastException unless accountInstance is an AccountEntity.
				selectFilter.Add(New FieldCompareValuePredicate(fieldsToReturn(6), ComparisonOperator.Equal, DirectCast(accountInstance, AccountEntity).StrAccountId))
			End If
			Return selectFilter
		End Function

#End Region

	End Class
	
End namespace
