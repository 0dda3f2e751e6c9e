Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving collections of PurchaseCostEntity</summary>
	<Serializable()> _
	Public Class PurchaseCostCollection 
		Inherits EntityCollectionBase(Of PurchaseCostEntity)

#Region "Class Member Declarations"
#End Region

		''' <summary>CTor</summary>
		Public Sub New() 
			' Entities created by this collection come from PurchaseCostEntityFactory unless the
			' IEntityFactory overload is used.
			MyBase.New(new PurchaseCostEntityFactory())

		End Sub

		''' <summary>CTor</summary>
		''' <param name="initialContents">The initial elements of this collection</param>
		Public Sub New(Byval initialContents As IList(Of PurchaseCostEntity))
			MyBase.New(new PurchaseCostEntityFactory())
			' The base must be constructed with the factory before AddRange runs, because added
			' entities belong to a collection already bound to that factory.
			Me.AddRange(initialContents)

		End Sub

		''' <summary>CTor</summary>
		''' <param name="entityFactoryToUse">Entity Factory to use</param>
		Public Sub New(Byval entityFactoryToUse As IEntityFactory) 
			MyBase.New(entityFactoryToUse)

		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(Byval info As SerializationInfo, Byval context As StreamingContext)
			' This protected constructor is required by the Serializable attribute so the base can
			' restore its state. Removing it breaks deserialization of this type.
			Mybase.New(info, context)

		End Sub


#Region "Custom Collection Methods"
		''' <summary>Gets filtered data via an induced relationset based on ManyToOne relations defined on the selfservicing side.</summary>
		''' <remarks>Calls into the associated DAO class</remarks>
		Public Overloads Function GetMultiManyToOne(Byval currencyInstance As IEntity, Byval purchaseInstance As IEntity, Byval purchaseCostTypeInstance As IEntity, Byval vendorInstance As IEntity) As Boolean
			' The collection's current MaxNumberOfItemsToReturn and SortClauses are used, so
			' changing those properties changes what this overload fetches. Filter is Nothing,
			' which applies no extra restriction.
			Return GetMultiManyToOne(currencyInstance, purchaseInstance, purchaseCostTypeInstance, vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Gets filtered data via an induced relationset based on ManyToOne relations defined on the selfservicing side.</summary>
		''' <param name="Filter">Additional filter to limit the resultset. If left empty, all rows are returned</param>
		''' <remarks>Calls into the associated DAO class</remarks>
		Public Overloads Function GetMultiManyToOne(Byval currencyInstance As IEntity, Byval purchaseInstance As IEntity, Byval purchaseCostTypeInstance As IEntity, Byval vendorInstance As IEntity, Byval Filter As IPredicateExpression) As Boolean
			' This overload also takes the limit and sort order from the collection's current
			' properties.
			Return GetMultiManyToOne(currencyInstance, purchaseInstance, purchaseCostTypeInstance, vendorInstance,  Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function
		
		''' <summary>Gets filtered data via an induced relationset based on ManyToOne relations defined on the selfservicing side.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If left empty, no sorting is applied.</param>
		''' <param name="Filter">Additional filter to limit the resultset. If left empty, all rows are returned.</param>
		''' <remarks>Calls into the associated DAO class</remarks>
		Public Overloads Function GetMultiManyToOne(Byval currencyInstance As IEntity, Byval purchaseInstance As IEntity, Byval purchaseCostTypeInstance As IEntity, Byval vendorInstance As IEntity, Byval maxNumberOfItemsToReturn As Int64, Byval sortClauses As ISortExpression, Byval Filter As IPredicateExpression) As Boolean
			Return GetMultiManyToOne(currencyInstance, purchaseInstance, purchaseCostTypeInstance, vendorInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function
		
		''' <summary>Gets filtered data via an induced relationset based on ManyToOne relations defined on the selfservicing side.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. If left empty, no sorting is applied.</param>
		''' <param name="Filter">Additional filter to limit the resultset. If left empty, all rows are returned.</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The amount of rows per page to retrieve.</param>
		''' <remarks>Calls into the associated DAO class</remarks>
		Public Overridable Overloads Function GetMultiManyToOne(Byval currencyInstance As IEntity, Byval purchaseInstance As IEntity, Byval purchaseCostTypeInstance As IEntity, Byval vendorInstance As IEntity, Byval maxNumberOfItemsToReturn As Int64, Byval sortClauses As ISortExpression, Byval Filter As IPredicateExpression, Byval pageNumber As Integer, Byval pageSize As Integer) As Boolean
			' The relation filter only applies when at least one of the four related instances is
			' set. Each non-Nothing check is ORed in, so any single instance is enough to take the
			' DAO relation path below.
			Dim validParamPassed As Boolean = False
			validParamPassed = validParamPassed Or Not (currencyInstance Is Nothing)
			validParamPassed = validParamPassed Or Not (purchaseInstance Is Nothing)
			validParamPassed = validParamPassed Or Not (purchaseCostTypeInstance Is Nothing)
			validParamPassed = validParamPassed Or Not (vendorInstance Is Nothing)
			' With all four instances Nothing, this falls back to the plain GetMulti and returns
			' every row matching Filter, not an empty result. Passing Nothing everywhere therefore
			' loads up to maxNumberOfItemsToReturn rows of the whole set.
			If Not validParamPassed Then
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' Setting SuppressClearInGetMulti makes the fetched rows append to the current
			' contents, so repeated calls can accumulate duplicates. This clear only runs on the
			' relation path; the fallback above leaves clearing to GetMulti.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As DaoClasses.PurchaseCostDAO = DAOFactory.CreatePurchaseCostDAO()
			' The current collection receives the rows, built through EntityFactoryToUse, inside
			' Me.Transaction when one is set.
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, currencyInstance, purchaseInstance, purchaseCostTypeInstance, vendorInstance, pageNumber, pageSize)
		End Function
										
		''' <summary>Deletes entities from the persistent storage using a relation set.</summary>
		''' <remarks>Calls into the associated DAO class</remarks>
		Public Overloads Function DeleteMultiManyToOne(Byval currencyInstance As IEntity, Byval purchaseInstance As IEntity, Byval purchaseCostTypeInstance As IEntity, Byval vendorInstance As IEntity) As Integer
			Dim dao As DaoClasses.PurchaseCostDAO = DAOFactory.CreatePurchaseCostDAO()
			' Rows are deleted straight in the database. This collection's in-memory entities are
			' not removed or marked here, so it can still hold rows that no longer exist. The
			' returned Integer comes from the DAO.
			Return dao.DeleteMulti(Me.Transaction, currencyInstance, purchaseInstance, purchaseCostTypeInstance, vendorInstance)
		End Function

		''' <summary>Updates in the persistent storage all entities of type PurchaseCostEntity which have Currency, Purchase, PurchaseCostType and Vendor entities related to them. All entries of type PurchaseCostEntity which have Currency, Purchase, PurchaseCostType and Vendor entities related to them will get the same new field values via entityWithNewValues</summary>
		''' <param name="entityWithNewValues">Entity of type PurchaseCostEntity which holds the new field values to update in the entities to update. If no related entities of type PurchaseCostEntity will have new field values, no action will occur.</param>
		''' <remarks>Calls into the associated DAO class</remarks>
		Public Overloads Function UpdateMultiManyToOne(Byval entityWithNewValues As PurchaseCostEntity, Byval currencyInstance As IEntity, Byval purchaseInstance As IEntity, Byval purchaseCostTypeInstance As IEntity, Byval vendorInstance As IEntity) As Integer
			Dim dao As DaoClasses.PurchaseCostDAO = DAOFactory.CreatePurchaseCostDAO()
			' Rows are updated in the database with the changed fields of entityWithNewValues.
			' Entities already loaded in this collection are not refreshed by this call.
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, currencyInstance, purchaseInstance, purchaseCostTypeInstance, vendorInstance)
		End Function

		''' <summary>Gets filtered data through SQL, directly from the persistent storage. No inheritance is taken into account.</summary>
		''' <param name="selectFilter">Filter to limit the resultset. If left empty, all rows are returned.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the ordering of the resultset. If left empty, no sorting is applied.</param>
		''' <remarks>Calls into the associated DAO class</remarks>
		Public Shared Function GetMultiAsDataTable(Byval selectFilter As IPredicate, Byval maxNumberOfItemsToReturn As Int64, Byval sortClauses As ISortExpression) As DataTable
			' Relations are passed as Nothing and the page as 0, 0, the same page values the other
			' non-paged overloads here forward.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function
					
		''' <summary>Gets filtered data through SQL, directly from the persistent storage. Can be used with relations, no subtype inheritance is taken into account as a DataTable is always of one type.</summary>
		''' <param name="selectFilter">Filter to limit the resultset. If left empty, all rows are returned.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the ordering of the resultset. If left empty, no sorting is applied.</param>
		''' <param name="relations">The set of relations to walk to execute this query.</param>
		''' <remarks>Calls into the associated DAO class</remarks>
		Public Shared Function GetMultiAsDataTable(Byval selectFilter As IPredicate, Byval maxNumberOfItemsToReturn As Int64, Byval sortClauses As ISortExpression, Byval relations As IRelationCollection) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function
					
		''' <summary>Gets filtered data through SQL, directly from the persistent storage. Can be used with relations, no subtype inheritance is taken into account as a DataTable is always of one type.</summary>
		''' <param name="selectFilter">Filter to limit the resultset. If left empty, all rows are returned.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the ordering of the resultset. If left empty, no sorting is applied.</param>
		''' <param name="relations">The set of relations to walk to execute this query.</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The amount of rows per page to retrieve.</param>
		''' <remarks>Calls into the associated DAO class</remarks>
		Public Shared Function GetMultiAsDataTable(Byval selectFilter As IPredicate, Byval maxNumberOfItemsToReturn As Int64, Byval sortClauses As ISortExpression, Byval relations As IRelationCollection, Byval pageNumber As Integer, Byval pageSize As Integer) As DataTable
			' The method is Shared, so no collection Transaction is passed. The query runs
			' independently of any transaction an instance of this collection has open.
			Dim dao As DaoClasses.PurchaseCostDAO = DAOFactory.CreatePurchaseCostDAO()
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		
		''' <summary>Gets a scalar value, calculated with an aggregate function.</summary>
		''' <param name="fieldIndex">Field to aggregate upon.</param>
		''' <param name="aggregateToApply">Aggregate function to apply for the calculation.</param>
		''' <remarks>Calls into the associated DAO class</remarks>
		Public Function GetScalar(Byval fieldIndex As PurchaseCostFieldIndex, Byval aggregateToApply As AggregateFunction) As Object
			' With Nothing for the expression, the field keeps its default expression, and the
			' rule on the aggregate below decides whether aggregateToApply is used.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets a scalar value, calculated with an aggregate function.</summary>
		''' <param name="fieldIndex">Field to aggregate upon.</param>
		''' <param name="expressionToExecute">Expression to execute.</param>
		''' <param name="aggregateToApply">Aggregate function to apply.</param>
		''' <remarks>Calls into the associated DAO class</remarks>
		Public Function GetScalar(Byval fieldIndex As PurchaseCostFieldIndex, Byval expressionToExecute As IExpression, Byval aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		
		''' <summary>Gets a scalar value, calculated with an aggregate function.</summary>
		''' <param name="fieldIndex">Field index to aggregate upon.</param>
		''' <param name="expressionToExecute">Expression to execute.</param>
		''' <param name="aggregateToApply">Aggregate function to apply.</param>
		''' <param name="Filter">Predicate to filter the entities to aggregate upon.</param>
		''' <remarks>Calls into the associated DAO class</remarks>
		Public Function GetScalar(Byval fieldIndex As PurchaseCostFieldIndex, Byval expressionToExecute As IExpression, Byval aggregateToApply As AggregateFunction, Byval Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function
		
		''' <summary>Gets a scalar value, calculated with an aggregate function.</summary>
		''' <param name="fieldIndex">Field index to aggregate upon.</param>
		''' <param name="expressionToExecute">Expression to execute.</param>
		''' <param name="aggregateToApply">Aggregate function to apply.</param>
		''' <param name="Filter">Predicate to filter the entities to aggregate upon.</param>
		''' <param name="groupByClause">GroupBy clause</param>
		''' <remarks>Calls into the associated DAO class</remarks>
		Public Function GetScalar(Byval fieldIndex As PurchaseCostFieldIndex, Byval expressionToExecute As IExpression, Byval aggregateToApply As AggregateFunction, Byval Filter As IPredicate, Byval groupByClause As IGroupByCollection) As Object
			' Relations are passed as Nothing, so the Filter and group-by can only refer to
			' PurchaseCost fields.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function
		
		''' <summary>Gets a scalar value, calculated with an aggregate function.</summary>
		''' <param name="fieldIndex">Field index to aggregate upon.</param>
		''' <param name="expressionToExecute">Expression to execute.</param>
		''' <param name="aggregateToApply">Aggregate function to apply.</param>
		''' <param name="Filter">Predicate to filter the entities to aggregate upon.</param>
		''' <param name="relations">The set of relations to walk to execute this query.</param>
		''' <param name="groupByClause">GroupBy clause</param>
		''' <remarks>Calls into the associated DAO class</remarks>
		Public Overridable Function GetScalar(Byval fieldIndex As PurchaseCostFieldIndex, Byval expressionToExecute As IExpression, Byval aggregateToApply As AggregateFunction, Byval Filter As IPredicate, Byval relations As IRelationCollection, Byval groupByClause As IGroupByCollection) As Object
			' A single-field set makes the query return one column, which is what the Object
			' result of the scalar call is read from.
			Dim fields As EntityFields = New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' The field's own expression is kept only when none is passed in. A non-Nothing
			' expressionToExecute always replaces it, and a field with no expression takes
			' whatever was passed, Nothing included.
			If fields(0).ExpressionToApply Is Nothing OrElse Not expressionToExecute Is Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' The same rule applies to aggregates. Passing AggregateFunction.None keeps an
			' aggregate already set on the field, and any other value overrides it. For example, a
			' field defaulting to Sum queried with None still sums.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As DaoClasses.PurchaseCostDAO = DAOFactory.CreatePurchaseCostDAO()
			' The aggregate runs within Me.Transaction when one is set, alongside any other work
			' done through this collection in that transaction.
			Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function

#Region "Custom Collection Code"
#End Region
#End Region

		''' <summary>Creates the DAO instance for this type</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Every DAO call in this class goes through DAOFactory.CreatePurchaseCostDAO, so the
			' base uses the same DAO type as the custom methods above.
			Return DAOFactory.CreatePurchaseCostDAO()
		End Function

		''' <summary>Creates the transaction object for this type</summary>
		Protected Overrides Function CreateTransaction(Byval levelOfIsolation As System.Data.IsolationLevel, Byval name As String) As ITransaction
			' The transaction gets the requested isolation level and name as given.
			Return New Transaction(levelOfIsolation, name)
		End Function

	End Class
End Namespace
