' Holds customer sale detail entities and loads, deletes, updates and aggregates them through a
' CustomerSaleDetailDAO created by DAOFactory on each call. Rows are selected by a related
' customer sale and/or inventory item instance, by a predicate, or returned as a DataTable.
' Overloads fill in defaults from the collection's MaxNumberOfItemsToReturn and SortClauses and
' funnel into one Overridable method per group. Instance methods use the collection's Transaction;
' the Shared DataTable methods pass none.
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports SD.LLBLGen.Pro.DQE.Access

Namespace CollectionClasses
	''' <summary>Collection for storing entities of the type 'CustomerSaleDetailEntity'</summary>
	<Serializable()> _
	Public Class CustomerSaleDetailCollection
		Inherits EntityCollectionBase(Of CustomerSaleDetailEntity)

#Region "Statics"
#End Region

#Region "Class Constructors"
#Region "Default Constructor"

		''' <summary>CTor</summary>
		Public Sub New()
			' Binds the collection to the customer sale detail factory, which later reaches the
			' DAO through EntityFactoryToUse.
			MyBase.New(New CustomerSaleDetailEntityFactory())
		End Sub

#End Region

#Region "Constructors for ADO.NET integration (Dataset / Datatable)"

		''' <summary>CTor</summary>
		Public Sub New(initialContents As IList(Of CustomerSaleDetailEntity))
			' The default constructor runs first so the factory is in place before the initial
			' items are added.
			Me.New()
			Me.AddRange(initialContents)
		End Sub

#End Region

#Region "Constructors with a custom IEntityFactory"

		''' <summary>CTor. Uses the custom factory passed in.</summary>
		Public Sub New(entityFactoryToUse As IEntityFactory)
			' A custom factory given here replaces the default one for the DAO fetches below.
			MyBase.New(entityFactoryToUse)
		End Sub

#End Region

#Region "ISerializable Constructor"

		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			' Used when deserializing; the base class restores the collection state.
			MyBase.New(info, context)
		End Sub

#End Region
#End Region

		Public Function GetMultiManyToOne(ByVal customerSaleInstance As IEntity, ByVal inventoryItemInstance As IEntity) As Boolean
			' Shortest form: collection limit and sort, no filter, and 0 for both page arguments.
			Return GetMultiManyToOne(customerSaleInstance, inventoryItemInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function

		Public Function GetMultiManyToOne(ByVal customerSaleInstance As IEntity, ByVal inventoryItemInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			Return GetMultiManyToOne(customerSaleInstance, inventoryItemInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function

		Public Function GetMultiManyToOne(ByVal customerSaleInstance As IEntity, ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			Return GetMultiManyToOne(customerSaleInstance, inventoryItemInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		Public Overridable Function GetMultiManyToOne(ByVal customerSaleInstance As IEntity, ByVal inventoryItemInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
			' Becomes True when either related instance is non-Nothing. For example, only
			' inventoryItemInstance set gives True, while both Nothing gives False.
			Dim doesResultMatchFilter As Boolean = False
			doesResultMatchFilter = doesResultMatchFilter OrElse (Not customerSaleInstance Is Nothing)
			doesResultMatchFilter = doesResultMatchFilter OrElse (Not inventoryItemInstance Is Nothing)
			If Not doesResultMatchFilter Then
				' With neither instance given, this falls back to the base GetMulti on Filter
				' alone, with no relations, and keeps the paging arguments.
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' Clearing is skipped when SuppressClearInGetMulti is set. The DAO receives this
			' collection itself as the fetch target.
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As CustomerSaleDetailDAO = DAOFactory.CreateCustomerSaleDetailDAO()
			' Both instances go to the DAO even when one of them is Nothing.
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, customerSaleInstance, inventoryItemInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Runs directly against the store in the collection's Transaction without touching the
		''' held items. It returns the DAO's Integer result.
		''' </summary>
		Public Function DeleteMultiManyToOne(ByVal customerSaleInstance As IEntity, ByVal inventoryItemInstance As IEntity) As Integer
			Dim dao As CustomerSaleDetailDAO = DAOFactory.CreateCustomerSaleDetailDAO()
			Return dao.DeleteMulti(Me.Transaction, customerSaleInstance, inventoryItemInstance)
		End Function


		''' <summary>
		''' entityWithNewValues carries the values to write. The collection's own items are not
		''' changed.
		''' </summary>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As CustomerSaleDetailEntity, ByVal customerSaleInstance As IEntity, ByVal inventoryItemInstance As IEntity) As Integer
			Dim dao As CustomerSaleDetailDAO = DAOFactory.CreateCustomerSaleDetailDAO()
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, customerSaleInstance, inventoryItemInstance)
		End Function

		''' <summary>
		''' Shared: no relations, no transaction, and 0 for both page arguments.
		''' </summary>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function


		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function


		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Int32, ByVal pageSize As Int32) As DataTable
			Dim dao As CustomerSaleDetailDAO = DAOFactory.CreateCustomerSaleDetailDAO()
			' The DAO takes limit and sort before the filter, so the argument order differs from
			' this method's own signature.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Aggregates one field with no expression, filter, relations or grouping.
		''' </summary>
		Public Function GetScalar(fieldIndex As CustomerSaleDetailFieldIndex, aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		Public Function GetScalar(fieldIndex As CustomerSaleDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		Public Function GetScalar(fieldIndex As CustomerSaleDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		Public Function GetScalar(fieldIndex As CustomerSaleDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, groupByClause As IGroupByCollection) As Object
			' The relations argument is passed as Nothing here; only the full overload passes it
			' through.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		Public Overridable Function GetScalar(fieldIndex As CustomerSaleDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
			' A single-field set makes the DAO return one scalar value.
			Dim fields As IEntityFields = New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' An existing field expression is kept when expressionToExecute is Nothing and is
			' replaced otherwise.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' An aggregate already on the field is kept when 0 is passed; any nonzero value
			' replaces it.
			If fields(0).AggregateFunctionToApply = 0 OrElse aggregateToApply <> 0 Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As CustomerSaleDetailDAO = DAOFactory.CreateCustomerSaleDetailDAO()
			Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function

		''' <summary>Creates the DAO instance to use</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Called by the base class to get its DAO for this entity type.
			Return DAOFactory.CreateCustomerSaleDetailDAO()
		End Function

		''' <summary>Creates a new transaction object</summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Called by the base class to create the collection's transaction with the given
			' isolation level and name.
			Return New Transaction(levelOfIsolation, name)
		End Function

#Region "Custom CollectionClass Code"
#End Region

#Region "Included Code"

#End Region

	End Class
End Namespace
