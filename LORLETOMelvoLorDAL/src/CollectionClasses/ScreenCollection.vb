Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace CollectionClasses
	'''<summary>
	''' Collection class for storing and retrieving collections of ScreenEntity objects.
	'''</summary>
	<Serializable()>  _
	Public Class ScreenCollection
		Inherits EntityCollectionBase(Of ScreenEntity)

#Region "Class Constructors"
		
		'''<summary>
		''' CTor.
		'''</summary>
		Public Sub New()
			' The factory passed to the base decides which entity type fetches create.
			' ScreenEntityFactory keeps every entity built by this collection a ScreenEntity.
			MyBase.New(New ScreenEntityFactory())
		End Sub 'New

		'''<summary>
		''' CTor
		'''</summary>
		''' <param name="initialContents">Collection of entities which will be put inside the collection when it's created</param>
		Public Sub New(initialContents As IList(Of ScreenEntity))
			MyBase.New(New ScreenEntityFactory())
			' The base is fully set up with its factory before the given entities are added.
			' AddRange only copies the list's entities in and runs no query.
			Me.AddRange(initialContents)
		End Sub 'New

		'''<summary>CTor</summary>
		'''<param name="entityFactoryToUse"></param>
		Public Sub New(entityFactoryToUse As IEntityFactory)
			' Lets a caller pick the factory. Entities the base creates during later fetches then
			' come from that factory instead of ScreenEntityFactory.
			MyBase.New(entityFactoryToUse)
		End Sub 'New

		'''<summary>CTor</summary>
		'''<param name="info">Info</param>
		'''<param name="context">The context</param>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			' The serialization runtime calls this constructor to rebuild the collection. It stays
			' Protected so only that path and subclasses reach it.
			MyBase.New(info, context)
		End Sub 'New
#End Region

		''' <summary> Creating a resultset and building up a datatable with the result, so the resultset and the query which produces it can be re-used
		'''</summary>
		''' <param name="selectFilter"></param>
		''' <param name="maxNumberOfItemsToReturn"></param>
		''' <param name="sortClauses"></param>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As DataTable
			' Nothing for relations and 0, 0 for paging ask for one unpaged result, limited only
			' by maxNumberOfItemsToReturn.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary> Creating a resultset and building up a datatable with the result, so the resultset and the query which produces it can be re-used
		'''</summary>
		''' <param name="selectFilter"></param>
		''' <param name="maxNumberOfItemsToReturn"></param>
		''' <param name="sortClauses"></param>
		''' <param name="relations"></param>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, relations As IRelationCollection) As DataTable
			' Same as the shorter overload, but the query also walks the given relations. Paging
			' stays off.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary> Creating a resultset and building up a datatable with the result, so the resultset and the query which produces it can be re-used
		'''</summary> 
		''' <param name="selectFilter">Predicate to use for the where clauses of the query. If null is passed, no where clause is used.</param> 
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param> 
		''' <param name="sortClauses">The order by specifications for the sorting, if any. When null is passed, no sorting is performed.</param> 
		''' <param name="relations">RelationCollection instance which holds the relations to walk to get to the targets as well as the fetch path.</param> 
		''' <param name="pageNumber">The pagenumber to retrieve, when using paging. When not using paging, pass 0 or 1.</param> 
		''' <param name="pageSize">The pagesize to use for paging. When not using paging, pass 0. When pageSize equals 0, pageNumber is ignored.</param>
		Public Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' This method is Shared, so no collection instance and no instance Transaction takes
			' part. The DataTable comes from a fresh DAO and is separate from any
			' ScreenCollection's contents.
			Dim dao As ScreenDAO = DAOFactory.CreateScreenDAO()
			' The DAO takes the limit and sort before the filter, so the arguments are reordered
			' here. With pageSize 20 and pageNumber 3 the page covers rows 41 to 60. With pageSize
			' 0 the page number has no effect.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Returns a scalar value, calculated using the aggregate function specified. This is a shortcut method to prevent having to build a single field resultset with an aggregate function.
		''' Because this is a shortcut method and for performance reasons no new instance is fetched, changes to the fields specified in this method are silently not processed when an entity is saved.
		''' </summary>
		'''<overloads>Retrieves a scalar value, calculated using the aggregate function specified.</overloads>
		'''<param name="fieldIndex">Index of the field to apply the aggregate on. The field index is an enum value which is name equal to the fieldname + '_' and the name of the enum.</param>
		'''<param name="aggregateToApply">The aggregate to apply on the field, fieldIndex.</param>
		'''<remarks>For performance reasons no new instance is returned and changes to the field parameter are silently not processed for saving.</remarks>
		Public Function [GetScalar](ByVal fieldIndex As ScreenFieldIndex, aggregateToApply As AggregateFunction) As Object
			' Nothing is passed for the expression, filter, relations and group-by, so the
			' aggregate runs over the plain field across all rows.
			Return [GetScalar](fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns a scalar value, calculated using the aggregate function and the expression specified. This is a shortcut method to prevent having to build a single field resultset with an aggregate function.
		''' Because this is a shortcut method and for performance reasons no new instance is fetched, changes to the fields specified in this method are silently not processed when an entity is saved.
		''' </summary>
		'''<overloads>Retrieves a scalar value, calculated using the aggregate function specified.</overloads>
		'''<param name="fieldIndex">Index of the field to apply the aggregate on. The field index is an enum value which is name equal to the fieldname + '_' and the name of the enum.</param>
		'''<param name="aggregateToApply">The aggregate to apply.</param>
		'''<param name="expressionToExecute">The expression to put inside the aggregate. This can be an expression, conform SQL Server's aggregate syntax.</param>
		'''<remarks>For performance reasons no new instance is returned and changes to the field parameter are silently not processed for saving.</remarks>
		Public Function [GetScalar](ByVal fieldIndex As ScreenFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
			Return [GetScalar](fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns a scalar value, calculated using the aggregate function and the expression specified. This is a shortcut method to prevent having to build a single field resultset with an aggregate function.
		''' Because this is a shortcut method and for performance reasons no new instance is fetched, changes to the fields specified in this method are silently not processed when an entity is saved.
		''' </summary>
		'''<overloads>Retrieves a scalar value, calculated using the aggregate function specified.</overloads>
		'''<param name="fieldIndex">Index of the field to apply the aggregate on. The field index is an enum value which is name equal to the fieldname + '_' and the name of the enum.</param>
		'''<param name="aggregateToApply">The aggregate to apply.</param>
		'''<param name="Filter">Filter to be used</param>
		'''<param name="expressionToExecute">The expression to put inside the aggregate. This can be an expression, conform SQL Server's aggregate syntax.</param>
		'''<remarks>For performance reasons no new instance is returned and changes to the field parameter are silently not processed for saving.</remarks>
		Public Function [GetScalar](ByVal fieldIndex As ScreenFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate) As Object
			Return [GetScalar](fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Returns a scalar value, calculated using the aggregate function and the expression specified. This is a shortcut method to prevent having to build a single field resultset with an aggregate function.
		''' Because this is a shortcut method and for performance reasons no new instance is fetched, changes to the fields specified in this method are silently not processed when an entity is saved.
		''' </summary>
		'''<overloads>Retrieves a scalar value, calculated using the aggregate function specified.</overloads>
		'''<param name="fieldIndex">Index of the field to apply the aggregate on. The field index is an enum value which is name equal to the fieldname + '_' and the name of the enum.</param>
		'''<param name="aggregateToApply">The aggregate to apply.</param>
		'''<param name="groupByClause">The group by fields to group on. If no selectfilter is set, no groupby is used.</param>
		'''<param name="Filter">Filter to be used</param>
		'''<param name="expressionToExecute">The expression to put inside the aggregate. This can be an expression, conform SQL Server's aggregate syntax.</param>
		'''<remarks>For performance reasons no new instance is returned and changes to the field parameter are silently not processed for saving.</remarks>
		Public Function [GetScalar](ByVal fieldIndex As ScreenFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, groupByClause As IGroupByCollection) As Object
			' The group-by goes in the last position, after relations, which stay Nothing here.
			Return [GetScalar](fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Returns a scalar value, calculated using the aggregate function and the expression specified. This is a shortcut method to prevent having to build a single field resultset with an aggregate function.
		''' Because this is a shortcut method and for performance reasons no new instance is fetched, changes to the fields specified in this method are silently not processed when an entity is saved.
		''' </summary>
		'''<overloads>Retrieves a scalar value, calculated using the aggregate function specified.</overloads>
		'''<param name="fieldIndex">Index of the field to apply the aggregate on. The field index is an enum value which is name equal to the fieldname + '_' and the name of the enum.</param>
		'''<param name="aggregateToApply">The aggregate to apply.</param>
		'''<param name="Filter">Filter to be used</param>
		'''<param name="expressionToExecute">The expression to put inside the aggregate. This can be an expression, conform SQL Server's aggregate syntax.</param>
		'''<param name="groupByClause">The group by fields to group on. If no selectfilter is set, no groupby is used.</param>
		'''<param name="relations">RelationCollection instance which holds the relations to walk to get to the targets as well as the fetch path.</param> 
		'''<remarks>For performance reasons no new instance is returned and changes to the field parameter are silently not processed for saving.</remarks>
		Public Overridable Function [GetScalar](ByVal fieldIndex As ScreenFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
			' A one-field set, so the scalar query selects only this field with its aggregate.
			Dim fields As IEntityFields = New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)

			' check if we have to override the expression in the entityfield with the one passed. Only if the expression passed isn't null
			' or the Expression in the entityfield isn't ExpressionToExpect
			If (fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing) Then
				fields(0).ExpressionToApply = expressionToExecute
			End If

			' check if we have to override the aggregate in the entityfield with the one passed. Only if the aggregate passed isn't none
			' or the AggregateFunctionToApply in the entityfield isn't none. 
			If (fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None) Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If

			' Unlike the Shared methods, this hands the DAO this collection's Transaction.
			Dim dao As ScreenDAO = DAOFactory.CreateScreenDAO()
			Return dao.GetScalar(fields,Transaction, Filter, relations, groupByClause)
		End Function
' __LLBLGENPRO_USER_CODE_REGION_START CollectionMethods
		' __LLBLGENPRO_USER_CODE_REGION_END
#Region "Custom Collection Methods"
		''' <summary>
		''' Creates a new DAO instance so code which is in the base class can still use the proper DAO object.
		''' </summary>
		''' <returns>New DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class calls this whenever it needs a DAO, so base code works against
			' ScreenDAO.
			Return DAOFactory.CreateScreenDAO()
		End Function

		''' <summary>
		''' Creates a new transaction object
		''' </summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns></returns>
		Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name as String) As ITransaction
			' Transactions the base starts are of this project's Transaction type.
			Return New Transaction(levelOfIsolation, name)
		End Function
#End Region

	End Class
End Namespace
