Imports System
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace CollectionClasses
	''' <summary>Collection class which holds instances of type Entity, mapped to the table: 'EmployeePaymentVoucher'. <br/><br/></summary>
	<Serializable()> _
	Public Class EmployeePaymentVoucherCollection
		Inherits EntityCollectionBase(Of EmployeePaymentVoucherEntity)
#Region "Class Member Declarations"
#End Region

		''' <summary>CTor. Constructs a collection capable of storing 'EmployeePaymentVoucherEntity' instances.</summary>
		Public Sub New()
			' Vouchers fetched into this collection are created by this factory.
			MyBase.New(New EmployeePaymentVoucherEntityFactory())
		End Sub

		''' <summary>CTor. Constructs a collection capable of storing 'EmployeePaymentVoucherEntity' instances.</summary>
		Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of EmployeePaymentVoucherEntity))
			' The collection is built with the voucher factory before AddRange runs, so the
			' initial contents are added to a collection that already has its factory set.
			MyBase.New(New EmployeePaymentVoucherEntityFactory())
			Me.AddRange(initialContents)
		End Sub

		''' <summary>CTor. Constructs a collection capable of storing 'EmployeePaymentVoucherEntity' instances. Empty collection.</summary>
		Public Sub New(ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			' Fetches through GetMultiManyToOne hand this factory to the DAO as
			' EntityFactoryToUse. It therefore decides the type of the entities created.
			MyBase.new(entityFactoryToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="info">Serialization info</param>
		''' <param name="context">Serialization context</param>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
			' This is needed for the Serializable attribute to work: deserialization calls this
			' constructor, and the base restores the contents from info.
			MyBase.New(info, context)
		End Sub


#Region "Custom Collection Code"
		''' <summary>Gets a filtered list of entity instances of type 'EmployeePaymentVoucherEntity which are related to the input entity instances as instructed by relationsToWalk.
		''' </summary>
		''' <param name="accountChequeInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="bankAccountInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="cashAccountInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="currencyInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="employeeInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="employeePurposeInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="paymentTypeInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			' This takes the limit and sort from the collection's own MaxNumberOfItemsToReturn and
			' SortClauses. It passes Nothing as the filter and 0 for both page number and page
			' size, so any paging has to go through the full overload.
			Return GetMultiManyToOne(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeePurposeInstance, paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Gets a filtered list of entity instances of type 'EmployeePaymentVoucherEntity which are related to the input entity instances as instructed by relationsToWalk.
		''' </summary>
		''' <param name="accountChequeInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="bankAccountInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="cashAccountInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="currencyInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="employeeInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="employeePurposeInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="paymentTypeInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="Filter">Predicate to filter the retrieval on</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
			' This is the same as the overload without Filter, except that Filter is passed
			' through. The limit and sort still come from the collection's properties.
			Return GetMultiManyToOne(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeePurposeInstance, paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function

		''' <summary>Gets a filtered list of entity instances of type 'EmployeePaymentVoucherEntity which are related to the input entity instances as instructed by relationsToWalk.
		''' </summary>
		''' <param name="accountChequeInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="bankAccountInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="cashAccountInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="currencyInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="employeeInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="employeePurposeInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="paymentTypeInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the filtered result</param>
		''' <param name="Filter">Predicate to filter the retrieval on</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMultiManyToOne(ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
			' The caller's limit and sort replace the collection's defaults here. Page number and
			' page size stay 0.
			Return GetMultiManyToOne(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeePurposeInstance, paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		''' <summary>Gets a filtered list of entity instances of type 'EmployeePaymentVoucherEntity which are related to the input entity instances as instructed by relationsToWalk.
		''' </summary>
		''' <param name="accountChequeInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="bankAccountInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="cashAccountInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="currencyInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="employeeInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="employeePurposeInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="paymentTypeInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the filtered result</param>
		''' <param name="Filter">Predicate to filter the retrieval on</param>
		''' <param name="pageNumber">The page number to retrieve</param>
		''' <param name="pageSize">The page size of the page to retrieve</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overridable Function GetMultiManyToOne(ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' checkForNull ends True as soon as any one of the seven related instances is given.
			' Its name reads the other way round, so go by the value: False means every instance
			' is Nothing.
			Dim checkForNull As Boolean = False
			checkForNull = checkForNull Or (Not (accountChequeInstance) Is Nothing)
			checkForNull = checkForNull Or (Not (bankAccountInstance) Is Nothing)
			checkForNull = checkForNull Or (Not (cashAccountInstance) Is Nothing)
			checkForNull = checkForNull Or (Not (currencyInstance) Is Nothing)
			checkForNull = checkForNull Or (Not (employeeInstance) Is Nothing)
			checkForNull = checkForNull Or (Not (employeePurposeInstance) Is Nothing)
			checkForNull = checkForNull Or (Not (paymentTypeInstance) Is Nothing)

			' When all seven instances are Nothing, nothing ties the fetch to a related entity.
			' The call falls back to the plain GetMulti with only Filter, the limit, the sort and
			' paging, and passes Nothing for relations. It therefore returns every voucher
			' matching Filter, up to maxNumberOfItemsToReturn, rather than an empty set.
			If Not checkForNull Then
				Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If

			' This runs only on the related-instance path. With SuppressClearInGetMulti set, the
			' contents are kept and the fetched vouchers are added after them. Otherwise the
			' collection is emptied first, so it holds only this fetch's result.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' A new DAO is created on every call, and no DAO state is kept between calls.
			Dim dao As DaoClasses.EmployeePaymentVoucherDAO = DaoFactory.CreateEmployeePaymentVoucherDAO()
			' The collection itself (Me) is passed as the target to fill, with EntityFactoryToUse,
			' so vouchers are created by the factory given at construction. All seven instances
			' are passed as given, Nothing ones included, and the DAO decides what each Nothing
			' means. Me.Transaction makes the read take part in the collection's transaction when
			' one is set.
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeePurposeInstance, paymentTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary>Deletes a filtered list of entity instances of type 'EmployeePaymentVoucherEntity which are related to the input entity instances as instructed by relationsToWalk.
		''' </summary>
		''' <param name="accountChequeInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to delete</param>
		''' <param name="bankAccountInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to delete</param>
		''' <param name="cashAccountInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to delete</param>
		''' <param name="currencyInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to delete</param>
		''' <param name="employeeInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to delete</param>
		''' <param name="employeePurposeInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to delete</param>
		''' <param name="paymentTypeInstance">Pk entity instance to use as a filter for the 'EmployeePaymentVoucherEntity' objects to delete</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function DeleteMultiManyToOne(ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
			Dim dao As DaoClasses.EmployeePaymentVoucherDAO = DaoFactory.CreateEmployeePaymentVoucherDAO()
			' Rows are deleted straight in the database through the DAO. This collection is not
			' passed to it, so entities already loaded here stay in it unchanged. Unlike
			' GetMultiManyToOne, there is no check for all seven instances being Nothing, and the
			' DAO receives them as given. The result is an Integer count from the DAO, not a
			' Boolean.
			Return dao.DeleteMulti(Me.Transaction, accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeePurposeInstance, paymentTypeInstance)
		End Function

		''' <summary>Updates in a single call, the related Employee of several entities into one entity, which also might be contained in the collection.
		''' </summary>
		''' <param name="entityWithNewValues">Entity to update target entities with.</param>
		''' <param name="accountChequeInstance">Pk Entity to update related entities to</param>
		''' <param name="bankAccountInstance">Pk Entity to update related entities to</param>
		''' <param name="cashAccountInstance">Pk Entity to update related entities to</param>
		''' <param name="currencyInstance">Pk Entity to update related entities to</param>
		''' <param name="employeeInstance">Pk Entity to update related entities to</param>
		''' <param name="employeePurposeInstance">Pk Entity to update related entities to</param>
		''' <param name="paymentTypeInstance">Pk Entity to update related entities to</param>
		''' <returns>The amount of updated rows.</returns>
		''' <remarks>Uses fields of entityWithNewValues to update to the supplied related entities. For every field in entityWithNewValues
		''' which options flag State is set to Dirty, the field value is applied to the same field in the entities pointed to
		''' by the input entity collection. All entities pointed to by this collection are then updated with these new values
		''' using the predicate expression supplied. Only entities which are not deleted and which match the filter are updated.</remarks>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As EmployeePaymentVoucherEntity, ByVal accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal employeePurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
			Dim dao As DaoClasses.EmployeePaymentVoucherDAO = DaoFactory.CreateEmployeePaymentVoucherDAO()
			' Only the dirty fields of entityWithNewValues are written, as described above. This
			' collection is not passed to the DAO, so vouchers already loaded here keep their old
			' values until fetched again. The return value is the DAO's count of updated rows.
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeePurposeInstance, paymentTypeInstance)
		End Function

		''' <summary>Runs the special selection query specified by selectFilter. So not really a 'Retrieval', hence the Get. In 
		''' SelectionStatementElements specified in selectFilter, one can specify Aggregate Functions, the selectFilter object
		''' supplied is one which is already pre-configured by the user and contains all elements needed. See the class description for 
		''' more details.</summary>
		''' <param name="selectFilter">The select statement filter object to use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the filtered result.</param>
		''' <returns>A datatable object filled with the data requested.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As DataTable
			' This method is Shared, so no collection instance and no Transaction are involved,
			' and the query always runs outside any transaction a collection holds. Relations are
			' Nothing, and page number and page size are both 0.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		''' <summary>Runs the special selection query specified by selectFilter. So not really a 'Retrieval', hence the Get. In 
		''' SelectionStatementElements specified in selectFilter, one can specify Aggregate Functions, the selectFilter object
		''' supplied is one which is already pre-configured by the user and contains all elements needed. See the class description for 
		''' more details.</summary>
		''' <param name="selectFilter">The select statement filter object to use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the filtered result.</param>
		''' <param name="relations">Set of relations to walk to construct to total query.</param>
		''' <returns>A datatable object filled with the data requested.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection) As DataTable
			' This keeps the caller's relations and uses 0 for both page number and page size.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		''' <summary>Runs the special selection query specified by selectFilter. So not really a 'Retrieval', hence the Get. In 
		''' SelectionStatementElements specified in selectFilter, one can specify Aggregate Functions, the selectFilter object
		''' supplied is one which is already pre-configured by the user and contains all elements needed. See the class description for 
		''' more details.</summary>
		''' <param name="selectFilter">The select statement filter object to use.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sort clauses to sort the filtered result.</param>
		''' <param name="relations">Set of relations to walk to construct to total query.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <returns>A datatable object filled with the data requested.</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Dim dao As DaoClasses.EmployeePaymentVoucherDAO = DaoFactory.CreateEmployeePaymentVoucherDAO()
			' The DAO takes its arguments in a different order from this method: the limit and
			' sort first, then selectFilter, then relations and paging. Keep that order when
			' changing either side, since the types differ and a swap would not compile.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

#End Region

#Region "Custom Collection Code"
		''' <summary>Gets the scalar value of the aggregate as specified by aggregateToApply on the field as specified by fieldIndex</summary>
		''' <param name="fieldIndex">The field to apply the aggregate to</param>
		''' <param name="aggregateToApply">The aggregate to apply to the field</param>
		''' <returns>Scalar value of the aggregate applied on the specified field which matches the filter</returns>
		Public Function [GetScalar](ByVal fieldIndex As EmployeePaymentVoucherFieldIndex, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			' With no expression, filter, relations or group-by clause, the aggregate covers every
			' voucher row for that field. Any expression or aggregate preset on the field still
			' applies, per the rule in the full overload.
			Return Me.GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets the scalar value of the aggregate as specified by aggregateToApply on the field as specified by fieldIndex</summary>
		''' <param name="fieldIndex">The field to apply the aggregate to</param>
		''' <param name="expressionToExecute">Expression which should be used instead of field specified with fieldIndex. Usage e.g.: datafunctions</param>
		''' <param name="aggregateToApply">The aggregate to apply to the field</param>
		''' <returns>Scalar value of the aggregate applied on the specified field which matches the filter</returns>
		Public Function [GetScalar](ByVal fieldIndex As EmployeePaymentVoucherFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			' Filter, relations and group-by clause are Nothing, so the aggregate spans all rows.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Gets the scalar value of the aggregate as specified by aggregateToApply on the field as specified by fieldIndex</summary>
		''' <param name="fieldIndex">The field to apply the aggregate to</param>
		''' <param name="expressionToExecute">Expression which should be used instead of field specified with fieldIndex. Usage e.g.: datafunctions</param>
		''' <param name="aggregateToApply">The aggregate to apply to the field</param>
		''' <param name="filter">The filter to apply before retrieving the scalar, may contain predicate expressions which target other entities than the entity this collection targets.</param>
		''' <returns>Scalar value of the aggregate applied on the specified field which matches the filter</returns>
		Public Function [GetScalar](ByVal fieldIndex As EmployeePaymentVoucherFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Object
			' No relations are walked here. A filter that targets other entities needs the full
			' overload with relations.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, Nothing, Nothing)
		End Function

		''' <summary>Gets the scalar value of the aggregate as specified by aggregateToApply on the field as specified by fieldIndex</summary>
		''' <param name="fieldIndex">The field to apply the aggregate to</param>
		''' <param name="expressionToExecute">Expression which should be used instead of field specified with fieldIndex. Usage e.g.: datafunctions</param>
		''' <param name="aggregateToApply">The aggregate to apply to the field</param>
		''' <param name="filter">The filter to apply before retrieving the scalar, may contain predicate expressions which target other entities than the entity this collection targets.</param>
		''' <param name="groupByClause">Expression used to build aggregate(s) in groups defined with this clause. Usage e.g.: all aggregate results grouped by 'CustomerID'.</param>
		''' <returns>Scalar value of the aggregate applied on the specified field which matches the filter, grouped by the expressions defined in the group by clause.</returns>
		Public Function [GetScalar](ByVal fieldIndex As EmployeePaymentVoucherFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
			' Relations are Nothing here as well. The filter and group-by clause may only refer to
			' voucher fields unless the full overload is used.
			Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, filter, Nothing, groupByClause)
		End Function

		''' <summary>Gets the scalar value of the aggregate as specified by aggregateToApply on the field as specified by fieldIndex</summary>
		''' <param name="fieldIndex">The field to apply the aggregate to</param>
		''' <param name="expressionToExecute">Expression which should be used instead of field specified with fieldIndex. Usage e.g.: datafunctions</param>
		''' <param name="aggregateToApply">The aggregate to apply to the field</param>
		''' <param name="filter">The filter to apply before retrieving the scalar, may contain predicate expressions which target other entities than the entity this collection targets.</param>
		''' <param name="relations">The relations to walk to reach the entities which are targeted in the filter.</param>
		''' <param name="groupByClause">Expression used to build aggregate(s) in groups defined with this clause. Usage e.g.: all aggregate results grouped by 'CustomerID'.</param>
		''' <returns>Scalar value of the aggregate applied on the specified field which matches the filter, grouped by the expressions defined in the group by clause.</returns>
		Public Overridable Function [GetScalar](ByVal fieldIndex As EmployeePaymentVoucherFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
			' The query selects exactly one field, index 0. GetScalar returns a single value, or
			' one per group when groupByClause is set.
			Dim fields As New SD.LLBLGen.Pro.ORMSupportClasses.EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' The field from EntityFieldFactory may already carry an expression. The caller's
			' expression replaces it only when the caller gives one, or when the field has none.
			' So passing Nothing keeps a preset expression rather than clearing it.
			if((fields(0).ExpressionToApply Is Nothing) OrElse (expressionToExecute IsNot Nothing)) Then
				fields(0).ExpressionToApply = expressionToExecute
			end if
			' The same override rule applies to the aggregate. AggregateFunction.None from the
			' caller never clears an aggregate already set on the field. For example, with the
			' field preset to Sum, passing None still sums, while passing Count counts.
			if((fields(0).AggregateFunctionToApply = AggregateFunction.None) OrElse (aggregateToApply <> AggregateFunction.None)) Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			end if
			Dim dao As DaoClasses.EmployeePaymentVoucherDAO = DaoFactory.CreateEmployeePaymentVoucherDAO()
			' The aggregate is computed by the database over the rows matching filter. The
			' entities already loaded in this collection play no part in the result.
			' Me.Transaction puts the read in the collection's transaction when one is set.
			return dao.GetScalar(fields, Me.Transaction, filter, relations, groupByClause)
		End Function

#End Region

		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
			' Base-class code reaches the voucher DAO through this override, and each call returns
			' a new instance from DaoFactory.
			Return DaoFactory.CreateEmployeePaymentVoucherDAO()
		End Function
		''' <summary>Creates a new Transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
			' A new Transaction is created with the given isolation level and name on each call.
			' The base decides when to call it.
			Return New Transaction(levelOfIsolation, name)
		End Function

	End Class
End Namespace
