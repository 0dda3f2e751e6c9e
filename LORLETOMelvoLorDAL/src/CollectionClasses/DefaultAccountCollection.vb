Imports System
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving collections of DefaultAccountEntity objects</summary>
	<Serializable()> _
	Public Class DefaultAccountCollection
		Inherits EntityCollectionBase(Of DefaultAccountEntity)

		''' <summary>CTor, creates an empty collection</summary>
		Public Sub New()
			MyBase.New(new DefaultAccountEntityFactory())
		End Sub

		''' <summary>CTor, creates an empty collection and adds the entities in the list passed in.</summary>
		Public Sub New(ByVal initialContents As IList(Of DefaultAccountEntity))
			MyBase.New(new DefaultAccountEntityFactory())
			Me.AddRange(initialContents)
		End Sub

		''' <summary>CTor, creates an empty collection using the passed in IEntityFactory. </summary>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>CTor, for serialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "Custom Methods"


        ''' <summary>Retrieves in this DefaultAccountCollection all DefaultAccountEntity objects to which the two entity instances passed are related via their 1:n relation. Under the hood this method will determine by inspection which entity is the Pk and which the Fk entity so the correct filter and relation set is used. If both entities are not in an Pk-Fk relationship, an exception is thrown.</summary>
		''' <param name="accountInstance">Pk side of relation to Fk.Account_ to use as the related entity.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity) As Boolean
			Return GetMultiManyToOne(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Retrieves in this DefaultAccountCollection all DefaultAccountEntity objects to which the two entity instances passed are related via their 1:n relation. Under the hood this method will determine by inspection which entity is the Pk and which the Fk entity so the correct filter and relation set is used. If both entities are not in an Pk-Fk relationship, an exception is thrown.</summary>
		''' <param name="accountInstance">Pk side of relation to Fk.Account_ to use as the related entity.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			Return GetMultiManyToOne(accountInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function

		''' <summary>Retrieves in this DefaultAccountCollection all DefaultAccountEntity objects to which the two entity instances passed are related via their 1:n relation. Under the hood this method will determine by inspection which entity is the Pk and which the Fk entity so the correct filter and relation set is used. If both entities are not in an Pk-Fk relationship, an exception is thrown.</summary>
		''' <param name="accountInstance">Pk side of relation to Fk.Account_ to use as the related entity.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order. The order in the sort statements in the collection are produces ORDER BY A, B, C. Specify an empty sortExpression to leave the resultset unsorted.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			Return GetMultiManyToOne(accountInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>Retrieves in this DefaultAccountCollection all DefaultAccountEntity objects to which the two entity instances passed are related via their 1:n relation. Under the hood this method will determine by inspection which entity is the Pk and which the Fk entity so the correct filter and relation set is used. If both entities are not in an Pk-Fk relationship, an exception is thrown.</summary>
		''' <param name="accountInstance">Pk side of relation to Fk.Account_ to use as the related entity.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="Filter">Extra filter to limit the resultset.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order. The order in the sort statements in the collection are produces ORDER BY A, B, C. Specify an empty sortExpression to leave the resultset unsorted.</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToOne(ByVal accountInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim useValue As Boolean = False
			useValue = useValue Or (Not accountInstance Is Nothing)

			If (Not useValue) Then
				Return MyBase.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If

			If (Not Me.SuppressClearInGetMulti) Then
				MyBase.Clear()
			End If

			Dim dao As DefaultAccountDAO = DAOFactory.CreateDefaultAccountDAO()
			Return dao.GetMulti(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, accountInstance, pageNumber, pageSize)
		End Function


		''' <summary>Deletes all entities of from the datasource, which are related to the passed in Entity, which doesn't have to be a PK entity. It uses a dynamically created predicate to delete the specified related entities directly in the persistent storage.</summary>
		''' <param name="accountInstance">In the 1:n relation between Account and DefaultAccount the PK is Account. As currently a Account instance is passed, related DefaultAccount entities will be deleted which are related to that instance.</param>
		''' <returns>Nr of deleted entities</returns>
    	Public Function DeleteMultiManyToOne(ByVal accountInstance As IEntity) As Integer
    		Dim toReturn As Integer = 0
    		Dim dao As DefaultAccountDAO = DAOFactory.CreateDefaultAccountDAO()
    		toReturn = dao.DeleteMulti(Transaction, accountInstance)
    		Return toReturn
    	End Function


        ''' <summary>Updates in this DefaultAccountCollection all Fk fields into the value of the Fk fields in the passed in entity instance in the parameter list. Under the hood this method will determine by inspection which entity is the Pk and which the Fk entity so the correct field mapping is used. If both entities are not in an Pk-Fk relationship an exception is thrown. By passing a bucket class with the defined filter, it's possible to only update a subset directly in the persistent storage.</summary>
        ''' <param name="accountInstance">Pk side of relation to Fk.Account_ to use to update related entity references to.</param>
        ''' <param name="entityWithNewValues">DefaultAccountEntity instance holding new value(s) for the fields of all entities to update.</param>
        ''' <returns>Nr of updated entities</returns>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As DefaultAccountEntity, ByVal accountInstance As IEntity) As Integer
			Dim dao As DefaultAccountDAO = DAOFactory.CreateDefaultAccountDAO()
			Return dao.UpdateMulti(entityWithNewValues, Transaction, accountInstance)
		End Function


		''' <summary>Retrieves Entity rows in a datatable which match the specified filter. It will always create a new connection to the database.</summary>
		''' <param name="selectFilter">A predicate or predicate expression which should be used as filter for the entities to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <returns>DataTable with the rows requested.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Retrieves Entity rows in a datatable which match the specified filter. It will always create a new connection to the database.</summary>
		''' <param name="selectFilter">A predicate or predicate expression which should be used as filter for the entities to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="relations">The set of relations to walk to construct the total query.</param>
		''' <returns>DataTable with the rows requested.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Retrieves Entity rows in a datatable which match the specified filter. It will always create a new connection to the database.</summary>
		''' <param name="selectFilter">A predicate or predicate expression which should be used as filter for the entities to retrieve.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting order.</param>
		''' <param name="relations">The set of relations to walk to construct the total query.</param>
		''' <param name="pageNumber">The page to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>DataTable with the rows requested.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Dim dao As DefaultAccountDAO = DAOFactory.CreateDefaultAccountDAO()
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Gets a scalar value, calculated with the aggregate. The field index specified is the field the aggregate is applied on.</summary>
		''' <param name="fieldIndex">Field index of field to which to apply the aggregate function and expression.</param>
		''' <param name="aggregateToApply">Aggregate function to apply.</param>
		''' <returns>the scalar value requested</returns>
		Public Function GetScalar(ByVal fieldIndex As DefaultAccountFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate and expression specified. The field index specified is the field the expression and aggregate are applied on.</summary>
		''' <param name="fieldIndex">Field index of field to which to apply the aggregate function and expression.</param>
		''' <param name="expressionToExecute">The expression to execute. Can be Nothing.</param>
		''' <param name="aggregateToApply">Aggregate function to apply.</param>
		''' <returns>the scalar value requested</returns>
		Public Function GetScalar(ByVal fieldIndex As DefaultAccountFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate and expression specified. The field index specified is the field the expression and aggregate are applied on.</summary>
		''' <param name="fieldIndex">Field index of field to which to apply the aggregate function and expression.</param>
		''' <param name="expressionToExecute">The expression to execute. Can be Nothing.</param>
		''' <param name="aggregateToApply">Aggregate function to apply.</param>
		''' <param name="Filter">The filter to apply to retrieve the scalar.</param>
		''' <returns>the scalar value requested</returns>
		Public Function GetScalar(ByVal fieldIndex As DefaultAccountFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate and expression specified. The field index specified is the field the expression and aggregate are applied on.</summary>
		''' <param name="fieldIndex">Field index of field to which to apply the aggregate function and expression.</param>
		''' <param name="expressionToExecute">The expression to execute. Can be Nothing.</param>
		''' <param name="aggregateToApply">Aggregate function to apply.</param>
		''' <param name="Filter">The filter to apply to retrieve the scalar.</param>
		''' <param name="groupByClause">The groupby clause to apply to retrieve the scalar.</param>
		''' <returns>the scalar value requested</returns>
		Public Function GetScalar(ByVal fieldIndex As DefaultAccountFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Gets a scalar value, calculated with the aggregate and expression specified. The field index specified is the field the expression and aggregate are applied on.</summary>
		''' <param name="fieldIndex">Field index of field to which to apply the aggregate function and expression.</param>
		''' <param name="expressionToExecute">The expression to execute. Can be Nothing.</param>
		''' <param name="aggregateToApply">Aggregate function to apply.</param>
		''' <param name="Filter">The filter to apply to retrieve the scalar.</param>
		''' <param name="relations">The relations to walk.</param>
		''' <param name="groupByClause">The groupby clause to apply to retrieve the scalar.</param>
		''' <returns>the scalar value requested</returns>
		Public Overridable Function GetScalar(ByVal fieldIndex As DefaultAccountFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			Dim fields As New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			If (fields(0).ExpressionToApply Is Nothing) OrElse (Not expressionToExecute Is Nothing) Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			If (fields(0).AggregateFunctionToApply = AggregateFunction.None) OrElse (aggregateToApply <> AggregateFunction.None) Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As DefaultAccountDAO = DAOFactory.CreateDefaultAccountDAO()
			Return dao.GetScalar(fields, Transaction, Filter, relations, groupByClause)
		End Function

		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateDefaultAccountDAO()
		End Function

		''' <summary>Creates a New Transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

#End Region

#Region "Custom Methods, to override"


#End Region

#Region "Included code"

#End Region

	End Class
End Namespace
