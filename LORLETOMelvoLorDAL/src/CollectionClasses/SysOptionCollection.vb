Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Runtime.Serialization
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace CollectionClasses
	''' <summary> Class which represents a collection of Entities</summary>
	<Serializable()>
	Public Class SysOptionCollection
		Inherits EntityCollectionBase(Of SysOptionEntity)

		''' <summary>Default constructor.</summary>
		Public Sub New()
			' The factory fixes which entity type this collection creates.
			MyBase.New(New SysOptionEntityFactory())
		End Sub		
		
		''' <summary>Constructor which initializes the collection with the passed in collection of entities. It will not fetch any entity data.</summary>
		''' <param name="initialContents">The entities to add to the collection initially.</param>
		Public Sub New(ByVal initialContents As IList(Of SysOptionEntity))
			MyBase.New(New SysOptionEntityFactory())
			' This only adds the given entities and fetches nothing from the database. It runs
			' after the base constructor has set the factory.
			MyBase.AddRange(initialContents)
		End Sub

		''' <summary>Constructor which accepts an entity factory which is used to create new collections. Used for persistence framework related scenarios.</summary>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			' This lets framework code supply the factory, and no check is made here that it
			' produces SysOptionEntity.
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>Serialization constructor.</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' This constructor is needed to deserialize this Serializable type; the base restores
			' the contents from info.
			MyBase.New(info, context)
		End Sub


		''' <summary>Gets the datatable mapped on the view with the name 'SysOptionEntity' using a filter, a sort order and a max amount of rows to return</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort specification to apply to the query</param>
		''' <param name="selectFilter">Predicate or PredicateExpression which should be used.</param>
		''' <returns>filled datatable</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			' No relations are passed, and 0 is passed for both page number and page size. Callers
			' that need a single page must use the six-argument overload.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function


		''' <summary>Gets the datatable mapped on the view with the name 'SysOptionEntity' using a relations and sort clauses</summary>
		''' <param name="selectFilter">Predicate or PredicateExpression which should be used.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort specification to apply to the query</param>
		''' <param name="relations">The set of relations to walk to construct to total query</param>
		''' <returns>filled datatable</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' This adds relations to the shorter overload but still passes 0 for page number and
			' page size.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		
		''' <summary>Gets the datatable mapped on the view with the name 'SysOptionEntity' using a relations and sort clauses. It uses a paging technique to get only the requested page. A page is defined as pageNumber and pageSize. In pageSize the maximum number of rows are defined.</summary>
		''' <param name="selectFilter">Predicate or PredicateExpression which should be used.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort specification to apply to the query</param>
		''' <param name="relations">The set of relations to walk to construct to total query</param>
		''' <param name="pageNumber">The page number to retrieve the data for.</param>
		''' <param name="pageSize">The maximum number of rows a page has to have.</param>
		''' <returns>filled datatable</returns>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' A new DAO is created on each call, and the Shared method keeps no state between
			' calls.
			Dim dao As SysOptionDAO = DAOFactory.CreateSysOptionDAO
			' The DAO takes its arguments in a different order (max rows, sort, filter) than this
			' method does, so keep that mapping when editing. No transaction is passed, because
			' this Shared method cannot reach any collection instance's Transaction.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves a scalar value. The value is calculated using an aggregate function</summary>
		''' <param name="fieldIndex">Index of the field to put into the QuerySpec.ExpressionToExecute property of the first field of the aggregateToApply QuerySpec, if. If ExpressionToExecute is set, it overrules the expression it would otherwise create.</param>
		''' <param name="aggregateToApply">Field to apply the aggregate function on</param>
		''' <returns>(filled) Value object, which is created from the value in the entity, which was the result of the aggregate function on the requested field</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As SysOptionFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' Expression, filter, relations and group-by are all Nothing, so the aggregate covers
			' every row and any expression built into the field stays in effect.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Retrieves a scalar value. The value is calculated using an aggregate function</summary>
		''' <param name="fieldIndex">Index of the field to put into the QuerySpec.ExpressionToExecute property of the first field of the aggregateToApply QuerySpec, if. If ExpressionToExecute is set, it overrules the expression it would otherwise create.</param>
		''' <param name="aggregateToApply">Field to apply the aggregate function on</param>
		''' <param name="expressionToExecute">Expression to set into the Expression property of the first field of the aggregateToApply QuerySpec, if the ExpressionToExecute of the field is empty. If ExpressionToExecute of the field is no-empty, it overrules the passed in expression</param>
		''' <returns>(filled) Value object, which is created from the value in the entity, which was the result of the aggregate function on the requested field</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As SysOptionFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			' Filter, relations and group-by stay Nothing, and a Nothing expression keeps the
			' field's own.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Retrieves a scalar value. The value is calculated using an aggregate function</summary>
		''' <param name="fieldIndex">Index of the field to put into the QuerySpec.ExpressionToExecute property of the first field of the aggregateToApply QuerySpec, if. If ExpressionToExecute is set, it overrules the expression it would otherwise create.</param>
		''' <param name="aggregateToApply">Field to apply the aggregate function on</param>
		''' <param name="expressionToExecute">Expression to set into the Expression property of the first field of the aggregateToApply QuerySpec, if the ExpressionToExecute of the field is empty. If ExpressionToExecute of the field is no-empty, it overrules the passed in expression</param>
		''' <param name="Filter">What filter to use</param>
		''' <returns>(filled) Value object, which is created from the value in the entity, which was the result of the aggregate function on the requested field</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As SysOptionFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			' Relations and group-by stay Nothing.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function


		''' <summary>Retrieves a scalar value. The value is calculated using an aggregate function</summary>
		''' <param name="fieldIndex">Index of the field to put into the QuerySpec.ExpressionToExecute property of the first field of the aggregateToApply QuerySpec, if. If ExpressionToExecute is set, it overrules the expression it would otherwise create.</param>
		''' <param name="aggregateToApply">Field to apply the aggregate function on</param>
		''' <param name="expressionToExecute">Expression to set into the Expression property of the first field of the aggregateToApply QuerySpec, if the ExpressionToExecute of the field is empty. If ExpressionToExecute of the field is no-empty, it overrules the passed in expression</param>
		''' <param name="groupByClause">Group operation information.</param>
		''' <param name="Filter">What filter to use</param>
		''' <returns>(filled) Value object, which is created from the value in the entity, which was the result of the aggregate function on the requested field</returns>
		Public Overloads Function GetScalar(ByVal fieldIndex As SysOptionFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' The group-by goes in the last position and relations stay Nothing, because the
			' six-argument order is filter, relations, group-by.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Retrieves a scalar value. The value is calculated using an aggregate function</summary>
		''' <param name="fieldIndex">Index of the field to put into the QuerySpec.ExpressionToExecute property of the first field of the aggregateToApply QuerySpec, if. If ExpressionToExecute is set, it overrules the expression it would otherwise create.</param>
		''' <param name="aggregateToApply">Field to apply the aggregate function on</param>
		''' <param name="expressionToExecute">Expression to set into the Expression property of the first field of the aggregateToApply QuerySpec, if the ExpressionToExecute of the field is empty. If ExpressionToExecute of the field is no-empty, it overrules the passed in expression</param>
		''' <param name="Filter">What filter to use</param>
		''' <param name="relations">Relations specification for the query</param>
		''' <returns>(filled) Value object, which is created from the value in the entity, which was the result of the aggregate function on the requested field</returns>		
		Public Overridable Overloads Function GetScalar(ByVal fieldIndex As SysOptionFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' All shorter GetScalar overloads funnel into this Overridable method, so overriding
			' it changes every one of them. A one-field set is used so the query projects exactly
			' the requested field.
			Dim fields As IEntityFields = New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' The passed expression replaces the field's own only when the field has none or a
			' non-Nothing expression is given. Passing Nothing therefore keeps any expression the
			' field already carries instead of clearing it.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' The aggregate follows the same rule: a non-None aggregate always wins, and None
			' leaves an existing aggregate in place. For example, if the field already applies
			' Sum, passing None keeps Sum and passing Count replaces it with Count.
			If fields(0).AggregateFunctionToApply = SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None OrElse aggregateToApply <> SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As SysOptionDAO = DAOFactory.CreateSysOptionDAO
			' This passes the collection's own Transaction, so the aggregate runs in the same
			' transaction as the collection's other work.
			Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function

		#Region "Custom SysOptionCollection code"

		#End Region

		''' <summary> Creates a new DAO instance so code which is in the base class can still use the proper DAO object. </summary>
		''' <returns>Fully initialized DAO</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class gets its DAO here, so this must be the DAO for SysOptionEntity, the
			' type the factory produces.
			Return DAOFactory.CreateSysOptionDAO()
		End Function


		''' <summary> Creates a new Transaction object so code which is in the base can use a proper Transaction object.</summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' The base class calls this when it starts a transaction; the isolation level and name
			' are passed through unchanged.
			Return New Transaction(levelOfIsolation, name)
		End Function

#Region "Custom Methods"

#End Region


	End Class
End Namespace
