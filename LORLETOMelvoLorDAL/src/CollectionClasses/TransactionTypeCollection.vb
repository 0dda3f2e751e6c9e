' Collects TransactionTypeEntity objects in a typed collection on top of EntityCollectionBase and
' adds query helpers. Its constructors pass the base class an entity factory,
' TransactionTypeEntityFactory unless the caller provides one. The shared GetMultiAsDataTable
' overloads supply defaults and converge on one version that gets a TransactionTypeDAO from
' DAOFactory and returns matching rows as a DataTable. The GetScalar overloads converge on one
' overridable version. It sets up a single field with the caller's expression and aggregate and
' has the DAO evaluate it using the collection's Transaction.
Imports System.Runtime.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses


Namespace CollectionClasses
    ''' <summary>Collection class for storing and retrieving collections of TransactionTypeEntity objects </summary>
    <Serializable()> _
    Public Class TransactionTypeCollection
        Inherits EntityCollectionBase(Of TransactionTypeEntity)


        ''' <summary> CTor </summary>
        Public Sub New()
            ' This binding makes entities that the collection creates on its own
            ' TransactionTypeEntity instances.
            MyBase.New(New TransactionTypeEntityFactory())
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="initialContents">Initial contents of this collection.</param>
        Public Sub New(ByVal initialContents As IList(Of TransactionTypeEntity))
            MyBase.New(New TransactionTypeEntityFactory())
            ' AddRange follows the base constructor, so the factory exists before the supplied
            ' entities are added to the collection.
            MyBase.AddRange(initialContents)
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="entityFactoryToUse">The factory to use when instantiating a new Entity</param>
        Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
            ' This constructor uses whatever factory is passed, instead of the
            ' TransactionTypeEntityFactory the other public constructors fix.
            MyBase.New(entityFactoryToUse)
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="info">Serialization info</param>
        ''' <param name="context">Serialization context</param>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                            ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Deserialization of this Serializable class calls this constructor, which forwards
            ' info and context untouched to the base class.
            MyBase.New(info, context)
        End Sub
		
		#Region "Custom Methods"
        ''' <summary>Creates a new datatable with the data matching 'selectFilter'.</summary>
        Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, _
                                        ByVal maxNumberOfItemsToReturn As Int64, _
                                        ByVal sortClauses As ISortExpression) _
                                         As System.Data.DataTable
            ' Shortcut overloads supply Nothing for relations and 0 for both page number and page
            ' size; the four-argument one below keeps its relations with the same 0, 0.
            Return TransactionTypeCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, _
                                sortClauses, Nothing, 0, 0)
        End Function

        ''' <summary>Creates a new datatable with the data matching 'selectFilter'.</summary>
        Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, _
                                        ByVal maxNumberOfItemsToReturn As Int64, _
                                        ByVal sortClauses As ISortExpression, _
                                        ByVal relations As IRelationCollection) _
                                        As System.Data.DataTable
            Return TransactionTypeCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, _
                                sortClauses, relations, 0, 0)
        End Function


        ''' <summary>Creates a new datatable with the data matching 'selectFilter'.</summary>
        Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, _
                                        ByVal maxNumberOfItemsToReturn As Int64, _
                                        ByVal sortClauses As ISortExpression, _
                                        ByVal relations As IRelationCollection, _
                                        ByVal pageNumber As Integer, _
                                        ByVal pageSize As Integer) _
                                        As System.Data.DataTable
            ' Each call creates its own DAO, and because the method is Shared there is no
            ' collection transaction to forward.
            Dim dao As TransactionTypeDAO = DAOFactory.CreateTransactionTypeDAO()
            ' The DAO expects a different order than this method: the maximum count leads, then
            ' the sort clauses, then the filter. Any change to either signature must keep this
            ' mapping.
            Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Gets a scalar value for the given TransactionType field.</summary>
        Public Function GetScalar(ByVal fieldIndex As TransactionTypeFieldIndex, _
                                        ByVal aggregateToApply As AggregateFunction) _
                                        As Object
            ' The shorter GetScalar overloads fill omitted parameters with Nothing and defer to
            ' the six-argument version.
            Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Gets a scalar value for the given TransactionType field.</summary>
        Public Function GetScalar(ByVal fieldIndex As TransactionTypeFieldIndex, _
                                        ByVal expressionToExecute As IExpression, _
                                        ByVal aggregateToApply As AggregateFunction) _
                                        As Object
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Gets a scalar value for the given TransactionType field.</summary>
        Public Function GetScalar(ByVal fieldIndex As TransactionTypeFieldIndex, _
                                        ByVal expressionToExecute As IExpression, _
                                        ByVal aggregateToApply As AggregateFunction, _
                                        ByVal Filter As IPredicate) _
                                        As Object
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
        End Function

        ''' <summary>Gets a scalar value for the given TransactionType field.</summary>
        Public Function GetScalar(ByVal fieldIndex As TransactionTypeFieldIndex, _
                                        ByVal expressionToExecute As IExpression, _
                                        ByVal aggregateToApply As AggregateFunction, _
                                        ByVal Filter As IPredicate, _
                                        ByVal groupByClause As IGroupByCollection) _
                                        As Object
            ' The Nothing takes the relations slot, which puts groupByClause in the sixth
            ' position.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
        End Function

		#End Region


        ''' <summary>Gets a scalar value for the given TransactionType field.</summary>
        Public Overridable Function GetScalar(ByVal fieldIndex As TransactionTypeFieldIndex, _
                                        ByVal expressionToExecute As IExpression, _
                                        ByVal aggregateToApply As AggregateFunction, _
                                        ByVal Filter As IPredicate, _
                                        ByVal relations As IRelationCollection, _
                                        ByVal groupByClause As IGroupByCollection) _
                                        As Object
            Dim dao As TransactionTypeDAO
            Dim fields As New EntityFields(1)
            ' A single slot is enough because the query computes one value. The field the factory
            ' creates for the index may already carry an expression or aggregate, and the next two
            ' checks preserve it where appropriate.
            fields(0) = EntityFieldFactory.Create(fieldIndex)

            ' The expression is set only when the field has none or the caller passed one.
            ' Example: preset E with caller Nothing keeps E; caller X gives X.
            If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
                fields(0).ExpressionToApply = expressionToExecute
            End If
            ' The aggregate follows the same rule, so a caller's None cannot erase a preset
            ' aggregate. Example: preset Sum with caller None keeps Sum; caller Count gives Count.
            If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
                fields(0).AggregateFunctionToApply = aggregateToApply
            End If
            dao = DAOFactory.CreateTransactionTypeDAO()
            ' The DAO receives the collection's Transaction value in addition to filter, relations
            ' and grouping, in contrast to the Shared GetMultiAsDataTable, which passes none.
            Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
        End Function


		
        ''' <summary>CollectionClass specific implementation of creating an DAO instance.</summary>
        ''' <returns>New DAO instance</returns>
        Protected Overrides Function CreateDAOInstance() As IDao
            ' This override makes every DAO the base class requests a TransactionTypeDAO from
            ' DAOFactory, consistent with the query helpers above.
            Return DAOFactory.CreateTransactionTypeDAO()
        End Function

        ''' <summary>CollectionClass specific implementation of creating a Transaction instance.</summary>
        ''' <returns>New Transaction instance</returns>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
            ' Returns a new Transaction object for each request, built from the given isolation
            ' level and name.
            Return New Transaction(levelOfIsolation, name)
        End Function
    End Class
End Namespace
