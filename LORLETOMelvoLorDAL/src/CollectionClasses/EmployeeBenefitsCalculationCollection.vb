Imports System.Collections.ObjectModel

Imports System.Runtime.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses


Namespace CollectionClasses

	''' <summary>Collection class for storing and retrieving a collection of <see cref="EmployeeBenefitsCalculationEntity"/> instances</summary>
	<Serializable()> _
	Public Class EmployeeBenefitsCalculationCollection
		Inherits EntityCollectionBase(Of EmployeeBenefitsCalculationEntity)
		#Region "Class Member Declarations"
		
		#End Region

		''' <summary> CTor.</summary>
		Public Sub New()
			MyBase.New(New EmployeeBenefitsCalculationEntityFactory())
		End Sub
		
		''' <summary> CTor</summary>
		''' <param name="initialContents">The initial elements of the collection.</param>
		Public Sub New(ByVal initialContents As IList(Of EmployeeBenefitsCalculationEntity))
			MyBase.New(New EmployeeBenefitsCalculationEntityFactory())
			' The factory is set first so entities added here sit in a collection that can already
			' create new instances.
			Me.AddRange(initialContents)
		End Sub
		
		''' <summary> CTor</summary>
		''' <param name="entityFactoryToUse">The factory to use to create new entity instances which are added to the collection.</param>
		Public Sub New(entityFactoryToUse As IEntityFactory)
			' The given factory, not the default one, creates the entities added during fetches.
			MyBase.New(entityFactoryToUse)
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
		End Sub


		#Region "Custom Collection Code"
		
		#End Region

		#Region "Custom Methods"
		
		''' <summary>Gets multiple LORLETO.MelvoLor entities, based on the specified relations.</summary>
		Public Overloads Function GetMultiManyToOne(ByVal benefitTypeInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity) As Boolean
			' Uses the collection's own item limit and sort clauses with no extra filter. Passing
			' 0 for both page values requests no paging.
			Return Me.GetMultiManyToOne(benefitTypeInstance, currencyInstance, employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Gets multiple LORLETO.MelvoLor entities, based on the specified relations and filter</summary>
		Public Overloads Function GetMultiManyToOne(ByVal benefitTypeInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			Return Me.GetMultiManyToOne(benefitTypeInstance, currencyInstance, employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
		End Function

		''' <summary>Gets multiple LORLETO.MelvoLor entities, based on the specified relations and paging and filter parameters</summary>
		Public Overloads Function GetMultiManyToOne(ByVal benefitTypeInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			' The caller's limit, sort and filter are kept, and both page values are 0 so no page
			' is selected.
			Return Me.GetMultiManyToOne(benefitTypeInstance, currencyInstance, employeeInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>Gets multiple LORLETO.MelvoLor entities, based on the specified relations and paging and filter parameters</summary>
		Public Overridable Overloads Function GetMultiManyToOne(ByVal benefitTypeInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim dao As EmployeeBenefitsCalculationDAO

			' This flag becomes True when at least one of the three related entities is given.
			' When all three are Nothing there is nothing to relate on.
			Dim refetchOnLinkError As Boolean = False
			refetchOnLinkError = refetchOnLinkError Or Not benefitTypeInstance Is Nothing
			refetchOnLinkError = refetchOnLinkError Or Not currencyInstance Is Nothing
			refetchOnLinkError = refetchOnLinkError Or Not employeeInstance Is Nothing


			If (Not refetchOnLinkError) Then
				' With no related entity, fall back to the plain filtered fetch with no relations,
				' keeping the caller's filter, limit, sort and paging.
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If

			' The collection is cleared only when SuppressClearInGetMulti is off. With it on,
			' entities already held are not removed before this fetch fills the collection.
			If Not MyBase.SuppressClearInGetMulti Then
				Me.Clear()
			End If

			dao = DAOFactory.CreateEmployeeBenefitsCalculationDAO()
			' Runs in the collection's current transaction, and Me is passed as the target the DAO
			' fills.
			Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, benefitTypeInstance, currencyInstance, employeeInstance, pageNumber, pageSize)
		End Function

		
		''' <summary>Deletes entities, matching the filter specified, related to the entities specified by the passed in entities</summary>
		Public Function DeleteMultiManyToOne(ByVal benefitTypeInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity) As Integer
			Dim dao As EmployeeBenefitsCalculationDAO = DAOFactory.CreateEmployeeBenefitsCalculationDAO()
			' Works on the persistent storage in the collection's transaction and returns the
			' count the DAO reports. The collection itself is not passed, so entities it holds are
			' not removed.
			Return dao.DeleteMulti(MyBase.Transaction, benefitTypeInstance, currencyInstance, employeeInstance)
		End Function

		''' <summary>Updates entities that are related to the passed in entities and match the passed in filter, directly in the persistent storage, not in the passed in entities</summary>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As EmployeeBenefitsCalculationEntity, ByVal benefitTypeInstance As IEntity, ByVal currencyInstance As IEntity, ByVal employeeInstance As IEntity) As Integer
			Dim dao As EmployeeBenefitsCalculationDAO = DAOFactory.CreateEmployeeBenefitsCalculationDAO()
			' The new values come from entityWithNewValues and go straight to storage. Entities
			' already in this collection are not passed and keep their old values.
			Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, benefitTypeInstance, currencyInstance, employeeInstance)
		End Function

		''' <summary>Gets a datatable as a filtered projection of EmployeeBenefitsCalculation entities, using the filter specified.</summary>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression) As DataTable
			Return EmployeeBenefitsCalculationCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Gets a datatable as a filtered projection of EmployeeBenefitsCalculation entities, using the filter specified.</summary>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			Return EmployeeBenefitsCalculationCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Gets a datatable as a filtered projection of EmployeeBenefitsCalculation entities, using the filter specified.</summary>
		Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Dim dao As EmployeeBenefitsCalculationDAO = DAOFactory.CreateEmployeeBenefitsCalculationDAO()
			' Shared, so no collection instance or transaction is involved. The DAO is given none.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Calculates a scalar value on the fieldIndex field, using the aggregate to apply specified.</summary>
		Public Overloads Function GetScalar(ByVal fieldIndex As EmployeeBenefitsCalculationFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' Nothing for the expression keeps the field's own expression, and Nothing for filter,
			' relations and grouping applies none of them.
			Return Me.GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Calculates a scalar value on the fieldIndex field, using the expression and aggregate to apply specified.</summary>
		Public Overloads Function GetScalar(ByVal fieldIndex As EmployeeBenefitsCalculationFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Calculates a scalar value on the fieldIndex field, using the expression, aggregate and filter specified.</summary>
		Public Overloads Function GetScalar(ByVal fieldIndex As EmployeeBenefitsCalculationFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		''' <summary>Calculates a scalar value on the fieldIndex field, using the expression, aggregate, filter and group by clause specified.</summary>
		Public Overloads Function GetScalar(ByVal fieldIndex As EmployeeBenefitsCalculationFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		''' <summary>Calculates a scalar value on the fieldIndex field, using the expression, aggregate, filter, relations and group by clause specified.</summary>
		Public Overridable Overloads Function GetScalar(ByVal fieldIndex As EmployeeBenefitsCalculationFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			Dim dao As EmployeeBenefitsCalculationDAO
			' The scalar is computed over exactly one field, so a one-slot field set is built from
			' the index.
			Dim fields As EntityFields = New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' Overwrite the field's expression only when it has none or the caller supplies one,
			' so passing Nothing keeps an expression the field already carries instead of wiping
			' it.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' Same rule for the aggregate: AggregateFunction.None from the caller leaves any
			' aggregate preset on the field in place, while any other value replaces it.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			dao = DAOFactory.CreateEmployeeBenefitsCalculationDAO()
			Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
		End Function
		#End Region

		#Region "Custom DAO retrieval"
		
		#End Region

		#Region "Included Code"
		
		#End Region

		#Region "ICollection Override methods"
		
		#End Region
		
		#Region "CreateFactory related code"

		''' <summary>Creates a new DAO instance so code which is in the base collection can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Lets code in the base collection reach the DAO specific to this entity.
			Return DAOFactory.CreateEmployeeBenefitsCalculationDAO()
		End Function

		''' <summary>Creates a new transaction object</summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function
		#End Region

	End Class
End Namespace
