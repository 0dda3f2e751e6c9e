Imports System.Runtime.Serialization

Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace CollectionClasses

''' <summary>Collection class for storing and retrieving collections of AuditDetailEntity objects.</summary>
<Serializable()> _
Public Class AuditDetailCollection
	Inherits EntityCollectionBase(Of AuditDetailEntity)

	''' <summary>CTor. Initializes to empty collection.</summary>
	Public Sub New()
		' The default factory makes every entity this collection creates an AuditDetailEntity, and
		' the base class needs it before anything is added.
		MyBase.New(New AuditDetailEntityFactory())
	End Sub

	''' <summary>CTor. Initializes to empty collection but sets the initial contents to the collection passed in.</summary>
	Public Sub New(ByVal initialContents As IList(Of AuditDetailEntity))
		MyBase.New(New AuditDetailEntityFactory())
		' Contents are added only after the base constructor has set the factory, so the list
		' passed in becomes the starting contents of the collection.
		Me.AddRange(initialContents)
	End Sub

	''' <summary>CTor. Initializes to empty collection but sets the factory to use to the one specified. </summary>
	Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
		' The given factory is used instead of AuditDetailEntityFactory. GetMultiManyToOne passes
		' it on to the DAO as EntityFactoryToUse, so it also shapes the fetched entities.
		MyBase.New(entityFactoryToUse)
	End Sub

	''' <summary>CTor. For Deserialization</summary>
	Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		' Deserialization looks for this constructor signature. Without it, a serialized
		' AuditDetailCollection cannot be restored.
		MyBase.New(info, context)
	End Sub

	''' <summary>Override of CreateDAOInstance. Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
	Protected Overrides Function CreateDAOInstance() As IDao
		' Base-class code gets its DAO only through this override, so it must return the
		' AuditDetail DAO.
		Return DAOFactory.CreateAuditDetailDAO()
	End Function

	''' <summary>Override of CreateTransaction. Creates a new Transaction object.</summary>
	Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
		' Transactions the base class starts for this collection are built here with the requested
		' isolation level and name.
		Return New Transaction(levelOfIsolation, name)
	End Function


    ''' <summary>Retrieves in this AuditDetailCollection all AuditDetailEntity objects which are related to the passed in AuditMasterEntity instance, using the passed in sorting and filter, and returning into this AuditDetailCollection a set of entities with no limit.</summary>
	''' <param name="auditMasterInstance">Related instance of type AuditMasterEntity to use as a filter. This instance should not be deleted. </param>
    Public Function GetMultiManyToOne(ByVal auditMasterInstance As IEntity) As Boolean
        ' This overload does not fetch without limit. It uses the collection's current
        ' MaxNumberOfItemsToReturn and SortClauses, so setting those properties beforehand changes
        ' what it returns.
        Return GetMultiManyToOne(auditMasterInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
    End Function

	''' <summary>Retrieves in this AuditDetailCollection all AuditDetailEntity objects which are related to the passed in AuditMasterEntity instance, using the passed in sorting and filter, and returning into this AuditDetailCollection a set of entities with no limit.</summary>
	''' <param name="auditMasterInstance">Related instance of type AuditMasterEntity to use as a filter. This instance should not be deleted. </param>
	''' <param name="Filter">PredicateExpression to limit the number of rows returned. Pass Nothing for no filter.</param>
    Public Function GetMultiManyToOne(ByVal auditMasterInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
        ' Limit and sorting again come from the collection's properties. Only the filter is
        ' supplied by the caller.
        Return GetMultiManyToOne(auditMasterInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
    End Function

    ''' <summary>Retrieves in this AuditDetailCollection all AuditDetailEntity objects which are related to the passed in AuditMasterEntity instance, using the passed in sorting and filter, returning into this AuditDetailCollection a set of entities limited by maxNumberOfItemsToReturn.</summary>
	''' <param name="auditMasterInstance">Related instance of type AuditMasterEntity to use as a filter. This instance should not be deleted. </param>
	''' <param name="maxNumberOfItemsToReturn">Max number of items to return</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned. Pass Nothing for no sorting.</param>
	''' <param name="Filter">PredicateExpression to limit the number of rows returned. Pass Nothing for no filter.</param>
    Public Function GetMultiManyToOne(ByVal auditMasterInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
        Return GetMultiManyToOne(auditMasterInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
    End Function

	''' <summary>Retrieves in this AuditDetailCollection all AuditDetailEntity objects which are related to the passed in AuditMasterEntity instance, using the passed in sorting and filter, returning into this AuditDetailCollection a set of entities limited by maxNumberOfItemsToReturn and paging options.</summary>
	''' <param name="auditMasterInstance">Related instance of type AuditMasterEntity to use as a filter. This instance should not be deleted. </param>
	''' <param name="maxNumberOfItemsToReturn">Max number of items to return</param>
	''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned. Pass Nothing for no sorting.</param>
	''' <param name="Filter">PredicateExpression to limit the number of rows returned. Pass Nothing for no filter.</param>
	''' <param name="pageNumber">The page number to retrieve.</param>
	''' <param name="pageSize">The page size of the page to retrieve.</param>
    Public Overridable Function GetMultiManyToOne(ByVal auditMasterInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' The only relation this collection fetches through is the audit header. A Nothing header
		' therefore means no relation to walk.
		Dim toFetch As Boolean = False
		toFetch = toFetch Or (Not auditMasterInstance Is Nothing)

		' test if there are relations specified
		If Not toFetch Then
            ' no relations specified: perform a full get multi with filter
            Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
		End If

		' Clear current set if it's not suppressed in getMulti (default) 
		If (Not Me.SuppressClearInGetMulti) Then
			' Unless SuppressClearInGetMulti is set, the current contents are dropped first. With
			' it set, the fetched rows are added to what the collection already holds.
			Me.Clear()
		End If

        Dim dao As AuditDetailDAO = DAOFactory.CreateAuditDetailDAO()
        ' Me is passed as the target, so the DAO fills this collection. Both the header instance
        ' and Filter reach the DAO, along with the collection's transaction and factory.
        Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, auditMasterInstance, pageNumber, pageSize)

    End Function

    ''' <summary>Deletes in one go all AuditDetailEntity objects which are related to the passed in AuditMasterEntity instance</summary>
    ''' <param name="auditMasterInstance">Related instance of type AuditMasterEntity to use as a filter. This instance should not be deleted. </param>
    Public Function DeleteMultiManyToOne(ByVal auditMasterInstance As IEntity) As Integer
        Dim dao As AuditDetailDAO = DAOFactory.CreateAuditDetailDAO()
        ' There is no Nothing check here, unlike GetMultiManyToOne, so the header goes to the DAO
        ' as given. The delete works on the database only: Me is not passed, and entities already
        ' loaded in this collection stay in it.
        Return dao.DeleteMulti(Me.Transaction, auditMasterInstance)
    End Function

    ''' <summary>Updates in one go all entity objects in the database which are related to the passed in AuditMasterEntity instance</summary>
    ''' <param name="entityWithNewValues">AuditDetailEntity instance holding the new values to update the related objects in the database with.</param>
    ''' <param name="auditMasterInstance">Related instance of type AuditMasterEntity to use as a filter. This instance should not be deleted. </param>
    Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As AuditDetailEntity, ByVal auditMasterInstance As IEntity) As Integer
        Dim dao As AuditDetailDAO = DAOFactory.CreateAuditDetailDAO()
        ' Values come from entityWithNewValues and are applied in the database to the header's
        ' detail rows under Me.Transaction. Entities already loaded here are not refreshed by this
        ' method.
        Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, auditMasterInstance)
    End Function

#Region "GetMultiAsDataTable"

    ''' <summary>Retrieves in this AuditDetailCollection all AuditDetailEntity objects using the passed in sorting, returning into this AuditDetailCollection a set of entities with no limit.</summary>
	''' <param name="selectFilter">The selectFilter to use. Set to Nothing for no filter.</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned. Pass Nothing for no sorting.</param>
    Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
        ' Relations are passed as Nothing, and page number and page size as 0. The result is
        ' therefore unpaged and capped only by maxNumberOfItemsToReturn.
        Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
    End Function

	''' <summary>Retrieves in this AuditDetailCollection all AuditDetailEntity objects using the passed in sorting, returning into this AuditDetailCollection a set of entities with no limit.</summary>
	''' <param name="selectFilter">The selectFilter to use. Set to Nothing for no filter.</param>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned. Pass Nothing for no sorting.</param>
    ''' <param name="relations">The set of relations to walk to construct to total query.</param>
    Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
        Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
    End Function

	''' <summary>Retrieves in this AuditDetailCollection all AuditDetailEntity objects using the passed in filter and paging options specified. Only the number of objects specified in maxNumberOfItemsToReturn will be returned. </summary>
	''' <param name="selectFilter">The selectFilter to use. Set to Nothing for no filter.</param>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">The order by specifications for the sorting of the resultset returned. Pass Nothing for no sorting.</param>
	''' <param name="relations">The set of relations to walk to construct to total query.</param>
	''' <param name="pageNumber">The page number to retrieve.</param>
	''' <param name="pageSize">The page size of the page to retrieve.</param>
    Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
		' This method is Shared, so there is no collection instance and no Me.Transaction. No
		' transaction is handed to the DAO for this query.
		Dim dao As AuditDetailDAO = DAOFactory.CreateAuditDetailDAO()
		' The DAO takes the arguments in a different order from this method: maximum, sort,
		' filter, relations, then paging.
		Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
    End Function

#End Region

#Region "GetScalar"

	''' <summary>Retrieves a scalar value using the field and aggregate function passed in as the expression to execute using the selectFilter passed in.</summary>
    ''' <param name="fieldIndex">Index of the field to apply the aggregate to.</param>
	''' <param name="aggregateToApply">Aggregate function to apply.</param>
	''' <returns>Scalar value</returns>
    Public Function GetScalar(ByVal fieldIndex As AuditDetailFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
		' With no expression, filter, relations or grouping, the aggregate covers every
		' AuditDetail row of every header.
		Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
    End Function

	''' <summary>Retrieves a scalar value using the field and aggregate function passed in as the expression to execute using the selectFilter passed in.</summary>
    ''' <param name="fieldIndex">Index of the field to apply the aggregate to.</param>
	''' <param name="expressionToExecute">The expression to execute.</param>
	''' <param name="aggregateToApply">Aggregate function to apply.</param>
	''' <returns>Scalar value</returns>
    Public Function GetScalar(ByVal fieldIndex As AuditDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
		Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
    End Function

	''' <summary>Retrieves a scalar value using the field and aggregate function passed in as the expression to execute using the selectFilter passed in.</summary>
    ''' <param name="fieldIndex">Index of the field to apply the aggregate to.</param>
	''' <param name="expressionToExecute">The expression to execute.</param>
	''' <param name="aggregateToApply">Aggregate function to apply.</param>
	''' <param name="Filter">Predicate to apply.</param>
	''' <returns>Scalar value</returns>
    Public Function GetScalar(ByVal fieldIndex As AuditDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
        Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
    End Function

	''' <summary>Retrieves a scalar value using the field and aggregate function passed in as the expression to execute using the selectFilter passed in.</summary>
    ''' <param name="fieldIndex">Index of the field to apply the aggregate to.</param>
	''' <param name="expressionToExecute">The expression to execute.</param>
	''' <param name="aggregateToApply">Aggregate function to apply.</param>
	''' <param name="Filter">Predicate to apply.</param>
    ''' <param name="groupByClause">The group by clause to use in this aggregate query.</param>
	''' <returns>Scalar value</returns>
    Public Function GetScalar(ByVal fieldIndex As AuditDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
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
    Public Overridable Function GetScalar(ByVal fieldIndex As AuditDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
		' A single field is used because a scalar query selects exactly one value.
		Dim fields As EntityFields = New EntityFields(1)
        fields(0) = EntityFieldFactory.Create(fieldIndex)
		' A preset expression on the field is kept when the caller passes Nothing. A non-Nothing
		' argument always replaces it.
		If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
			fields(0).ExpressionToApply = expressionToExecute
		End If
		' A caller's None keeps a preset aggregate. For example, a preset Max with None stays Max,
		' while Count replaces it.
		If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
			fields(0).AggregateFunctionToApply = aggregateToApply
		End If
		Dim dao As AuditDetailDAO = DAOFactory.CreateAuditDetailDAO()
		' Me.Transaction is passed, so the scalar is read inside the collection's transaction when
		' one is set. The Shared DataTable methods do not do this.
		Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
    End Function

#End Region


End Class
End Namespace
