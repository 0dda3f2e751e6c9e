Imports System.Runtime.Serialization

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace CollectionClasses

''' <summary>Collection class for storing and retrieving collections of AttachmentEntity objects.</summary>
<Serializable()> _
Public Class AttachmentCollection
	Inherits EntityCollectionBase(Of AttachmentEntity)

	''' <summary>CTor. Initializes to empty collection.</summary>
	Public Sub New()
		' The default factory makes every entity this collection creates an AttachmentEntity, and
		' the base class needs it before anything is added.
		MyBase.New(New AttachmentEntityFactory())
	End Sub

	''' <summary>CTor. Initializes to empty collection but sets the initial contents to the collection passed in.</summary>
	Public Sub New(ByVal initialContents As IList(Of AttachmentEntity))
		MyBase.New(New AttachmentEntityFactory())
		' Contents are added only after the base constructor has set the factory, so the list
		' passed in becomes the starting contents of the collection.
		Me.AddRange(initialContents)
	End Sub

	''' <summary>CTor. Initializes to empty collection but sets the factory to use to the one specified. </summary>
	Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
		' The given factory is used instead of AttachmentEntityFactory. It should produce
		' AttachmentEntity instances, since the typed base holds only that type.
		MyBase.New(entityFactoryToUse)
	End Sub

	''' <summary>CTor. For Deserialization</summary>
	Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		' Deserialization looks for this constructor signature. Without it, a serialized
		' AttachmentCollection cannot be restored.
		MyBase.New(info, context)
	End Sub

	''' <summary>Override of CreateDAOInstance. Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
	Protected Overrides Function CreateDAOInstance() As IDao
		' Base-class code gets its DAO only through this override, so it must return the
		' Attachment DAO and not that of another entity.
		Return DAOFactory.CreateAttachmentDAO()
	End Function

	''' <summary>Override of CreateTransaction. Creates a new Transaction object.</summary>
	Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
		' Transactions the base class starts for this collection are built here with the requested
		' isolation level and name.
		Return New Transaction(levelOfIsolation, name)
	End Function


#Region "GetMultiAsDataTable"

    ''' <summary>Retrieves in this AttachmentCollection all AttachmentEntity objects using the passed in sorting, returning into this AttachmentCollection a set of entities with no limit.</summary>
	''' <param name="selectFilter">The selectFilter to use. Set to Nothing for no filter.</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned. Pass Nothing for no sorting.</param>
    Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
        ' Relations are passed as Nothing, and page number and page size as 0. The result is
        ' therefore unpaged and capped only by maxNumberOfItemsToReturn.
        Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
    End Function

	''' <summary>Retrieves in this AttachmentCollection all AttachmentEntity objects using the passed in sorting, returning into this AttachmentCollection a set of entities with no limit.</summary>
	''' <param name="selectFilter">The selectFilter to use. Set to Nothing for no filter.</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned. Pass Nothing for no sorting.</param>
    ''' <param name="relations">The set of relations to walk to construct to total query.</param>
    Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
        Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
    End Function

	''' <summary>Retrieves in this AttachmentCollection all AttachmentEntity objects using the passed in filter and paging options specified. Only the number of objects specified in maxNumberOfItemsToReturn will be returned. </summary>
	''' <param name="selectFilter">The selectFilter to use. Set to Nothing for no filter.</param>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned. Pass Nothing for no sorting.</param>
	''' <param name="relations">The set of relations to walk to construct to total query.</param>
	''' <param name="pageNumber">The page number to retrieve.</param>
	''' <param name="pageSize">The page size of the page to retrieve.</param>
    Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
		' This method is Shared, so there is no collection instance and no Me.Transaction. No
		' transaction is handed to the DAO for this query.
		Dim dao As AttachmentDAO = DAOFactory.CreateAttachmentDAO()
		' The DAO takes the arguments in a different order from this method: maximum, sort,
		' filter, relations, then paging. Keep that order when editing.
		Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
    End Function

#End Region

#Region "GetScalar"

	''' <summary>Retrieves a scalar value using the field and aggregate function passed in as the expression to execute using the selectFilter passed in.</summary>
    ''' <param name="fieldIndex">Index of the field to apply the aggregate to.</param>
	''' <param name="aggregateToApply">Aggregate function to apply.</param>
	''' <returns>Scalar value</returns>
    Public Function GetScalar(ByVal fieldIndex As AttachmentFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
		' With no expression, filter, relations or grouping, the aggregate covers every Attachment
		' row. For example, Count returns the row count of the whole table.
		Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
    End Function

	''' <summary>Retrieves a scalar value using the field and aggregate function passed in as the expression to execute using the selectFilter passed in.</summary>
    ''' <param name="fieldIndex">Index of the field to apply the aggregate to.</param>
	''' <param name="expressionToExecute">The expression to execute.</param>
	''' <param name="aggregateToApply">Aggregate function to apply.</param>
	''' <returns>Scalar value</returns>
    Public Function GetScalar(ByVal fieldIndex As AttachmentFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
		Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
    End Function

	''' <summary>Retrieves a scalar value using the field and aggregate function passed in as the expression to execute using the selectFilter passed in.</summary>
    ''' <param name="fieldIndex">Index of the field to apply the aggregate to.</param>
	''' <param name="expressionToExecute">The expression to execute.</param>
	''' <param name="aggregateToApply">Aggregate function to apply.</param>
	''' <param name="Filter">Predicate to apply.</param>
	''' <returns>Scalar value</returns>
    Public Function GetScalar(ByVal fieldIndex As AttachmentFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
        Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
    End Function

	''' <summary>Retrieves a scalar value using the field and aggregate function passed in as the expression to execute using the selectFilter passed in.</summary>
    ''' <param name="fieldIndex">Index of the field to apply the aggregate to.</param>
	''' <param name="expressionToExecute">The expression to execute.</param>
	''' <param name="aggregateToApply">Aggregate function to apply.</param>
	''' <param name="Filter">Predicate to apply.</param>
    ''' <param name="groupByClause">The group by clause to use in this aggregate query.</param>
	''' <returns>Scalar value</returns>
    Public Function GetScalar(ByVal fieldIndex As AttachmentFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
        Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
    End Function

	''' <summary>Retrieves a scalar value using the field and aggregate function passed in as the expression to execute using the selectFilter passed in.</summary>
    ''' <param name="fieldIndex">Index of the field to apply the aggregate to.</param>
	''' <param name="expressionToExecute">The expression to execute.</param>
	''' <param name="aggregateToApply">Aggregate function to apply.</param>
    ''' <param name="Filter">Predicate to apply.</param>
    ''' <param name="relations">The set of relations to walk to construct to total query.</param>
    ''' <param name="groupByClause">The group by clause to use in this aggregate query.</param>
    ''' <returns>Scalar value</returns>
    Public Overridable Function GetScalar(ByVal fieldIndex As AttachmentFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
		' A single field is used because a scalar query selects exactly one value.
		Dim fields As EntityFields = New EntityFields(1)
        fields(0) = EntityFieldFactory.Create(fieldIndex)
		' A preset expression on the field is kept when the caller passes Nothing. A non-Nothing
		' argument always replaces it.
		If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
			fields(0).ExpressionToApply = expressionToExecute
		End If
		' The aggregate follows the same rule: None from the caller keeps a preset aggregate. For
		' example, a preset Sum with None stays Sum, while Count replaces it.
		If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
			fields(0).AggregateFunctionToApply = aggregateToApply
		End If
		Dim dao As AttachmentDAO = DAOFactory.CreateAttachmentDAO()
		' Unlike the Shared DataTable methods, this passes Me.Transaction. The scalar is therefore
		' read inside the collection's transaction when one is set.
		Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
    End Function

#End Region


End Class
End Namespace
