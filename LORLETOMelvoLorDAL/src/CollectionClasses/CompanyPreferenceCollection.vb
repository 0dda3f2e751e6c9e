Imports System.Collections
Imports System.Data.Common
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access.NET20

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Namespace CollectionClasses
	''' <summary>Collection class for entities of the type 'CompanyPreferenceEntity'</summary>
	<Serializable()> _
	Public Partial Class CompanyPreferenceCollection
		Inherits EntityCollectionBase(Of CompanyPreferenceEntity)

#Region "Class Constants"
#End Region

		''' <summary>CTor. Creates an empty collection of type 'CompanyPreferenceEntity'. 
		''' </summary>
		Public Sub New()
			' The default factory sets which entity type the collection creates when it builds new
			' items itself.
			MyBase.New(New CompanyPreferenceEntityFactory())
		End Sub

		''' <summary>CTor. Creates a collection of type 'CompanyPreferenceEntity', containing the entity objects passed in.</summary>
		''' <param name="initialContents">Contains a list of entities which will be set inside the collection by reference.</param>
		Public Sub New(ByVal initialContents As Global.System.Collections.Generic.IList(Of CompanyPreferenceEntity))
			MyBase.New(New CompanyPreferenceEntityFactory())
			' The entities in initialContents are added by reference, not copied. Later changes to
			' them show in this collection, and changes made here show to the caller.
			Me.AddRange(initialContents)
		End Sub

		''' <summary>CTor. Creates an empty collection of type 'CompanyPreferenceEntity'</summary>
		''' <param name="entityFactoryToUse">The entity factory to use to create new entities which will be added to the collection.</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)		
			' A factory passed in replaces the default. Entities the collection creates on its own
			' then come from that factory.
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>CTor, hidden.</summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' The Serializable attribute needs this constructor. Deserialization rebuilds the
			' collection through it from the stored info and context.
			MyBase.New(info, context)
		End Sub


#Region "GetMultiAsDataTable methods"

		''' <summary>Retrieves in this client side collection a set of Fixed entity objects which 
		''' match the filter passed in selectFilter.
		''' </summary>
		''' <param name="selectFilter">Predicate to use to filter for the objects to fetch.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned elements.</param>
		''' <returns>a datatable containing the resultset of the query.</returns>
		''' <remarks>If the filter object contains a predicate on a related field this will result in a join between
		''' the main table which will contain the target entity of the collection and the specified relations. See the other 
		''' GetMultiAsDataTable methods for more options to join with other tables.</remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As DataTable
			' Zero for both page number and page size asks for an unpaged fetch, capped only by
			' maxNumberOfItemsToReturn.
			Return CompanyPreferenceCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function
		
		''' <summary>Retrieves in this client side collection a set of Fixed entity objects which 
		''' match the filter passed in selectFilter.
		''' </summary>
		''' <param name="selectFilter">Predicate to use to filter for the objects to fetch.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned elements.</param>
		''' <param name="relations">The set of relations to join to the main table which will contain the target entity of the collection.</param>
		''' <returns>a datatable containing the resultset of the query.</returns>
		''' <remarks>If the filter object contains a predicate on a related field not mentioned in excludedIncludedFields 
		''' this will result in a join between
		''' the main table which will contain the target entity of the collection and the specified relations. See the other 
		''' GetMultiAsDataTable methods without the excludedIncludedFields parameter to avoid this join.</remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' This overload uses the same unpaged defaults as the one above but keeps the caller's
			' relations, so predicates on related fields can be joined.
			Return CompanyPreferenceCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Retrieves in this client side collection a set of Fixed entity objects which 
		''' match the filter passed in selectFilter.
		''' </summary>
		''' <param name="selectFilter">Predicate to use to filter for the objects to fetch.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the returned elements.</param>
		''' <param name="relations">The set of relations to join to the main table which will contain the target entity of the collection.</param>
		''' <param name="pageNumber">The page number to retrieve. Pagenumber is 1 based, so the first page to retrieve, is page 1, not 0</param>
		''' <param name="pageSize">The page size of the page to retrieve. The main purpose of the pageSize parameter is to allow developers to
		''' be free in the choice for the page size, however at the same time making it possible to use query caching (which is impossible with 
		''' PostgreSQL if you don't supply a pageSize and pageNumber so the resultset is complete. The vast majority of the .NET data frameworks
		''' anno 2008 always page. So to support developers in this fetch limitiation, ORMSupportClasses doesn't allow a pageNumber without a pageSize.
		''' if only a pageSize is supplied, a pageNumber of 1 is assumed.</param>
		''' <returns>a datatable containing the resultset of the query.</returns>
		''' <remarks>If the filter object contains a predicate on a related field not mentioned in excludedIncludedFields 
		''' this will result in a join between
		''' the main table which will contain the target entity of the collection and the specified relations. See the other 
		''' GetMultiAsDataTable methods without the excludedIncludedFields parameter to avoid this join.</remarks>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Dim dao As CompanyPreferenceDAO = Nothing
			dao = DAOFactory.CreateCompanyPreferenceDAO()
			' The DAO takes the limit and sort before the filter, unlike this method's parameter
			' order. Match the arguments by meaning when editing. The method is Shared, so no
			' collection transaction takes part in this fetch.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
#End Region

#Region "GetScalar methods"

		''' <summary>Executes an aggregate query on the field specified and the aggregate function specified and returns the scalar result.</summary>
		''' <param name="fieldIndex">Index of the field index to execute the aggregate on.</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <returns>A scalar value constructed by executing the specified aggregate function</returns>
		Public Function GetScalar(ByVal fieldIndex As CompanyPreferenceFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' With no expression, filter, relations or grouping, the aggregate covers every row of
			' the table.
			Return Me.GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Executes an aggregate query on the field specified and the aggregate function specified and returns the scalar result.</summary>
		''' <param name="fieldIndex">Index of the field index to execute the aggregate on.</param>
		''' <param name="expressionToExecute">the expression to execute the aggregate query on</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <returns>A scalar value constructed by executing the specified aggregate function</returns>
		Public Function GetScalar(ByVal fieldIndex As CompanyPreferenceFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Executes an aggregate query on the field specified and the aggregate function specified and returns the scalar result.</summary>
		''' <param name="fieldIndex">Index of the field index to execute the aggregate on.</param>
		''' <param name="expressionToExecute">the expression to execute the aggregate query on</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <param name="Filter">Predicate to be used as filter in the query</param>
		''' <returns>A scalar value constructed by executing the specified aggregate function</returns>
		Public Function GetScalar(ByVal fieldIndex As CompanyPreferenceFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Executes an aggregate query on the field specified and the aggregate function specified and returns the scalar result.</summary>
		''' <param name="fieldIndex">Index of the field index to execute the aggregate on.</param>
		''' <param name="expressionToExecute">the expression to execute the aggregate query on</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <param name="Filter">Predicate to be used as filter in the query</param>
		''' <param name="groupByClause">group by clause object</param>
		''' <returns>A scalar value constructed by executing the specified aggregate function</returns>
		Public Function GetScalar(ByVal fieldIndex As CompanyPreferenceFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' relations is passed as Nothing here. A filter or grouping on fields of another table
			' needs the six-argument overload.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function


		''' <summary>Executes an aggregate query on the field specified and the aggregate function specified and returns the scalar result.</summary>
		''' <param name="fieldIndex">Index of the field index to execute the aggregate on.</param>
		''' <param name="expressionToExecute">the expression to execute the aggregate query on</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <param name="Filter">Predicate to be used as filter in the query</param>
		''' <param name="relations">RelationCollection to execute this query with. Is needed when the filter contains fields not present in the main table 
		''' of this entity.</param>
		''' <param name="groupByClause">group by clause object</param>
		''' <returns>A scalar value constructed by executing the specified aggregate function</returns>
		Public Overridable Function GetScalar(ByVal fieldIndex As CompanyPreferenceFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' This is a one-slot field set, so the query projects exactly one column and fields(0)
			' is the only entry to fill.
			Dim fields As IEntityFields = New EntityFields(1)
			Dim dao As CompanyPreferenceDAO = Nothing

			' The field comes from the entity's own definition, so fieldIndex must be a
			' CompanyPreference field, not one from a related table.
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' The field built from the index may already carry its own expression. It is replaced
			' only when it has none or the caller supplies one. So passing Nothing keeps the
			' field's built-in expression instead of clearing it.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' The same rule applies to the aggregate. A caller value of None keeps the aggregate
			' the field already has, and any other value wins. Example: with the field preset to
			' Sum, passing None still runs Sum, and passing Count runs Count.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			
			dao = DAOFactory.CreateCompanyPreferenceDAO()
			' The collection's current transaction goes to the DAO. The aggregate then runs inside
			' that transaction whenever one is attached to this collection.
			return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function

#End Region

#Region "Custom Collection generation methods"
		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Requested DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The base class calls this whenever it needs a DAO, so its generic fetch and save
			' code works against the company preference entity.
			return DAOFactory.CreateCompanyPreferenceDAO()
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>A new transaction object</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Transactions started through the base class are built here with the requested
			' isolation level and name.
			Return New Transaction(levelOfIsolation, name)
		End Function
#End Region
	End Class
End Namespace
