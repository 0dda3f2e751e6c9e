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
	Public Class BenefitTypeCollection
		Inherits EntityCollectionBase(Of BenefitTypeEntity)
		
		#Region "Class Member Declarations"
		' __LLBLGENPRO_USER_CODE_REGION_START PrivateMembers
		' __LLBLGENPRO_USER_CODE_REGION_END
		#End Region

	
		#Region "Constructors"
		''' <summary>CTor</summary>
		Public Sub New()
			' The parameterless and list constructors fix the factory to BenefitTypeEntityFactory.
			MyBase.New(New BenefitTypeEntityFactory())
			
			' __LLBLGENPRO_USER_CODE_REGION_START Constructor1
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
	
		''' <summary>CTor</summary>
		''' <param name="initialContents">The initial contents of this collection.</param>
		Public Sub New(initialContents As IList(Of BenefitTypeEntity))
			MyBase.New(New BenefitTypeEntityFactory())

			' Entities are added in list order after the base is built with the factory.
			Me.AddRange(initialContents)

			' __LLBLGENPRO_USER_CODE_REGION_START Constructor2
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
	
		''' <summary>CTor</summary>
		''' <param name="entityFactoryToUse">The factory to use to create new entities.</param>
		Public Sub New(entityFactoryToUse As IEntityFactory)
			' Use this constructor to supply a different factory; no check is made on what it
			' creates.
			MyBase.New(entityFactoryToUse)

			' __LLBLGENPRO_USER_CODE_REGION_START Constructor5
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
	
		''' <summary>CTor for deserialization</summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The serialization context.</param>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			' Restores state through the base deserialization constructor.
			MyBase.New(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START Constructor6
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
		#End Region


		#Region "GetMultiManyToManyUsingCurrencyCollectionViaEmployeeBenefitsCalculation"
		''' <summary>Performs a GetMulti query, using a relation. The equal-amount related entities are specified in a filter which will be set as the IDao.SelectProjection property.</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeBenefitsCalculation(currencyInstance As IEntity) As Boolean
			' Defaults to the collection's MaxNumberOfItemsToReturn and SortClauses, with 0 for
			' both paging arguments.
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeBenefitsCalculation(currencyInstance, MaxNumberOfItemsToReturn, SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query, using a relation. The equal-amount related entities are specified in a filter which will be set as the IDao.SelectProjection property.</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeBenefitsCalculation(currencyInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeBenefitsCalculation(currencyInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>Performs a GetMulti query, using a relation. The equal-amount related entities are specified in a filter which will be set as the IDao.SelectProjection property.</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeBenefitsCalculation(currencyInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' currencyInstance is not checked for Nothing here; it is passed as is to the DAO.
			' Clearing happens before the fetch, so a fetch that throws still leaves the
			' collection emptied unless SuppressClearInGetMulti is set.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If

			' The False start is always overwritten; the result is whatever the DAO returns.
			Dim toReturn As Boolean = False
			Dim dao as BenefitTypeDAO = DAOFactory.CreateBenefitTypeDAO()

			' Runs in the collection's Transaction; the shorter overloads reach here with 0 for
			' pageNumber and pageSize.
			toReturn = dao.GetMultiUsingCurrencyCollectionViaEmployeeBenefitsCalculation(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, currencyInstance, pageNumber, pageSize)

			Return toReturn

		End Function

		''' <summary>Performs a GetMulti query, using a relation. The equal-amount related entities are specified in a filter which will be set as the IDao.SelectProjection property.</summary>
		Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeBenefitsCalculation(currencyInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses.
			Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeBenefitsCalculation(currencyInstance, MaxNumberOfItemsToReturn, SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query, using a relation. The equal-amount related entities are specified in a filter which will be set as the IDao.SelectProjection property.</summary>
		Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeBenefitsCalculation(currencyInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			' Only this prefetch variant is Overridable; overriding it does not change the paged
			' variant above, which calls the DAO directly.
			If not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim toReturn As Boolean = False
			Dim dao As BenefitTypeDAO = DAOFactory.CreateBenefitTypeDAO()

			' prefetchPathToUse goes to the DAO with the rest; this variant has no paging
			' arguments.
			toReturn = dao.GetMultiUsingCurrencyCollectionViaEmployeeBenefitsCalculation(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, currencyInstance, prefetchPathToUse)

			Return toReturn
		End Function
		#End Region

		#Region "GetMultiManyToManyUsingEmployeeCollectionViaEmployeeBenefitsCalculation"
		''' <summary>Performs a GetMulti query, using a relation. The equal-amount related entities are specified in a filter which will be set as the IDao.SelectProjection property.</summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeBenefitsCalculation(employeeInstance As IEntity) As Boolean
			' Defaults come from the collection's MaxNumberOfItemsToReturn and SortClauses, with
			' both page arguments 0.
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeBenefitsCalculation(employeeInstance, MaxNumberOfItemsToReturn, SortClauses, 0, 0)
		End Function

		''' <summary>Performs a GetMulti query, using a relation. The equal-amount related entities are specified in a filter which will be set as the IDao.SelectProjection property.</summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeBenefitsCalculation(employeeInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeBenefitsCalculation(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>Performs a GetMulti query, using a relation. The equal-amount related entities are specified in a filter which will be set as the IDao.SelectProjection property.</summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeBenefitsCalculation(employeeInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, pageNumber As Integer, pageSize As Integer) As Boolean
			' employeeInstance is passed to the DAO without a Nothing check. Clearing comes first,
			' so contents are gone even if the fetch then throws, unless SuppressClearInGetMulti
			' is set.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If

			Dim toReturn As Boolean = False
			Dim dao as BenefitTypeDAO = DAOFactory.CreateBenefitTypeDAO()

			' Same transaction and paging handling as the currency fetch above.
			toReturn = dao.GetMultiUsingEmployeeCollectionViaEmployeeBenefitsCalculation(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, pageNumber, pageSize)

			Return toReturn

		End Function

		''' <summary>Performs a GetMulti query, using a relation. The equal-amount related entities are specified in a filter which will be set as the IDao.SelectProjection property.</summary>
		Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeBenefitsCalculation(employeeInstance As IEntity, prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeBenefitsCalculation(employeeInstance, MaxNumberOfItemsToReturn, SortClauses, prefetchPathToUse)
		End Function

		''' <summary>Performs a GetMulti query, using a relation. The equal-amount related entities are specified in a filter which will be set as the IDao.SelectProjection property.</summary>
		Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeBenefitsCalculation(employeeInstance As IEntity, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression, prefetchPathToUse As IPrefetchPath) As Boolean
			' Overridable, unlike the paged variant, so subclasses that override this do not
			' affect paged employee fetches.
			If not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim toReturn As Boolean = False
			Dim dao As BenefitTypeDAO = DAOFactory.CreateBenefitTypeDAO()

			' There are no paging arguments on this route; maxNumberOfItemsToReturn is the bound
			' passed on.
			toReturn = dao.GetMultiUsingEmployeeCollectionViaEmployeeBenefitsCalculation(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, EntityFactoryToUse, employeeInstance, prefetchPathToUse)

			Return toReturn
		End Function
		#End Region


		#Region "GetMultiAsDataTable and resultset paging"
		''' <summary>Performs a GetMulti action which only returns a datatable</summary>
		''' <remarks>The datatable returned has to be disposed when not used anymore.</remarks>
		Public Overloads Shared Function GetMultiAsDataTable(selectFilter As IPredicate, maxNumberOfItemsToReturn As Int64, sortClauses As ISortExpression) As DataTable
			' No relations and 0 for both paging arguments.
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
			' Shared method, so no collection instance or Transaction exists here, and the DAO
			' call takes none.
			Dim dao As BenefitTypeDAO = DAOFactory.CreateBenefitTypeDAO()
			
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function
		
		#End Region

		#Region "GetScalar"
		''' <summary>Retrieves a scalar value using the aggregate defined in the FieldIndex on the fieldIndex'ed field</summary>
		''' <remarks>Usefull for executing scalar queries like "SELECT AVG(FieldX) FROM ...".</remarks>
		Public Function GetScalar(fieldIndex As BenefitTypeFieldIndex, aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value using the aggregate defined in the FieldIndex on the fieldIndex'ed field, ignoring null values in the calculation</summary>
		''' <remarks>Usefull for executing scalar queries like "SELECT AVG(FieldX) FROM ...".</remarks>
		Public Function GetScalar(fieldIndex As BenefitTypeFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		
		''' <summary>Retrieves a scalar value using the aggregate defined in the FieldIndex on the fieldIndex'ed field, ignoring null values in the calculation</summary>
		''' <remarks>Usefull for executing scalar queries like "SELECT AVG(FieldX) FROM ...".</remarks>
		Public Function GetScalar(fieldIndex As BenefitTypeFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate) As Object
			' Passes no relations and no group-by.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Retrieves a scalar value using the aggregate defined in the FieldIndex on the fieldIndex'ed field, ignoring null values in the calculation</summary>
		''' <remarks>Usefull for executing scalar queries like "SELECT AVG(FieldX) FROM ...".</remarks>
		Public Function GetScalar(fieldIndex As BenefitTypeFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, groupByClause As IGroupByCollection) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Retrieves a scalar value using the aggregate defined in the FieldIndex on the fieldIndex'ed field, ignoring null values in the calculation</summary>
		''' <remarks>Usefull for executing scalar queries like "SELECT AVG(FieldX) FROM ...".</remarks>
		Public Overridable Function GetScalar(fieldIndex As BenefitTypeFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
			' A single-field set, so exactly one column is aggregated.
			Dim fields As EntityFields = New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' An expression the created field already has is kept when expressionToExecute is
			' Nothing; any non-Nothing expression replaces it.
			if fields(0).ExpressionToApply is nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			end if 
			' AggregateFunction.None from the caller never clears an aggregate already on the
			' field. Example: a field carrying Count with None from the caller stays Count, while
			' Max from the caller makes it Max.
			if fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			end if 
			Dim dao As BenefitTypeDAO = DAOFactory.CreateBenefitTypeDAO()
			' Filter, relations and groupByClause go to the DAO unchanged, inside the collection's
			' Transaction.
			Return dao.GetScalar(fields, Transaction, Filter, relations, groupByClause)
		End Function
		#End Region

		#Region "Custom Collection Code"
		''' <summary>Creates a DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Base-class code gets a BenefitType DAO through this override.
			Return DAOFactory.CreateBenefitTypeDAO()
		End Function

		''' <summary>Creates a transaction instance</summary>
		Protected Overrides Function CreateTransaction(levelOfIsolation As IsolationLevel, name As String) As ITransaction
			' Isolation level and name are passed straight to this DAL's Transaction type.
			Return New Transaction(levelOfIsolation, name)
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START CustomCollectionCode
		' __LLBLGENPRO_USER_CODE_REGION_END
		#End Region
	End Class
End Namespace
