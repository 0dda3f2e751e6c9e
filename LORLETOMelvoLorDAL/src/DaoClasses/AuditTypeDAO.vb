Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses



Namespace DaoClasses
	''' <summary>DAO class for table: 'audit_type'. All CRUD (Create/Read/Update/Delete) methods for this table are available in this class.</summary>
	Public Class AuditTypeDAO
		Inherits DaoBase
	
		''' <summary>CTor</summary>
		Public Sub New()
			' A new Access query engine is created for every DAO instance, so no engine is shared
			' between instances. InheritanceHierarchyType.None treats the entity as one table with
			' no subtypes. The entity name string has to stay in step with the factory passed
			' beside it.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "AuditTypeEntity", New FactoryClasses.AuditTypeEntityFactory())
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
	
		''' <summary>Retrieves the data of the entities of type 'AuditTypeEntity' directly into a datatable.</summary>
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
			' No parent filter exists for this table, so only selectFilter restricts the rows.
			' When it is Nothing, all rows are loaded. When pageNumber or pageSize is 0, no paging
			' is applied.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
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
	End Class
End Namespace
