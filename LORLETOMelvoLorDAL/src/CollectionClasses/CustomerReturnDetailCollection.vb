Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses




Namespace CollectionClasses
	''' <summary>Provides a strong-typed collection of CustomerReturnDetailEntity instances.</summary>
	<Serializable()> _
	Public Class CustomerReturnDetailCollection
		Inherits EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.CustomerReturnDetailEntity)
		''' <summary>CTor</summary>
		Public Sub New()
			' Chains to the factory constructor so EntityFactoryToUse is always set.
			Me.New(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerReturnDetailEntityFactory())
		End Sub

		''' <summary>CTor</summary>
		''' <param name="initialContents">The initial contents of this collection.</param>
		Public Sub New(ByVal initialContents As IList(Of LORLETO.MelvoLor.DAL.EntityClasses.CustomerReturnDetailEntity))
			Me.New(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerReturnDetailEntityFactory())
			' Items are added only after the factory is in place.
			Me.AddRange(initialContents)
		End Sub
		
		''' <summary>CTor</summary>
		''' <param name="entityFactoryToUse">The factory to use together with this instance.</param>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			MyBase.New(entityFactoryToUse)
		End Sub

		'''<summary>CTor, only used for serialization support.</summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As StreamingContext)
			' Required to deserialize this Serializable type. The base class restores its state.
			MyBase.New(info, context)
		End Sub


		''' <summary>Retrieves in this CustomerReturnDetailCollection all CustomerReturnDetailEntity objects which are related via a relation of type 'M:1' with the passed in Instance</summary>
		''' <returns>true if succeeded, false otherwiese</returns>
		''' <remarks>For paged collections, does not take into account any set page size or page number</remarks>
		Public Overloads Function GetMultiManyToOne(ByVal customerReturnInstance As IEntity, ByVal inventoryItemInstance As IEntity) As Boolean
			' Collection item limit and sort clauses. Paging is forced off whatever page size is
			' set on the collection.
			Return Me.GetMultiManyToOne(customerReturnInstance, inventoryItemInstance, MyBase.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Retrieves in this CustomerReturnDetailCollection all CustomerReturnDetailEntity objects which are related via a relation of type 'M:1' with the passed in Instance</summary>
		''' <returns>true if succeeded, false otherwiese</returns>
		''' <param name="filter">Extra filter to limit the resultset.</param>
		''' <remarks>For paged collections, does not take into account any set page size or page number</remarks>
		Public Overloads Function GetMultiManyToOne(ByVal customerReturnInstance As IEntity, ByVal inventoryItemInstance As IEntity, ByVal filter As IPredicateExpression) As Boolean
			' Adds the caller's filter to the relation filters. Paging is still off.
			Return Me.GetMultiManyToOne(customerReturnInstance, inventoryItemInstance, MyBase.MaxNumberOfItemsToReturn, Me.SortClauses, filter, 0, 0)
		End Function


		''' <summary>Retrieves in this CustomerReturnDetailCollection all CustomerReturnDetailEntity objects which are related via a relation of type 'M:1' with the passed in Instance</summary>
		''' <returns>true if succeeded, false otherwiese</returns>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="filter">Extra filter to limit the resultset.</param>
		''' <remarks>For paged collections, does not take into account any set page size or page number</remarks>
		Public Overloads Function GetMultiManyToOne(ByVal customerReturnInstance As IEntity, ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal filter As IPredicateExpression) As Boolean
			' Paging stays off. Only the seven-argument overload forwards a page.
			Return Me.GetMultiManyToOne(customerReturnInstance, inventoryItemInstance, maxNumberOfItemsToReturn, sortClauses, filter, 0, 0)
		End Function


		''' <summary>Retrieves in this CustomerReturnDetailCollection all CustomerReturnDetailEntity objects which are related via a relation of type 'M:1' with the passed in Instance</summary>
		''' <returns>true if succeeded, false otherwiese</returns>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="filter">Extra filter to limit the resultset.</param>
		''' <param name="pageNumber">In a paged collection, the want to get PageNumber, based on a PageSize set on this collection. Set to 0 (default) to not use paging</param>
		''' <param name="pageSize">The PageSize for a paged collection. Set to 0 (default) to not use paging</param>
		Public Overridable Overloads Function GetMultiManyToOne(ByVal customerReturnInstance As IEntity, ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim toReturn As Boolean = False
			Dim useCustomFilters As Boolean = False
			' Either instance being set routes the call to the relation-filtered DAO fetch.
			useCustomFilters = useCustomFilters OrElse customerReturnInstance IsNot Nothing
			useCustomFilters = useCustomFilters OrElse inventoryItemInstance IsNot Nothing
			If Not useCustomFilters Then
				' Both instances Nothing: a plain fetch on the caller's filter, with clearing done
				' by the base GetMulti.
				toReturn = Me.GetMulti(filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			Else
				' Unless SuppressClearInGetMulti is set, old items are dropped first. With it set,
				' new rows are appended.
				If Not Me.SuppressClearInGetMulti Then
					Me.Clear()
				End If
				Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CustomerReturnDetailDAO = DAOFactory.CreateCustomerReturnDetailDAO()
				' Fills this collection in place and runs inside the collection's transaction when
				' one is active.
				toReturn = dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, filter, customerReturnInstance, inventoryItemInstance, pageNumber, pageSize)
			End If
			Return toReturn
		End Function


		''' <summary>Deletes in one go all related CustomerReturnDetailEntity objects to the passed in Instance. Uses the current filter in the collection if not empty. Be aware that any prefetch path and sortclauses set are not used.</summary>
		Public Function DeleteMultiManyToOne(ByVal customerReturnInstance As IEntity, ByVal inventoryItemInstance As IEntity) As Integer
			' create a new DAO and call to delete all items in one go
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CustomerReturnDetailDAO = DAOFactory.CreateCustomerReturnDetailDAO()
			' Acts on the database only. Detail lines already loaded in this collection are left
			' untouched.
			Return dao.DeleteMulti(MyBase.Transaction, customerReturnInstance, inventoryItemInstance)
		End Function


		''' <summary>Updates in one go all related fields of all CustomerReturnDetailEntity objects to the passed in InstanceToSet, for all entities where their fields are equal to the fields of the passed in Instances. Uses the current filter in the collection as well, if not empty. Be aware that any prefetch path and sortclauses set are not used.</summary>
		''' <param name="entityWithNewValues">Entity instance which holds the new values for the entities to update.</param>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As LORLETO.MelvoLor.DAL.EntityClasses.CustomerReturnDetailEntity, ByVal customerReturnInstance As IEntity, ByVal inventoryItemInstance As IEntity) As Integer
			' create a new DAO and call to update all items in one go
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CustomerReturnDetailDAO = DAOFactory.CreateCustomerReturnDetailDAO()
			' New values come from entityWithNewValues. Loaded detail lines keep their old values
			' until fetched again.
			Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, customerReturnInstance, inventoryItemInstance)
		End Function


		#Region "Included code"

		''' <summary>Gets all the 'CustomerReturnDetail' records from the DB and returns them as a DataTable</summary>
		''' <param name="selectFilter">The filter to use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to 0 for all items.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Can be Nothing, empty SortExpression object or SortExpression object with no elements to indicate that no special sorting is requested.</param>
		''' <returns>Filled DataTable</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			' No relations and no paging, so the filter can only use this entity's fields.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function


		''' <summary>Gets all the 'CustomerReturnDetail' records from the DB and returns them as a DataTable</summary>
		''' <param name="selectFilter">The filter to use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to 0 for all items.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Can be Nothing, empty SortExpression object or SortExpression object with no elements to indicate that no special sorting is requested.</param>
		''' <param name="relations">RelationCollection object with the relations to walk to select the set of targets. Can be Nothing or an empty collection, which will result in a target selection of the target type.</param>
		''' <returns>Filled DataTable</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' Paging is forced to 0. Use the six-argument overload for one page.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function


		''' <summary>Gets all the 'CustomerReturnDetail' records from the DB and returns them as a DataTable</summary>
		''' <param name="selectFilter">The filter to use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. Set to 0 for all items.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset. Can be Nothing, empty SortExpression object or SortExpression object with no elements to indicate that no special sorting is requested.</param>
		''' <param name="relations">RelationCollection object with the relations to walk to select the set of targets. Can be Nothing or an empty collection, which will result in a target selection of the target type.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>Filled DataTable</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' Shared, so no transaction is passed. Returns a DataTable rather than entities.
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CustomerReturnDetailDAO = DAOFactory.CreateCustomerReturnDetailDAO()
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Calculate an aggregate on a field on all elements in the database which are selected based on the filter specified. If ExcludeNullsInAggregateCalculations option on the entity on which the aggregate is applied upon is set to false, this method will take null values into account to calculate a more accurate value.</summary>
		''' <param name="fieldIndex">Index of the field in CustomerReturnDetailFieldIndex</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <returns>the calculated aggregate value</returns>
		Public Function GetScalar(ByVal fieldIndex As CustomerReturnDetailFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' No filter or grouping: the aggregate spans every detail row.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Calculate an aggregate on a field on all elements in the database which are selected based on the filter specified. If ExcludeNullsInAggregateCalculations option on the entity on which the aggregate is applied upon is set to false, this method will take null values into account to calculate a more accurate value.</summary>
		''' <param name="fieldIndex">Index of the field in CustomerReturnDetailFieldIndex</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <param name="expressionToExecute">If specified, instead of a fieldIndex the Expression object is used to execute the aggregate on, for example, Multiplication of values inside the database</param>
		''' <returns>the calculated aggregate value</returns>
		Public Function GetScalar(ByVal fieldIndex As CustomerReturnDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Calculate an aggregate on a field on all elements in the database which are selected based on the filter specified. If ExcludeNullsInAggregateCalculations option on the entity on which the aggregate is applied upon is set to false, this method will take null values into account to calculate a more accurate value.</summary>
		''' <param name="fieldIndex">Index of the field in CustomerReturnDetailFieldIndex</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <param name="expressionToExecute">If specified, instead of a fieldIndex the Expression object is used to execute the aggregate on, for example, Multiplication of values inside the database</param>
		''' <param name="filter">Extra filter to limit the resultset.</param>
		''' <returns>the calculated aggregate value</returns>
		Public Function GetScalar(ByVal fieldIndex As CustomerReturnDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, Nothing, Nothing)
		End Function

		''' <summary>Calculate an aggregate on a field on all elements in the database which are selected based on the filter specified. If ExcludeNullsInAggregateCalculations option on the entity on which the aggregate is applied upon is set to false, this method will take null values into account to calculate a more accurate value.</summary>
		''' <param name="fieldIndex">Index of the field in CustomerReturnDetailFieldIndex</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <param name="expressionToExecute">If specified, instead of a fieldIndex the Expression object is used to execute the aggregate on, for example, Multiplication of values inside the database</param>
		''' <param name="groupByClause">If specified, the resultset will be grouped by the GroupByCollection specified.</param>
		''' <returns>the calculated aggregate value</returns>
		Public Function GetScalar(ByVal fieldIndex As CustomerReturnDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' Relations are Nothing, so filters on related entities need the six-argument
			' overload.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, Nothing, groupByClause)
		End Function


		''' <summary>Calculate an aggregate on a field on all elements in the database which are selected based on the filter specified.  If ExcludeNullsInAggregateCalculations option on the entity on which the aggregate is applied upon is set to false, this method will take null values into account to calculate a more accurate value.</summary>
		''' <param name="fieldIndex">Index of the field in CustomerReturnDetailFieldIndex</param>
		''' <param name="aggregateToApply">the aggregate to apply</param>
		''' <param name="expressionToExecute">If specified, instead of a fieldIndex the Expression object is used to execute the aggregate on, for example, Multiplication of values inside the database</param>
		''' <param name="filter">Extra filter to limit the resultset.</param>
		''' <param name="relations">Related entities which are required for the filter specified to execute properly.</param>
		''' <returns>the calculated aggregate value</returns>
		Public Overridable Function GetScalar(ByVal fieldIndex As CustomerReturnDetailFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' One field means a single selected column holding the aggregate.
			Dim fields As New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' The field's preset expression survives unless one is passed. A field with no
			' expression takes whatever is passed, Nothing included.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' A preset aggregate such as Sum stays when None is passed and is replaced when any
			' other aggregate is passed.
			If fields(0).AggregateFunctionToApply = SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None OrElse aggregateToApply <> SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CustomerReturnDetailDAO = DAOFactory.CreateCustomerReturnDetailDAO()
			Return dao.GetScalar(fields, MyBase.Transaction, filter, relations, groupByClause)
		End Function

		#End Region


		#Region "Custom Collection functionality"

		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Returns a new instance of the DAO object which is related to the Entity this collection is made for</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' A fresh DAO for each base-class operation.
			Return DAOFactory.CreateCustomerReturnDetailDAO()
		End Function


		''' <summary>Creates a Transaction object with the arguments specified.</summary>
		''' <param name="levelOfIsolation">The level of isolation for the transaction.</param>
		''' <param name="name">The name of the transaction.</param>
		''' <returns>Transaction instance</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Base-class transactions use the HelperClasses.Transaction type.
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		#End Region


	End Class
End Namespace
