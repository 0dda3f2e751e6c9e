Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Namespace CollectionClasses
	''' <summary> Collection of entity of type AuditTypeEntity.</summary>
	<Serializable()> _
	Public Class AuditTypeCollection
		Inherits EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.AuditTypeEntity)
#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New(New LORLETO.MelvoLor.DAL.FactoryClasses.AuditTypeEntityFactory())
		End Sub

		''' <summary> CTor</summary>
		''' <param name="initialContents">The initial contents of this collection.</param>
		''' <remarks>If you pas null as value for initialContent, an empty collection is initialized.</remarks>
		Public Sub New(Byval initialContents As Global.System.Collections.Generic.IList(Of LORLETO.MelvoLor.DAL.EntityClasses.AuditTypeEntity))
			' The factory has to be in place before AddRange, because the base class uses it to
			' know which entity type it holds.
			MyBase.New(New LORLETO.MelvoLor.DAL.FactoryClasses.AuditTypeEntityFactory())
			' Entries are added in the order of the given list.
			Me.AddRange(initialContents)
		End Sub


		''' <summary> CTor</summary>
		''' <remarks>Used by DataPortal.</remarks>
		Public Sub New(Byval entityFactoryToUse As IEntityFactory)
			' The supplied factory, not AuditTypeEntityFactory, decides which entities this
			' collection creates.
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary> CTor, which is used to pass through (de-)serialization</summary>
		''' <remarks>As base classes implement ISerializable.</remarks>
		Protected Sub New(Byval info As SerializationInfo, Byval context As StreamingContext)
			' The base class reads the collection's state back out of the serialization info.
			MyBase.New(info, context)
		End Sub

		''' <summary>Loads a collection with the given filter and a max number of elements to return by executing a direct database query.</summary>
		''' <param name="selectFilter">Filter to apply searching the database, or Nothing if no filter is to be used.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to specify the order of the returned elements, or Nothing to specify no sorting.</param>
		''' <returns>Filled datatable</returns>
		Public Shared Function GetMultiAsDataTable(Byval selectFilter As Global.SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, Byval maxNumberOfItemsToReturn As Long, ByVal sortClauses As Global.SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As DataTable
			' A page number and page size of 0 ask for an unpaged fetch, so only
			' maxNumberOfItemsToReturn limits the rows.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Loads a collection with the given filter and a max number of elements to return by executing a direct database query.</summary>
		''' <param name="selectFilter">Filter to apply searching the database, or Nothing if no filter is to be used.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to specify the order of the returned elements, or Nothing to specify no sorting.</param>
		''' <param name="relations">The relations to walk.</param>
		''' <returns>Filled datatable</returns>
		Public Shared Function GetMultiAsDataTable(Byval selectFilter As Global.SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, Byval maxNumberOfItemsToReturn As Long, ByVal sortClauses As Global.SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As Global.SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection) As DataTable
			' Same unpaged call as above, with the given relations walked when building the query.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Loads a collection with the given filter and a max number of elements to return by executing a direct database query.</summary>
		''' <param name="selectFilter">Filter to apply searching the database, or Nothing if no filter is to be used.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to specify the order of the returned elements, or Nothing to specify no sorting.</param>
		''' <param name="relations">The relations to walk.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>Filled datatable</returns>
		Public Shared Function GetMultiAsDataTable(Byval selectFilter As Global.SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, Byval maxNumberOfItemsToReturn As Long, ByVal sortClauses As Global.SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As Global.SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' A new DAO on each call; this shared method has no collection instance and so no
			' transaction to join.
			Dim dao As AuditTypeDAO = DAOFactory.CreateAuditTypeDAO()
			' The DAO takes the limit and sort clauses before the filter, unlike this method's
			' parameter order.
			return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves in this AuditTypeCollection a set of aggregated values, discretisized by the groupByClause.</summary>
		''' <param name="fieldIndex">Field to aggregate on</param>
		''' <paramref name="aggregateToApply">The aggregate function to apply on the field.</paramref>
		''' <returns>double.NaN in case of failure, the aggregated value otherwise.</returns>
		Public Function GetScalar(Byval fieldIndex As AuditTypeFieldIndex, Byval aggregateToApply As AggregateFunction) As Object
			' Passing Nothing as the expression keeps the field's own expression, by the rule in
			' the full overload.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Retrieves in this AuditTypeCollection a set of aggregated values, discretisized by the groupByClause.</summary>
		''' <param name="fieldIndex">Field to aggregate on</param>
		''' <paramref name="aggregateToApply">The aggregate function to apply on the field.</paramref>
		''' <param name="expressionToExecute">Expression to execute on the database, can be a field, or a function for example.</param>
		''' <returns>double.NaN in case of failure, the aggregated value otherwise.</returns>
		Public Function GetScalar(Byval fieldIndex As AuditTypeFieldIndex, Byval expressionToExecute As Global.SD.LLBLGen.Pro.ORMSupportClasses.IExpression, Byval aggregateToApply As AggregateFunction) As Object
			' No filter, relations or group-by, so the aggregate covers every row of the entity's
			' table.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Retrieves in this AuditTypeCollection a set of aggregated values, discretisized by the groupByClause.</summary>
		''' <param name="fieldIndex">Field to aggregate on</param>
		''' <paramref name="aggregateToApply">The aggregate function to apply on the field.</paramref>
		''' <param name="expressionToExecute">Expression to execute on the database, can be a field, or a function for example.</param>
		''' <param name="Filter">Filter to limit the resultset, can be null.</param>
		''' <returns>double.NaN in case of failure, the aggregated value otherwise.</returns>
		Public Function GetScalar(Byval fieldIndex As AuditTypeFieldIndex, Byval expressionToExecute As Global.SD.LLBLGen.Pro.ORMSupportClasses.IExpression, Byval aggregateToApply As AggregateFunction, Byval Filter As Global.SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Object
			' Relations and group-by are left Nothing, so the filter can only use fields of this
			' entity.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function


		''' <summary>Retrieves in this AuditTypeCollection a set of aggregated values, discretisized by the groupByClause.</summary>
		''' <param name="fieldIndex">Field to aggregate on</param>
		''' <paramref name="aggregateToApply">The aggregate function to apply on the field.</paramref>
		''' <param name="expressionToExecute">Expression to execute on the database, can be a field, or a function for example.</param>
		''' <param name="Filter">Filter to limit the resultset, can be null.</param>
		''' <param name="groupByClause">Group by to discretisize the resultset, can be null.</param>
		''' <returns>double.NaN in case of failure, the aggregated value otherwise.</returns>
		Public Function GetScalar(Byval fieldIndex As AuditTypeFieldIndex, Byval expressionToExecute As Global.SD.LLBLGen.Pro.ORMSupportClasses.IExpression, Byval aggregateToApply As AggregateFunction, Byval Filter As Global.SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, Byval groupByClause As Global.SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
			' Relations are Nothing here, so the group-by can only use fields of this entity.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function


		''' <summary>Retrieves in this AuditTypeCollection a set of aggregated values, discretisized by the groupByClause.</summary>
		''' <param name="fieldIndex">Field to aggregate on</param>
		''' <paramref name="aggregateToApply">The aggregate function to apply on the field.</paramref>
		''' <param name="expressionToExecute">Expression to execute on the database, can be a field, or a function for example.</param>
		''' <param name="Filter">Filter to limit the resultset, can be null.</param>
		''' <param name="relations">The relations to walk to construct to total query with.</param>
		''' <param name="groupByClause">Group by to discretisize the resultset, can be null.</param>
		''' <returns>double.NaN in case of failure, the aggregated value otherwise.</returns>
		Public Overridable Function GetScalar(Byval fieldIndex As AuditTypeFieldIndex, Byval expressionToExecute As Global.SD.LLBLGen.Pro.ORMSupportClasses.IExpression, Byval aggregateToApply As AggregateFunction, Byval Filter As Global.SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, Byval relations As Global.SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, Byval groupByClause As Global.SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
			' A single-slot field set, so index 0 is the only field and the query returns one
			' aggregated value.
			Dim fieldsToFetch As New EntityFields(1)
			' Build a fresh field for the requested index so the expression and aggregate changes
			' below stay on this query's copy.
			fieldsToFetch(0) = EntityFieldFactory.Create(fieldIndex)
			' Only replace the field's own expression when it has none or the caller supplied one,
			' so passing Nothing never clears an expression the field already carries.
			If fieldsToFetch(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fieldsToFetch(0).ExpressionToApply = expressionToExecute
			End If
			' Same rule for the aggregate: AggregateFunction.None from the caller keeps any
			' aggregate already set on the field, while any other value overrides it.
			If(fieldsToFetch(0).AggregateFunctionToApply = AggregateFunction.None) OrElse (aggregateToApply <> AggregateFunction.None) Then
				fieldsToFetch(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao as AuditTypeDAO = DAOFactory.CreateAuditTypeDAO()
			' The scalar query runs under this collection's Transaction, unlike the shared
			' GetMultiAsDataTable overloads, which pass no transaction to the DAO.
			return dao.GetScalar(fieldsToFetch, MyBase.Transaction, Filter, relations, groupByClause)
		End Function

		''' <summary>Creates the DAO instance for this type</summary>
		''' <returns>the requested DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class uses this DAO for its own fetches, so it must match the AuditType
			' entity.
			Return DAOFactory.CreateAuditTypeDAO()
		End Function


		''' <summary>Creates a new transaction instance</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>A new transaction instance</returns>
		Protected Overrides Function CreateTransaction(Byval levelOfIsolation As System.Data.IsolationLevel, Byval name As String) As ITransaction
			' Transactions the base class creates through this method use the given isolation
			' level and name.
			Return New Transaction(levelOfIsolation, name)
		End Function
	End Class
End Namespace
