Imports System
Imports System.Data
Imports System.Collections
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Runtime.Serialization

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving collections of CustomerDeliveryNoteDetailEntity</summary>
	<Serializable()> _
	Public Class CustomerDeliveryNoteDetailCollection
		Inherits EntityCollectionBase(Of CustomerDeliveryNoteDetailEntity)
		Public Sub New()
			MyBase.New(new CustomerDeliveryNoteDetailEntityFactory())
		End Sub

		''' <summary>CTor which takes an initial list of entities.</summary>
		''' <param name="initialContents">List of entities to start this collection off with. The entities will be stored in this collection, and won't be copied.</param>
		Public Sub New(initialContents As IList(Of CustomerDeliveryNoteDetailEntity))
			MyBase.New(new CustomerDeliveryNoteDetailEntityFactory())
			Me.AddRange(initialContents)
		End Sub
		
		''' <summary>CTor which accepts a custom entity factory so alternative entity constructors can be used (SelfServicing)</summary>
		Public Sub New(entityFactoryToUse As IEntityFactory)
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>Protected Constructor for deserialization.</summary>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
		End Sub


		''' <summary>Retrieves in this CustomerDeliveryNoteDetailCollection related entities of type 'CustomerDeliveryNoteEntity.CustomerDeliveryNote' which are related to the entities in this collection through the many-to-one relation.</summary>
		''' <param name="customerDeliveryNoteInstance">the customerDeliveryNoteInstance to use</param>
		''' <param name="inventoryItemInstance">the inventoryItemInstance to use</param>
		Public Function GetMultiManyToOne(customerDeliveryNoteInstance As IEntity, inventoryItemInstance As IEntity) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses, with no filter
			' and page number and page size both 0.
			Return Me.GetMultiManyToOne(customerDeliveryNoteInstance, inventoryItemInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Retrieves in this CustomerDeliveryNoteDetailCollection related entities of type 'CustomerDeliveryNoteEntity.CustomerDeliveryNote' which are related to the entities in this collection through the many-to-one relation.</summary>
		''' <param name="customerDeliveryNoteInstance">the customerDeliveryNoteInstance to use</param>
		''' <param name="inventoryItemInstance">the inventoryItemInstance to use</param>
		''' <param name="Filter">Extra filter to limit the amount of returned Entities</param>
		Public Function GetMultiManyToOne(customerDeliveryNoteInstance As IEntity, inventoryItemInstance As IEntity, Filter As IPredicateExpression) As Boolean
			Return Me.GetMultiManyToOne(customerDeliveryNoteInstance, inventoryItemInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function

		''' <summary>Retrieves in this CustomerDeliveryNoteDetailCollection related entities of type 'CustomerDeliveryNoteEntity.CustomerDeliveryNote' which are related to the entities in this collection through the many-to-one relation.</summary>
		''' <param name="customerDeliveryNoteInstance">the customerDeliveryNoteInstance to use</param>
		''' <param name="inventoryItemInstance">the inventoryItemInstance to use</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">How should the resultset, represented by this collection, be sorted</param>
		''' <param name="Filter">Extra filter to limit the amount of returned Entities</param>
		Public Function GetMultiManyToOne(customerDeliveryNoteInstance As IEntity, inventoryItemInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression) As Boolean
			Return Me.GetMultiManyToOne(customerDeliveryNoteInstance, inventoryItemInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>Retrieves in this CustomerDeliveryNoteDetailCollection related entities of type 'CustomerDeliveryNoteEntity.CustomerDeliveryNote' which are related to the entities in this collection through the many-to-one relation.</summary>
		''' <param name="customerDeliveryNoteInstance">the customerDeliveryNoteInstance to use</param>
		''' <param name="inventoryItemInstance">the inventoryItemInstance to use</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">How should the resultset, represented by this collection, be sorted</param>
		''' <param name="Filter">Extra filter to limit the amount of returned Entities</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of page to retrieve</param>
		Public Overridable Function GetMultiManyToOne(customerDeliveryNoteInstance As IEntity, inventoryItemInstance As IEntity, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, Filter As IPredicateExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' At least one of the two related instances must be set for a relation fetch. With
			' both Nothing, this becomes a plain filtered fetch of detail rows.
			Dim AmbigiousStepsFilter As Boolean = False
		
			' Either instance alone is enough. A note, an inventory item, or both can constrain
			' the fetch.
			AmbigiousStepsFilter = AmbigiousStepsFilter Or (customerDeliveryNoteInstance IsNot Nothing)
			AmbigiousStepsFilter = AmbigiousStepsFilter Or (inventoryItemInstance IsNot Nothing)
			If Not AmbigiousStepsFilter Then
				' The Nothing here is the relations argument, so the filter on this path may only
				' reference CustomerDeliveryNoteDetail fields.
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
		
			' With SuppressClearInGetMulti set, rows already in the collection stay, and the
			' fetched rows are added to them.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' This collection is the fill target. EntityFactoryToUse comes from whichever
			' constructor built the collection.
			Dim dao As CustomerDeliveryNoteDetailDAO = DAOFactory.CreateCustomerDeliveryNoteDetailDAO()
			' Both related instances are passed even when one is Nothing.
			Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, customerDeliveryNoteInstance, inventoryItemInstance, pageNumber, pageSize)
		End Function


		''' <summary>Deletes entities related to the entities in this collection through the many-to-one relation of CustomerDeliveryNoteDetail->CustomerDeliveryNote</summary>
		''' <param name="customerDeliveryNoteInstance">the customerDeliveryNoteInstance to use</param>
		''' <param name="inventoryItemInstance">the inventoryItemInstance to use</param>
		Public Function DeleteMultiManyToOne(customerDeliveryNoteInstance As IEntity, inventoryItemInstance As IEntity) As Integer
			' Works on storage only, and the collection's contents stay as they were. There is no
			' Nothing check on either instance before the DAO call.
			Dim dao As CustomerDeliveryNoteDetailDAO = DAOFactory.CreateCustomerDeliveryNoteDetailDAO()
			' Runs in the collection's Transaction when one is set. The Integer is whatever the
			' DAO returns.
			Return dao.DeleteMulti(MyBase.Transaction, customerDeliveryNoteInstance, inventoryItemInstance)
		End Function

		''' <summary>Updates entities directly in the persistent storage related to the entities in this collection through the many-to-one relation of CustomerDeliveryNoteDetail->CustomerDeliveryNote</summary>
		''' <param name="entityWithNewValues">Entity with the new values to set to the entities this collection represents. Should be of the same entity type as this collection represents.</param>
		''' <param name="customerDeliveryNoteInstance">the customerDeliveryNoteInstance to use</param>
		''' <param name="inventoryItemInstance">the inventoryItemInstance to use</param>
		''' <remarks>For all intents and purposes, the fields with their values set which are set on <paramref name="entityWithNewValues"/> will be affected with their values on all entities found in the database which match the filter. Which fields to update should be specified with the <paramref name="entityWithNewValues"/> object. To set a field to NULL, use the Clear() method on the fields.</remarks>
		Public Function UpdateMultiManyToOne(entityWithNewValues As CustomerDeliveryNoteDetailEntity, customerDeliveryNoteInstance As IEntity, inventoryItemInstance As IEntity) As Integer
			' Loaded detail entities in this collection are not updated in memory by this call.
			Dim dao As CustomerDeliveryNoteDetailDAO = DAOFactory.CreateCustomerDeliveryNoteDetailDAO()
			Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, customerDeliveryNoteInstance, inventoryItemInstance)
		End Function


#Region "GetMultiAsDataTable"

		''' <summary>Gets all entities in the database as a DataTable. </summary>
		''' <param name="selectFilter">Predicate or Predicate list defining the filter to use for the retrieval</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">How should the resultset, represented by this collection, be sorted</param>
		Public Overloads Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression) As DataTable
			' Shared and instance-free, so no collection Transaction takes part. Relations default
			' to Nothing and page number and page size to 0.
			Return CustomerDeliveryNoteDetailCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Gets all entities in the database as a DataTable. </summary>
		''' <param name="selectFilter">Predicate or Predicate list defining the filter to use for the retrieval</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">How should the resultset, represented by this collection, be sorted</param>
		''' <param name="relations">The set of related entities to include in the loading of this entity</param>
		Public Overloads Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection) As DataTable
			Return CustomerDeliveryNoteDetailCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Gets all entities in the database as a DataTable. </summary>
		''' <param name="selectFilter">Predicate or Predicate list defining the filter to use for the retrieval</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">How should the resultset, represented by this collection, be sorted</param>
		''' <param name="relations">The set of related entities to include in the loading of this entity</param>
		''' <param name="pageNumber">Page number to retrieve</param>
		''' <param name="pageSize">Page size of page to retrieve</param>
		Public Overloads Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' The result is a DataTable. No collection is filled.
			Dim dao As CustomerDeliveryNoteDetailDAO = DAOFactory.CreateCustomerDeliveryNoteDetailDAO()
			' The DAO's argument order puts the filter after the sort clauses, unlike this
			' method's signature.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

#End Region

#Region "GetScalar Functions"

		''' <summary>Retrieves a scalar value, calculated by an aggregate function over a field of an entity</summary>
		''' <param name="fieldIndex">FieldIndex of the field of which the aggregate based scalar is requested</param>
		''' <param name="aggregateToApply">The aggregate function to apply over the values of the field specified with fieldIndex</param>
		Public Function GetScalar(fieldIndex As CustomerDeliveryNoteDetailFieldIndex, aggregateToApply As AggregateFunction) As Object
			' With the expression passed as Nothing, any expression already defined on the field
			' is kept.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value, calculated by an aggregate function over a field of an entity</summary>
		''' <param name="fieldIndex">FieldIndex of the field of which the aggregate based scalar is requested</param>
		''' <param name="expressionToExecute">Specifies the expression to execute for the scalar value. Specify this value if you want to do aggregate(function(fieldIndex)) e.g. Sum(Revenue * 1.19) length of string or other part expressions. If you don't want to apply an aggregate on a function, set fieldIndex to ExpressionToExecute. In that case, you specify just an aggregate to summarize the value of the expression using an aggregate.</param>
		''' <param name="aggregateToApply">The aggregate function to apply over the values of the field specified with fieldIndex</param>
		Public Function GetScalar(fieldIndex As CustomerDeliveryNoteDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value, calculated by an aggregate function over a field of an entity</summary>
		''' <param name="fieldIndex">FieldIndex of the field of which the aggregate based scalar is requested</param>
		''' <param name="expressionToExecute">Specifies the expression to execute for the scalar value. Specify this value if you want to do aggregate(function(fieldIndex)) e.g. Sum(Revenue * 1.19) length of string or other part expressions. If you don't want to apply an aggregate on a function, set fieldIndex to ExpressionToExecute. In that case, you specify just an aggregate to summarize the value of the expression using an aggregate.</param>
		''' <param name="aggregateToApply">The aggregate function to apply over the values of the field specified with fieldIndex</param>
		''' <param name="Filter">Extra filter to limit the amount of rows to aggregate on</param>
		Public Function GetScalar(fieldIndex As CustomerDeliveryNoteDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value, calculated by an aggregate function over a field of an entity</summary>
		''' <param name="fieldIndex">FieldIndex of the field of which the aggregate based scalar is requested</param>
		''' <param name="expressionToExecute">Specifies the expression to execute for the scalar value. Specify this value if you want to do aggregate(function(fieldIndex)) e.g. Sum(Revenue * 1.19) length of string or other part expressions. If you don't want to apply an aggregate on a function, set fieldIndex to ExpressionToExecute. In that case, you specify just an aggregate to summarize the value of the expression using an aggregate.</param>
		''' <param name="aggregateToApply">The aggregate function to apply over the values of the field specified with fieldIndex</param>
		''' <param name="Filter">Extra filter to limit the amount of rows to aggregate on</param>
		''' <param name="groupByClause">Extra GroupByNode to create groups around the value returned by aggregateToApply</param>
		Public Function GetScalar(fieldIndex As CustomerDeliveryNoteDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, groupByClause As IGroupByCollection) As Object
			' No relations are passed. Filters or groupings on related entities need the
			' six-argument overload.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Retrieves a scalar value, calculated by an aggregate function over a field of an entity</summary>
		''' <param name="fieldIndex">FieldIndex of the field of which the aggregate based scalar is requested</param>
		''' <param name="expressionToExecute">Specifies the expression to execute for the scalar value. Specify this value if you want to do aggregate(function(fieldIndex)) e.g. Sum(Revenue * 1.19) length of string or other part expressions. If you don't want to apply an aggregate on a function, set fieldIndex to ExpressionToExecute. In that case, you specify just an aggregate to summarize the value of the expression using an aggregate.</param>
		''' <param name="aggregateToApply">The aggregate function to apply over the values of the field specified with fieldIndex</param>
		''' <param name="Filter">Extra filter to limit the amount of rows to aggregate on</param>
		''' <param name="relations">A collection of relations which are necessary for the Filter, GroupBy clause or the aggregate function</param>
		''' <param name="groupByClause">Extra GroupByNode to create groups around the value returned by aggregateToApply</param>
		Public Overridable Function GetScalar(fieldIndex As CustomerDeliveryNoteDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
			' One field only; the scalar is a single aggregate over one field or expression.
			Dim scalarQualifier As New EntityFields(1)
			scalarQualifier(0) = EntityFieldFactory.Create(fieldIndex)
			' The caller's expression overrides the field's own. Nothing leaves an existing field
			' expression in place.
			if scalarQualifier(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				scalarQualifier(0).ExpressionToApply = expressionToExecute
			End If
			' A None aggregate from the caller keeps the field's own aggregate. Any other value
			' replaces it, for example Count passed over a field set to Sum gives Count.
			if scalarQualifier(0).AggregateFunctionToApply=AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None	Then
				scalarQualifier(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As CustomerDeliveryNoteDetailDAO = DAOFactory.CreateCustomerDeliveryNoteDetailDAO()
			' The value comes back as Object, unconverted, and in the collection's Transaction
			' when one is set.
			Return dao.GetScalar(scalarQualifier, MyBase.Transaction, Filter, relations, groupByClause)
		End Function
#End Region
		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>A new DAO instance of the type needed for this class.</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' A fresh DAO is returned each time, matching the DAOFactory calls used elsewhere in
			' this class.
			Return DAOFactory.CreateCustomerDeliveryNoteDetailDAO()
		End Function
		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">IsolationLevel to start the transaction with.</param>
		''' <param name="name">Name for the transaction</param>
		''' <returns>A new ITransaction instance</returns>
		Protected Overrides Function CreateTransaction(levelOfIsolation As IsolationLevel, name As String) As ITransaction
			' Each call creates a separate Transaction with the requested isolation level and
			' name.
			Return New Transaction(levelOfIsolation, name)
		End Function
	End Class
End Namespace
