Option Strict Off
Imports System
Imports System.ComponentModel.Design.Serialization
Imports System.Collections
Imports System.Runtime.Serialization
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.Common
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace CollectionClasses
	''' <summary>Collection of Entities of the type '<see cref="T:LORLETO.MelvoLor.DAL.EntityClasses.CustomerDebitMemoEntity">CustomerDebitMemoEntity</see>'. </summary>
<Serializable()> _
Public Class CustomerDebitMemoCollection
    Inherits EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.CustomerDebitMemoEntity)
    Public Sub New()
        MyBase.New(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerDebitMemoEntityFactory())
    End Sub

    Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of LORLETO.MelvoLor.DAL.EntityClasses.CustomerDebitMemoEntity))
        MyBase.New(New LORLETO.MelvoLor.DAL.FactoryClasses.CustomerDebitMemoEntityFactory())
        ' Contents are added after the base is set up with the debit memo factory, so later
        ' fetches still create CustomerDebitMemoEntity instances.
        MyBase.AddRange(initialContents)
    End Sub

    ''' <summary>
    ''' The given factory replaces the default. The DAO branch of GetMultiManyToOne hands
    ''' MyBase.EntityFactoryToUse to the DAO.
    ''' </summary>
    Public Sub New(ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
        MyBase.New(entityFactoryToUse)
    End Sub

    ''' <summary>
    ''' Required to deserialize this Serializable class. State is restored by the base constructor.
    ''' </summary>
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    ''' <summary> Gets multiple related entities of type 'CustomerDebitMemoEntity' to this entity. </summary>
    ''' <param name="currencyInstance"> In the situation that the entity to load is already fetched, pass it into this parameter, otherwise pass in Nothing</param>
    ''' <param name="customerInstance"> In the situation that the entity to load is already fetched, pass it into this parameter, otherwise pass in Nothing</param>
    ''' <param name="debitMemoPurposeInstance"> In the situation that the entity to load is already fetched, pass it into this parameter, otherwise pass in Nothing</param>
    ''' <returns> True if the Load succeeded, false otherwise</returns>
    Public Function GetMultiManyToOne(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal debitMemoPurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
        ' Uses the collection's current MaxNumberOfItemsToReturn and SortClauses, so changing
        ' those properties changes what this overload loads. It passes 0 for page number and page
        ' size, as every overload here without paging arguments does.
        Return GetMultiManyToOne(currencyInstance, customerInstance, debitMemoPurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
    End Function

    ''' <summary> Gets multiple related entities of type 'CustomerDebitMemoEntity' to this entity using a relation object. </summary>
    ''' <param name="currencyInstance"> In the situation that the entity to load is already fetched, pass it into this parameter, otherwise pass in Nothing</param>
    ''' <param name="customerInstance"> In the situation that the entity to load is already fetched, pass it into this parameter, otherwise pass in Nothing</param>
    ''' <param name="debitMemoPurposeInstance"> In the situation that the entity to load is already fetched, pass it into this parameter, otherwise pass in Nothing</param>
    ''' <param name="Filter">Extra filter to limit the resultset.</param>
    ''' <returns>True if load was succesful, false otherwise</returns>
    Public Function GetMultiManyToOne(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal debitMemoPurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
        ' Only the filter is added here. Limit and sort still come from the collection's
        ' properties.
        Return GetMultiManyToOne(currencyInstance, customerInstance, debitMemoPurposeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
    End Function

    ''' <summary> Gets multiple related entities of type 'CustomerDebitMemoEntity' to this entity using a relation object. </summary>
    ''' <param name="currencyInstance"> In the situation that the entity to load is already fetched, pass it into this parameter, otherwise pass in Nothing</param>
    ''' <param name="customerInstance"> In the situation that the entity to load is already fetched, pass it into this parameter, otherwise pass in Nothing</param>
    ''' <param name="debitMemoPurposeInstance"> In the situation that the entity to load is already fetched, pass it into this parameter, otherwise pass in Nothing</param>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">Specification of the sort order (Can be left empty, in that case the default sortorder will be used).</param>
    ''' <param name="Filter">Extra filter to limit the resultset.</param>
    ''' <returns> True if the Load succeeded, false otherwise</returns>
    Public Function GetMultiManyToOne(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal debitMemoPurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
        ' The limit and sort given here apply to this call only and are not stored on the
        ' collection by this code.
        Return GetMultiManyToOne(currencyInstance, customerInstance, debitMemoPurposeInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
    End Function

    ''' <summary> Gets multiple related entities of type 'CustomerDebitMemoEntity' to this entity using a relation object. </summary>
    ''' <param name="currencyInstance"> In the situation that the entity to load is already fetched, pass it into this parameter, otherwise pass in Nothing</param>
    ''' <param name="customerInstance"> In the situation that the entity to load is already fetched, pass it into this parameter, otherwise pass in Nothing</param>
    ''' <param name="debitMemoPurposeInstance"> In the situation that the entity to load is already fetched, pass it into this parameter, otherwise pass in Nothing</param>
    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
    ''' <param name="sortClauses">Specification of the sort order (Can be left empty, in that case the default sortorder will be used).</param>
    ''' <param name="Filter">Extra filter to limit the resultset.</param>
    ''' <param name="pageNumber">Page number when using paged data fetch</param>
    ''' <param name="pageSize">Page Size when using paged data fetch</param>
    ''' <returns> True if the Load succeeded, false otherwise</returns>
    Public Overridable Function GetMultiManyToOne(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal debitMemoPurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
        ' This flag becomes True as soon as any one of the three instances is not Nothing. For
        ' example, passing only debitMemoPurposeInstance still takes the DAO branch, with Nothing
        ' for currency and customer.
        Dim doesGetMultiOnThisEntityHaveRelations As Boolean = False
        doesGetMultiOnThisEntityHaveRelations = doesGetMultiOnThisEntityHaveRelations OrElse Not (currencyInstance Is Nothing)
        doesGetMultiOnThisEntityHaveRelations = doesGetMultiOnThisEntityHaveRelations OrElse Not (customerInstance Is Nothing)
        doesGetMultiOnThisEntityHaveRelations = doesGetMultiOnThisEntityHaveRelations OrElse Not (debitMemoPurposeInstance Is Nothing)

        ' If no related instance is given, this becomes a plain filtered, sorted and paged base
        ' GetMulti with Nothing for relations.
        If Not doesGetMultiOnThisEntityHaveRelations Then
            Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
        Else
            ' Existing items are removed before the DAO fills Me only when SuppressClearInGetMulti
            ' is False. When it is set, the current contents are left in place here.
            If Not MyBase.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CustomerDebitMemoDAO = DAOFactory.CreateCustomerDebitMemoDAO()

            ' The three related instances are all IEntity, so the compiler will not catch swapped
            ' arguments. They must stay in the order currency, customer, debitMemoPurpose, which
            ' differs from the credit memo collection where the purpose comes first.
            Return dao.GetMulti(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, Filter, currencyInstance, customerInstance, debitMemoPurposeInstance, pageNumber, pageSize)
        End If
    End Function

    ''' <summary> Deletes multiple related entities of type 'CustomerDebitMemoEntity' to this entity. </summary>
    ''' <param name="currencyInstance"> Instance of an object related to this type of entity</param>
    ''' <param name="customerInstance"> Instance of an object related to this type of entity</param>
    ''' <param name="debitMemoPurposeInstance"> Instance of an object related to this type of entity</param>
    ''' <returns> The amount of rows affected</returns>
    Public Function DeleteMultiManyToOne(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal debitMemoPurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CustomerDebitMemoDAO = DAOFactory.CreateCustomerDebitMemoDAO()

        ' Runs against the database through the DAO within the collection's transaction. Nothing
        ' here removes entities from this collection's items.
        Return dao.DeleteMulti(MyBase.Transaction, currencyInstance, customerInstance, debitMemoPurposeInstance)
    End Function

    ''' <summary>Updates in the database all entities in the list, using the relations to this entity and the passed related entities.
    ''' Uses the current filter in the collection.</summary>
    ''' <param name="entityWithNewValues">CustomerDebitMemoEntity instance which holds the new values to update to for the entities in this collection</param>
    ''' <param name="currencyInstance"></param>
    ''' <param name="customerInstance"></param>
    ''' <param name="debitMemoPurposeInstance"></param>
    ''' <returns>The amount of rows affected.</returns>
    Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As LORLETO.MelvoLor.DAL.EntityClasses.CustomerDebitMemoEntity, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal customerInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal debitMemoPurposeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CustomerDebitMemoDAO = DAOFactory.CreateCustomerDebitMemoDAO()

        ' Only the new-values entity, the collection's transaction and the three related instances
        ' reach the DAO, in the order currency, customer, debitMemoPurpose. No filter and no
        ' collection contents are passed on.
        Return dao.UpdateMulti(entityWithNewValues, MyBase.Transaction, currencyInstance, customerInstance, debitMemoPurposeInstance)
    End Function

    ''' <summary>Creates a new datatable and fills it with the entities in this collection.</summary>
    Public Shared Shadows Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As DataTable
        ' A Shared member cannot use the collection's transaction, so no transaction is passed to
        ' the DAO. Shadows hides the base-class member of the same name.
        Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
    End Function

    ''' <summary>Creates a new datatable and fills it with the entities in this collection.</summary>
    Public Shared Shadows Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection) As DataTable
        Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
    End Function

    ''' <summary>Creates a new datatable and fills it with the entities in this collection.</summary>
    Public Shared Shadows Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CustomerDebitMemoDAO = DAOFactory.CreateCustomerDebitMemoDAO()
        ' The DAO takes selectFilter third, after the limit and sort clauses, which differs from
        ' the order of this method's own parameters.
        Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
    End Function

    ''' <summary> Retrieves in this CustomerDebitMemoCollection a collection filled with the aggregate Scalar values, retrieved with the information passed in to this method. It will create and setup a field object and a field collection on the fly.</summary>
    ''' <param name="fieldIndex">Field to aggregate on</param>
    ''' <param name="aggregateToApply">Aggregate function to execute on the field specified in fieldIndex</param>
    ''' <returns>The retrieved Scalar value(s) as a collection, typed as object and stored in the returned list</returns>
    Public Function GetScalar(ByVal fieldIndex As CustomerDebitMemoFieldIndex, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
        Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
    End Function

    ''' <summary> Retrieves in this CustomerDebitMemoCollection a collection filled with the aggregate Scalar values, retrieved with the information passed in to this method. It will create and setup a field object and a field collection on the fly.</summary>
    ''' <param name="fieldIndex">Field to aggregate on</param>
    ''' <param name="expressionToExecute">Expression object containing an aggregate function to execute</param>
    ''' <param name="aggregateToApply">Aggregate function to execute on the field specified in fieldIndex</param>
    ''' <returns>The retrieved Scalar value(s) as a collection, typed as object and stored in the returned list</returns>
    Public Function GetScalar(ByVal fieldIndex As CustomerDebitMemoFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
        Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
    End Function

    ''' <summary> Retrieves in this CustomerDebitMemoCollection a collection filled with the aggregate Scalar values, retrieved with the information passed in to this method. It will create and setup a field object and a field collection on the fly.</summary>
    ''' <param name="fieldIndex">Field to aggregate on</param>
    ''' <param name="expressionToExecute">Expression object containing an aggregate function to execute</param>
    ''' <param name="aggregateToApply">Aggregate function to execute on the field specified in fieldIndex</param>
    ''' <param name="Filter">Extra filter to limit the resultset.</param>
    ''' <returns>The retrieved Scalar value(s) as a collection, typed as object and stored in the returned list</returns>
    Public Function GetScalar(ByVal fieldIndex As CustomerDebitMemoFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Object
        Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
    End Function

    ''' <summary> Retrieves in this CustomerDebitMemoCollection a collection filled with the aggregate Scalar values, retrieved with the information passed in to this method. It will create and setup a field object and a field collection on the fly.</summary>
    ''' <param name="fieldIndex">Field to aggregate on</param>
    ''' <param name="expressionToExecute">Expression object containing an aggregate function to execute</param>
    ''' <param name="aggregateToApply">Aggregate function to execute on the field specified in fieldIndex</param>
    ''' <param name="Filter">Extra filter to limit the resultset.</param>
    ''' <param name="groupByClause">Group By clause.</param>
    ''' <returns>The retrieved Scalar value(s) as a collection, typed as object and stored in the returned list</returns>
    Public Function GetScalar(ByVal fieldIndex As CustomerDebitMemoFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
        ' Relations go in as Nothing in the fifth position and groupByClause goes last. The full
        ' overload takes relations before groupByClause, while this overload's parameters end with
        ' groupByClause.
        Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
    End Function

    ''' <summary> Retrieves in this CustomerDebitMemoCollection a collection filled with the aggregate Scalar values, retrieved with the information passed in to this method. It will create and setup a field object and a field collection on the fly.</summary>
    ''' <param name="fieldIndex">Field to aggregate on</param>
    ''' <param name="expressionToExecute">Expression object containing an aggregate function to execute</param>
    ''' <param name="aggregateToApply">Aggregate function to execute on the field specified in fieldIndex</param>
    ''' <param name="Filter">Extra filter to limit the resultset.</param>
    ''' <param name="groupByClause">Group By clause.</param>
    ''' <param name="relations">Relations to walk.</param>
    ''' <returns>The retrieved Scalar value(s) as a collection, typed as object and stored in the returned list</returns>
    Public Overridable Function GetScalar(ByVal fieldIndex As CustomerDebitMemoFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
        ' Builds a one-field set, so the DAO computes the aggregate on the chosen column only.
        Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.EntityFields = New SD.LLBLGen.Pro.ORMSupportClasses.EntityFields(1)
        fields(0) = EntityFieldFactory.Create(fieldIndex)
        ' A field from EntityFieldFactory may already carry an expression. That expression is kept
        ' when expressionToExecute is Nothing and replaced whenever a non-Nothing expression is
        ' passed, so a preset expression cannot be cleared through this method.
        If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
            fields(0).ExpressionToApply = expressionToExecute
        End If
        ' The aggregate follows the same rule: a preset aggregate survives AggregateFunction.None,
        ' and any other value overrides it. For example, a field preset to Sum stays Sum when
        ' called with None, and becomes Max when called with Max.
        If fields(0).AggregateFunctionToApply = SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None OrElse aggregateToApply <> SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None Then
            fields(0).AggregateFunctionToApply = aggregateToApply
        End If
        Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.CustomerDebitMemoDAO = DAOFactory.CreateCustomerDebitMemoDAO()
        Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
    End Function

    ''' <summary>
    ''' Supplies the base class with the debit memo DAO, the same kind that every method here
    ''' creates directly.
    ''' </summary>
    Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
        Return DAOFactory.CreateCustomerDebitMemoDAO()
    End Function

    Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
        ' Transactions started through this collection use the DAL's own Transaction class with
        ' the given isolation level and name.
        Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
    End Function
End Class
End Namespace
