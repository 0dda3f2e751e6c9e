Namespace DaoClasses
''' <summary>Generic DAO implementation for the EmployeeAdditionEntity object.</summary>
Public Class EmployeeAdditionDAO
	Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase
	''' <summary>
	''' Binds this DAO to the Access query engine and to the EmployeeAdditionEntity name and
	''' factory. The name string and the factory must describe the same entity.
	''' </summary>
	Public Sub New()
		MyBase.New( LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance(), new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "EmployeeAdditionEntity", new LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeAdditionEntityFactory())
	End Sub
	
	''' <summary>
	''' Lets code in this assembly supply its own inheritance provider, query engine, entity name
	''' and factory instead of the defaults above.
	''' </summary>
	Friend Sub New( inheritanceInfoProviderToUse As  SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, typeOfInheritance As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType, entityName as String, entityFactory as SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
		MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
	End Sub
				
			
	''' <summary>Retrieves in the calling EmployeeAdditionCollection object all EmployeeAdditionEntity objects which fit on the predicate expression Filter. Containing transaction is transactionToUse. Filter can be null, in which case all rows are queries.</summary>
	''' <returns>true if the load succeeded, false otherwise</returns>
	Public Overloads Function GetMulti(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, employeeAdditionTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
		' The factory is stored on the instance, so it stays in effect for later calls on this
		' same DAO.
		Me.EntityFactoryToUse = entityFactoryToUse
		Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeAdditionEntity)
		' Foreign-key conditions are built first. Any related instance passed as Nothing adds no
		' condition.
		Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Me.CreateFilterUsingForeignKeys(currencyInstance, employeeInstance, employeeAdditionTypeInstance, fieldsToReturn)
		If Not Filter Is Nothing Then
			' The caller's filter is joined with AND, so it can only narrow the foreign-key
			' conditions and never widen them.
			selectFilter.AddWithAnd(Filter)
		End If

		Return Me.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
	End Function


	''' <summary>Retrieves in a datatable all EmployeeAdditionEntity objects which fit on the specified predicate expression selectFilter. Only the fields specified in the DataTable object are retrieved, if the entity in the collection is empty. Relations are used to join related entities to the resultset.</summary>
	''' <returns>A DataTable with the resultset.</returns>
	Public Overridable Overloads Function GetMultiAsDataTable(maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
		Return Me.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
	End Function


	''' <summary>Deletes entities from the persistent storage, using a predicate expression to determine which entities to delete.</summary>
	''' <param name="containingTransaction">The transaction the deletion has to take place in.</param>
	''' <returns>Amount of deleted rows.</returns>
	Public Overloads Function DeleteMulti(containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, employeeAdditionTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
		Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeAdditionEntity)

		' When all three instances are Nothing the filter is empty. Nothing then restricts the
		' delete, so every EmployeeAddition row is removed.
		Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Me.CreateFilterUsingForeignKeys(currencyInstance, employeeInstance, employeeAdditionTypeInstance, fieldsToReturn)
		Return MyBase.DeleteMulti(containingTransaction, selectFilter)
	End Function

	''' <summary>Updates entities, using the values in the passed entity entityWithNewValues as the new values for the entity to update. Predicate expression filter is used to determine which entities to update.</summary>
	''' <param name="entityWithNewValues">Entity with new values for the entities to update, specified by filter.</param>
	''' <param name="containingTransaction">Transaction which will contain the update query(ies)</param>
	''' <returns>Amount of updated rows.</returns>
	Public Overloads Function UpdateMulti(entityWithNewValues As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, employeeAdditionTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
		Dim fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeAdditionEntity)
		' The same rule as DeleteMulti applies here. With all instances Nothing, every row
		' receives the new values.
		Dim selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = Me.CreateFilterUsingForeignKeys(currencyInstance, employeeInstance, employeeAdditionTypeInstance, fieldsToReturn)
		Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, selectFilter)
	End Function

	''' <summary>Determines the database connection to use. By default it will use the default catalog name for the connection. Foreign catalog names specified in the queries and/or entity mapping will be used as the object model specifies</summary>
	''' <param name="transactionToUse">The transaction to use.</param>
	''' <returns>The IDbConnection instance to use for the query. </returns>
	Protected Overrides Function DetermineConnectionToUse(transactionToUse As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction) As System.Data.IDbConnection
		' Delegated so that every DAO resolves its connection, with or without a transaction,
		' through the one shared DbUtils routine.
		Return  LORLETO.MelvoLor.DAL.HelperClasses.DbUtils.DetermineConnectionToUse(transactionToUse)
	End function


	''' <summary>Will instantiate an empty DataAdapter object and return it to the caller.</summary>
	''' <returns>IDataAdapter implementation, an empty DataAdapter.</returns>
	Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
		Return LORLETO.MelvoLor.DAL.HelperClasses.DbUtils.CreateDataAdapter()
	End Function

	''' <summary>Creates the filter predicate expression using the passed in related entity instances.</summary>
	''' <param name="currencyInstance">CurrencyEntity instance to create the filter for.</param>
	''' <param name="employeeInstance">EmployeeEntity instance to create the filter for.</param>
	''' <param name="employeeAdditionTypeInstance">EmployeeAdditionTypeEntity instance to create the filter for.</param>
	''' <param name="fieldsToReturn">Fields to return in resultset</param>
	''' <returns>Ready to use expression.</returns>
	Private Function CreateFilterUsingForeignKeys(currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, employeeAdditionTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, fieldsToReturn As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields) As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression
		' Builds equality conditions combined with AND, one for each instance that is not Nothing.
		' For example, a currency and an employee with the type Nothing give two conditions and
		' leave the addition type unrestricted.
		Dim toReturn as SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = new SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			If Not currencyInstance Is Nothing Then
				' The index picks a field by its position in the set that EntityFieldsFactory
				' creates, so it must follow that field order. CType throws InvalidCastException
				' when the instance is not a CurrencyEntity.
				toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(8), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, (CType(currencyInstance,LORLETO.MelvoLor.DAL.EntityClasses.CurrencyEntity).StrCurrencyId)))
			End If

			If Not employeeInstance Is Nothing Then
				' This index is positional as well, and CType throws InvalidCastException unless
				' the instance is an EmployeeEntity.
				toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(2), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, (CType(employeeInstance,LORLETO.MelvoLor.DAL.EntityClasses.EmployeeEntity).StrEmployeeId)))
			End If

			If Not employeeAdditionTypeInstance Is Nothing Then
				' This index is positional as well, and CType throws InvalidCastException unless
				' the instance is an EmployeeAdditionTypeEntity.
				toReturn.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(fieldsToReturn(5), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, (CType(employeeAdditionTypeInstance,LORLETO.MelvoLor.DAL.EntityClasses.EmployeeAdditionTypeEntity).StrEmployeeAdditionTypeId)))
			End If
		' When every instance is Nothing, an empty expression is returned and the query built from
		' it has no restriction.
		Return toReturn
	End Function

	End Class
End Namespace
