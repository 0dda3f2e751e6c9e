Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses



Namespace DaoClasses
	''' <summary>DAO class for table: 'audit_detail'. All CRUD (Create/Read/Update/Delete) methods for this table are available in this class.</summary>
	Public Class AuditDetailDAO
		Inherits DaoBase
	
		''' <summary>CTor</summary>
		Public Sub New()
			' A new Access query engine is created for every DAO instance, so no engine is shared
			' between instances. InheritanceHierarchyType.None treats the entity as one table with
			' no subtypes. The entity name string has to stay in step with the factory passed
			' beside it.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "AuditDetailEntity", New FactoryClasses.AuditDetailEntityFactory())
		End Sub
	
		''' <summary>IInheritanceInfoProvider ctor, only meant to be used from within the FactoryClasses._DaoFactory Singleton</summary>
		''' <param name="inheritanceInfoProviderToUse">IInheritanceInfoProvider instance to use</param>
		''' <param name="dqeToUse">Dynamic query engine implementation for current RDBMS Type</param>
		''' <param name="typeOfInheritance">Enum value of RDBMS's inheritance type</param>
		''' <param name="entityName">Name of mapped entity</param>
		''' <param name="entityFactory">Factory to produce entities on request</param>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider, ByVal dqeToUse As SD.LLBLGen.Pro.ORMSupportClasses.DynamicQueryEngineBase, ByVal typeOfInheritance As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' Everything is passed through unchanged, so the caller chooses the query engine and
			' factory and the Access engine is not forced here.
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
	
		''' <summary>Retrieves a entity collection, filled with entities which match the filter passed in. Don't use this routine to fetch individual entities, but use the FetchEntity routines.</summary>
		''' <param name="containingTransaction">The transaction to use to retrieve the elements. When set to Null, no transaction is expected</param>
		''' <param name="collectionToFill">Collection to be filled with the entities from the database</param>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items returned. This limit is not used by the Adapter DAO implementations, as these always retrieve all items.
		'''                                        It IS used by the SelfSevicing DAO implementations to limit the resultset which SQL Server returns.</param>
		''' <param name="sortClauses">The sort clause, as a string. This is passed as-is to the ORDER BY clause.</param>
		''' <param name="entityFactoryToUse">'EntityFactory' to use for creating and initializing the entities to be put into the passed collection.</param>
		''' <param name="filter">Filter to be used for filtering the entities to retrieve. Can be Nothing.</param>
		''' <param name="auditMasterInstance">AuditMasterEntity instance which is used as a filter in the WHERE clause</param>
		''' <param name="pageNumber">The page to retrieve. Ignored in the CollectionDAO instances. When 0, no paging is applied. When > 1, a page is returned and pageSize has to be > 0, so the 
		'''                         right page can be calculated. The page returned holds the entities which live in that page, according to the pageSize specified.</param>
		''' <param name="pageSize"> The page size of a page. Ignored in the CollectionDAO instances. When 0, no paging is applied. </param>
		''' <returns>true if succeeded, false otherwise</returns>  <remarks>Sortclauses have to point in fields which are in the root of the entity. So for InheritanceHierarchyType.TargetPerEntityHierarchy, any
		''' sort clause has to point in a field in the actual entity or its super type. When specified, these fields have to live in the root of the hierarchy. The exception on this is
		''' InheritanceHierarchyType.TargetPerEntity, in which case the fields in the sort clause have to live in the entity's hierarchy. This is due to the fact that in that inheritance type,
		''' subtypes live in separate tables.</remarks>
		Public Function [GetMulti](ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal auditMasterInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Set before the fetch because the base fetch creates each entity through this
			' factory. The assignment stays on this DAO instance after the call returns.
			Me.EntityFactoryToUse = entityFactoryToUse
			' A fresh field set, used only to take the field reference for the audit master
			' predicate.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AuditDetailEntity)
			' When auditMasterInstance is Nothing, the filter starts out empty.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys(auditMasterInstance, fields)
			' The caller's filter is ANDed onto the audit master condition. It can only narrow the
			' result and never widens it past the chosen master.
			If Not Filter Is Nothing Then
				filterToUse.AddWithAnd(Filter)
			End If
	
			' pageNumber and pageSize go through as given. When either is 0, no paging is applied.
			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterToUse, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function
	
		''' <summary>Retrieves the data of the entities of type 'AuditDetailEntity' directly into a datatable.</summary>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items returned. This limit is not used by the Adapter dao implementations, as these always retrieve all items.
		'''                                        It IS used by the SelfSevicing DAO implementations to limit the resultset which SQL Server returns.</param>
		''' <param name="sortClauses">The sort clauses, as a string. This is passed 'as-is' to the ORDER BY clause.</param>
		''' <param name="selectFilter">The select filter, which filters the rows to load. This filter is also used to determine which relations to join on using LEFT JOINs.
		'''                            When Nothing is specified, all rows are loaded.</param>
		''' <param name="relations">Contains the relations to walk to form the requested resultset and will determine which relations are used for to create LEFT JOIN clauses. When empty, 
		'''                         no relation is walked. The Filter determines which relations are used, if any relation Is specified in the relations collection. When the selectfilter
		'''                         contains no filters slements which origin from a related entity in relations, no relations will be used.</param>
		''' <returns>DataTable with the requested data.</returns>  <remarks>Sortclauses have to point in fields which are in the root of the entity. So for InheritanceHierarchyType.TargetPerEntityHierarchy, any
		''' sort clause has to point in a field in the actual entity or its super type. When specified, these fields have to live in the root of the hierarchy. The exception on this is
		''' InheritanceHierarchyType.TargetPerEntity, in which case the fields in the sort clause have to live in the entity's hierarchy. This is due to the fact that in that inheritance type,
		''' subtypes live in separate tables.</remarks>
		Public Overridable Function [GetMultiAsDataTable](ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' Unlike GetMulti, no audit master filter is built here. Only selectFilter restricts
			' the rows.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Deletes from the persistent storage using a predicate filter. It will delete all entities of type 'AuditDetailEntity'. Deletes are always done by means of a DynamicQuery.</summary>
		''' <param name="containingTransaction">The transaction object to use for this action.</param>
		''' <param name="auditMasterInstance">AuditMasterEntity instance which is used as a filter in the WHERE clause</param>
		''' <returns>Amount of deleted entities</returns>  <remarks>This is the preferred way of deleting entities. Passing in a complete filled entity will lead into a delete
		''' with the entity's PK field(s) in the filter.</remarks>
		''' <remarks>This delete method uses a predicateexpression filter. Because of this, all subtypes targeted by the filter will be deleted as well.</remarks>
		Public Overloads Function [DeleteMulti](ByVal containingTransaction As ITransaction, ByVal auditMasterInstance As IEntity) As Integer
			' The filter comes only from auditMasterInstance. When it is Nothing the filter holds
			' no condition at all.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AuditDetailEntity)
			Dim filter As IPredicateExpression = CreateFilterUsingForeignKeys(auditMasterInstance, fields)
	
			' Returns the row count reported by the base delete.
			Return MyBase.DeleteMulti(containingTransaction, filter)
		End Function
	
		''' <summary>Updates in the persistent storage a set of entities of type 'AuditDetailEntity'. Values to update are contained in the passed fields object. The filter determines which rows will be updated.</summary>
		''' <param name="entityWithNewValues">Entity of the same type as the ones which have to be updated, with only new values in the Fields which have to be updated</param>
		''' <param name="containingTransaction">The transaction object to use for this action.</param>
		''' <param name="auditMasterInstance">AuditMasterEntity instance which is used as a filter in the WHERE clause</param>
		''' <returns>Amount of updated entities</returns>  <remarks>This method updates using a predicateexpression filter. Because of this, all subtypes targeted by the filter will be updated as well.</remarks>
		Public Overloads Function [UpdateMulti](ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal auditMasterInstance As IEntity) As Integer
			' The filter comes only from auditMasterInstance. When it is Nothing the filter holds
			' no condition at all. Only the fields set in entityWithNewValues are written.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.AuditDetailEntity)
			Dim filter As IPredicateExpression = CreateFilterUsingForeignKeys(auditMasterInstance, fields)
	
			' Returns the row count reported by the base update.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filter)
		End Function
		
		''' <summary>Determines the connection to use based on the transaction to use or otherwise the default connection.</summary>
		''' <param name="transactionToUse">The transaction to use, or NULL if not applicable</param>
		''' <returns>the connection to use</returns>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As System.Data.IDbConnection
			' Every DAO in this layer delegates to the same DbUtils helper, so all of them pick a
			' connection by the same rule.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function
		
		''' <summary>Creates and returns the Dataadapter object, which will have been prepared with the default insert, update and delete commands.</summary>
		''' <returns>Ready to use DataAdapter object</returns>
		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			' Every DAO here takes its adapter from the same DbUtils helper, so adapter setup is
			' kept in one place.
			Return DbUtils.CreateDataAdapter()
		End Function
	
		''' <summary>
		''' Builds at most one equality predicate, on the field that links a detail row to its audit
		''' master. A Nothing instance gives an empty expression.
		''' </summary>
		Private Function CreateFilterUsingForeignKeys(ByVal auditMasterInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			Dim filterToReturn As IPredicateExpression = New PredicateExpression()
			If Not (auditMasterInstance Is Nothing) Then
				' CType throws InvalidCastException if the instance is not an AuditMasterEntity.
				' Index 2 is the field matched against TrxId. It follows the field order of
				' AuditDetailEntity, so reordering that entity's fields means changing this index
				' too.
				filterToReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(2), ComparisonOperator.Equal, CType(auditMasterInstance, AuditMasterEntity).TrxId))
			End If
			
			' Never returns Nothing, so callers can AddWithAnd onto the result without a null
			' check.
			Return filterToReturn
		End Function
	End Class
End Namespace
