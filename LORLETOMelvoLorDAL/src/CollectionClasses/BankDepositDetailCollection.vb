Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Runtime.Serialization

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace CollectionClasses
	' __LLBLGENPRO_USER_CODE_REGION_START AdditionalNamespaces
	' __LLBLGENPRO_USER_CODE_REGION_END
    <Serializable()> _
	Public Class BankDepositDetailCollection
		Inherits EntityCollectionBase(Of BankDepositDetailEntity)
		
		#Region "Class Member Declarations"
		' __LLBLGENPRO_USER_CODE_REGION_START PrivateMembers
		' __LLBLGENPRO_USER_CODE_REGION_END
		#End Region

	
		#Region "Constructors"
		''' <summary>CTor</summary>
		Public Sub New()
			' The shorter constructors always use a BankDepositDetailEntityFactory.
			MyBase.New(New BankDepositDetailEntityFactory())
			
			' __LLBLGENPRO_USER_CODE_REGION_START Constructor1
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
	
		''' <summary>CTor</summary>
		''' <param name="initialContents">The initial contents of this collection.</param>
		Public Sub New(initialContents As IList(Of BankDepositDetailEntity))
			MyBase.New(New BankDepositDetailEntityFactory())

			' The given entities are added after the factory is set, in list order.
			Me.AddRange(initialContents)

			' __LLBLGENPRO_USER_CODE_REGION_START Constructor2
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
	
		''' <summary>CTor</summary>
		''' <param name="entityFactoryToUse">The factory to use to create new entities.</param>
		Public Sub New(entityFactoryToUse As IEntityFactory)
			' Any IEntityFactory is accepted here; this constructor does not check what type it
			' produces.
			MyBase.New(entityFactoryToUse)

			' __LLBLGENPRO_USER_CODE_REGION_START Constructor5
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
	
		''' <summary>CTor for deserialization</summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The serialization context.</param>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START Constructor6
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
		#End Region


		#Region "GetMultiManyToOne"
		''' <summary>Performs a GetMulti query, using a relation.</summary>
		Public Function GetMultiManyToOne(bankDepositInstance As IEntity, paymentTypeInstance As IEntity) As Boolean
			' Falls back to the collection's own MaxNumberOfItemsToReturn and SortClauses, with no
			' extra filter.
			Return GetMultiManyToOne(bankDepositInstance, paymentTypeInstance, MaxNumberOfItemsToReturn, SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query, using a relation.</summary>
		Public Function GetMultiManyToOne(bankDepositInstance As IEntity, paymentTypeInstance As IEntity, Filter As IPredicateExpression) As Boolean
			Return GetMultiManyToOne(bankDepositInstance, paymentTypeInstance, MaxNumberOfItemsToReturn, SortClauses, Filter, 0, 0)
		End Function
		
		''' <summary>Performs a GetMulti query, using a relation.</summary>
		Public Function GetMultiManyToOne(bankDepositInstance As IEntity, paymentTypeInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, Filter As IPredicateExpression) As Boolean
			Return GetMultiManyToOne(bankDepositInstance, paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query, using a relation.</summary>
		Public Overridable Function GetMultiManyToOne(bankDepositInstance As IEntity, paymentTypeInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, Filter As IPredicateExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim toReturn As Boolean = False
			' Either related entity alone is enough to take the relation path, and a Nothing one
			' is still passed to the DAO alongside the other.
			toReturn = toReturn Or (Not bankDepositInstance Is Nothing)
			toReturn = toReturn Or (Not paymentTypeInstance Is Nothing)
			
			' With both related entities Nothing there is nothing to relate on, so this becomes a
			' plain filtered GetMulti and the Clear below is not run on this path.
			If Not toReturn Then
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			
			' When SuppressClearInGetMulti is set, fetched entities are added to whatever the
			' collection already holds instead of replacing it.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim dao As BankDepositDetailDAO = DAOFactory.CreateBankDepositDetailDAO()

			' The fetch runs in the collection's Transaction and builds entities with
			' EntityFactoryToUse. The shorter overloads reach here with 0 for both pageNumber and
			' pageSize.
			Return dao.GetMulti(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, Filter, bankDepositInstance, paymentTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Performs a delete of a set of entities in a single db roundtrip, using 
		''' filter values extracted from the specified related entities.</summary>
		''' <returns>The amount of entities affected on the persistent storage</returns>
		Public Function DeleteMultiManyToOne(bankDepositInstance As IEntity, paymentTypeInstance As IEntity) As Integer
			Dim dao As BankDepositDetailDAO = DAOFactory.CreateBankDepositDetailDAO()
			
			' Neither instance is checked for Nothing here; both go straight to the DAO. Entities
			' already loaded into this collection are left in it.
			Return dao.DeleteMulti(Transaction, bankDepositInstance, paymentTypeInstance)
		End Function
		
		''' <summary>Performs a bulk Update of a set of entities in a single db roundtrip, using 
		''' filter values extracted from the specified related entities.</summary>
		''' <returns>The amount of entities affected on the persistent storage</returns>
		Public Function UpdateMultiManyToOne(entityWithNewValues As BankDepositDetailEntity, bankDepositInstance As IEntity, paymentTypeInstance As IEntity) As Integer
			Dim dao As BankDepositDetailDAO = DAOFactory.CreateBankDepositDetailDAO()
			
			' Only the database rows change; entities held in this collection keep their old
			' values until fetched again.
			Return dao.UpdateMulti(entityWithNewValues, Transaction, bankDepositInstance, paymentTypeInstance)
		End Function

		#End Region


		#Region "GetMultiAsDataTable and resultset paging"
		''' <summary>Performs a GetMulti action which only returns a datatable</summary>
		''' <remarks>The datatable returned has to be disposed when not used anymore.</remarks>
		Public Overloads Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As DataTable
			' Passes no relations and 0 for both paging arguments.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function
		
		''' <summary>Performs a GetMulti action which only returns a datatable</summary>
		''' <remarks>The datatable returned has to be disposed when not used anymore.</remarks>
		Public Overloads Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, relations As IRelationCollection) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function
		
		''' <summary>Performs a GetMulti action which only returns a datatable</summary>
		''' <remarks>The datatable returned has to be disposed when not used anymore.</remarks>
		Public Overloads Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' Shared method, so no collection instance or Transaction is involved, and the DAO
			' call below receives none.
			Dim dao As BankDepositDetailDAO = DAOFactory.CreateBankDepositDetailDAO()
			
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		
		#End Region

		#Region "GetScalar"
		''' <summary>Retrieves a scalar value using the aggregate defined in the FieldIndex on the fieldIndex'ed field</summary>
		''' <remarks>Usefull for executing scalar queries like "SELECT AVG(FieldX) FROM ...".</remarks>
		Public Function GetScalar(fieldIndex As BankDepositDetailFieldIndex, aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value using the aggregate defined in the FieldIndex on the fieldIndex'ed field, ignoring null values in the calculation</summary>
		''' <remarks>Usefull for executing scalar queries like "SELECT AVG(FieldX) FROM ...".</remarks>
		Public Function GetScalar(fieldIndex As BankDepositDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		
		''' <summary>Retrieves a scalar value using the aggregate defined in the FieldIndex on the fieldIndex'ed field, ignoring null values in the calculation</summary>
		''' <remarks>Usefull for executing scalar queries like "SELECT AVG(FieldX) FROM ...".</remarks>
		Public Function GetScalar(fieldIndex As BankDepositDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value using the aggregate defined in the FieldIndex on the fieldIndex'ed field, ignoring null values in the calculation</summary>
		''' <remarks>Usefull for executing scalar queries like "SELECT AVG(FieldX) FROM ...".</remarks>
		Public Function GetScalar(fieldIndex As BankDepositDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, groupByClause As IGroupByCollection) As Object
			' Same as the full overload with relations set to Nothing.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Retrieves a scalar value using the aggregate defined in the FieldIndex on the fieldIndex'ed field, ignoring null values in the calculation</summary>
		''' <remarks>Usefull for executing scalar queries like "SELECT AVG(FieldX) FROM ...".</remarks>
		Public Overridable Function GetScalar(fieldIndex As BankDepositDetailFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
			' Exactly one field is selected, so the query yields a single column to aggregate.
			Dim fields As EntityFields = New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' The caller's expression replaces the field's only when one is given or the field has
			' none, so passing Nothing keeps an expression the created field already carries.
			if fields(0).ExpressionToApply is nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			end if 
			' The caller's aggregate wins unless it is None and the field already carries one.
			' Example: a field set to Sum with None from the caller stays Sum, while Avg from the
			' caller makes it Avg.
			if fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			end if 
			Dim dao As BankDepositDetailDAO = DAOFactory.CreateBankDepositDetailDAO()
			Return dao.GetScalar(fields, Transaction, Filter, relations, groupByClause)
		End Function
		#End Region

		#Region "Custom Collection Code"
		''' <summary>Creates a DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Base-class code that needs a DAO gets the BankDepositDetail one through this
			' override.
			Return DAOFactory.CreateBankDepositDetailDAO()
		End Function

		''' <summary>Creates a transaction instance</summary>
		Protected Overrides Function CreateTransaction(levelOfIsolation As IsolationLevel, name As String) As ITransaction
			' Transactions started through the base class use this DAL's Transaction type at the
			' requested isolation level.
			Return New Transaction(levelOfIsolation, name)
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START CustomCollectionCode
		' __LLBLGENPRO_USER_CODE_REGION_END
		#End Region
	End Class
End Namespace
