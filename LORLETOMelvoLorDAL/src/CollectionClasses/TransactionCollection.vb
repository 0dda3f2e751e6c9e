' Wraps TransactionEntity objects in a typed collection derived from EntityCollectionBase and adds
' query helpers. Every constructor supplies the base class with an entity factory,
' TransactionEntityFactory unless one is passed in. The shared GetMultiAsDataTable overloads
' default their missing arguments and all reach one version that gets a TransactionDAO from
' DAOFactory and returns matching rows as a DataTable. The GetScalar overloads all reach one
' overridable version. It builds a one-field list, merges in the caller's expression and
' aggregate, and runs it through the DAO with the collection's Transaction property.
Imports System.Runtime.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses


Namespace CollectionClasses
    ''' <summary>Collection class for storing and retrieving collections of TransactionEntity objects </summary>
    <Serializable()> _
    Public Class TransactionCollection
        Inherits EntityCollectionBase(Of TransactionEntity)


        ''' <summary> CTor </summary>
        Public Sub New()
            ' With this factory bound, entities the collection creates itself are
            ' TransactionEntity instances.
            MyBase.New(New TransactionEntityFactory())
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="initialContents">Initial contents of this collection.</param>
        Public Sub New(ByVal initialContents As IList(Of TransactionEntity))
            MyBase.New(New TransactionEntityFactory())
            ' The base constructor stores the factory first; AddRange then puts the supplied
            ' entities into the collection.
            MyBase.AddRange(initialContents)
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="entityFactoryToUse">The factory to use when instantiating a new Entity</param>
        Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
            ' Here the caller chooses the factory, rather than the TransactionEntityFactory fixed
            ' by the other public constructors.
            MyBase.New(entityFactoryToUse)
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="info">Serialization info</param>
        ''' <param name="context">Serialization context</param>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                            ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The Serializable attribute needs this constructor for deserialization; it passes
            ' info and context directly to the base class.
            MyBase.New(info, context)
        End Sub
		
		#Region "Custom Methods"
        ''' <summary>Creates a new datatable with the data matching 'selectFilter'.</summary>
        Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, _
                                        ByVal maxNumberOfItemsToReturn As Int64, _
                                        ByVal sortClauses As ISortExpression) _
                                         As System.Data.DataTable
            ' Shortcuts send Nothing for relations and 0 for page number and page size; the
            ' four-argument overload below forwards its relations but also sends 0, 0.
            Return TransactionCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, _
                                sortClauses, Nothing, 0, 0)
        End Function

        ''' <summary>Creates a new datatable with the data matching 'selectFilter'.</summary>
        Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, _
                                        ByVal maxNumberOfItemsToReturn As Int64, _
                                        ByVal sortClauses As ISortExpression, _
                                        ByVal relations As IRelationCollection) _
                                        As System.Data.DataTable
            Return TransactionCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, _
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
            ' A new DAO is made for every call; as a Shared method it has no collection and so
            ' gives the DAO no transaction.
            Dim dao As TransactionDAO = DAOFactory.CreateTransactionDAO()
            ' Arguments are reordered for the DAO: the maximum count first, then the sort clauses,
            ' then the filter. Both signatures must stay in step with this mapping.
            Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Gets a scalar value for the given Transaction field.</summary>
        Public Function GetScalar(ByVal fieldIndex As TransactionFieldIndex, _
                                        ByVal aggregateToApply As AggregateFunction) _
                                        As Object
            ' Each shorter GetScalar overload substitutes Nothing for its missing parameters and
            ' calls the six-argument version.
            Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Gets a scalar value for the given Transaction field.</summary>
        Public Function GetScalar(ByVal fieldIndex As TransactionFieldIndex, _
                                        ByVal expressionToExecute As IExpression, _
                                        ByVal aggregateToApply As AggregateFunction) _
                                        As Object
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Gets a scalar value for the given Transaction field.</summary>
        Public Function GetScalar(ByVal fieldIndex As TransactionFieldIndex, _
                                        ByVal expressionToExecute As IExpression, _
                                        ByVal aggregateToApply As AggregateFunction, _
                                        ByVal Filter As IPredicate) _
                                        As Object
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
        End Function

        ''' <summary>Gets a scalar value for the given Transaction field.</summary>
        Public Function GetScalar(ByVal fieldIndex As TransactionFieldIndex, _
                                        ByVal expressionToExecute As IExpression, _
                                        ByVal aggregateToApply As AggregateFunction, _
                                        ByVal Filter As IPredicate, _
                                        ByVal groupByClause As IGroupByCollection) _
                                        As Object
            ' Nothing is placed in the relations position, so groupByClause is passed as the sixth
            ' argument.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
        End Function

		#End Region


        ''' <summary>Gets a scalar value for the given Transaction field.</summary>
        Public Overridable Function GetScalar(ByVal fieldIndex As TransactionFieldIndex, _
                                        ByVal expressionToExecute As IExpression, _
                                        ByVal aggregateToApply As AggregateFunction, _
                                        ByVal Filter As IPredicate, _
                                        ByVal relations As IRelationCollection, _
                                        ByVal groupByClause As IGroupByCollection) _
                                        As Object
            Dim dao As TransactionDAO
            Dim fields As New EntityFields(1)
            ' The list holds one field because the query yields one value. The factory's field
            ' definition may already include an expression or aggregate, which the two checks
            ' below handle.
            fields(0) = EntityFieldFactory.Create(fieldIndex)

            ' The caller's expression wins only if the field lacks one or the caller supplied one.
            ' Example: preset E and caller Nothing leaves E; caller X installs X.
            If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
                fields(0).ExpressionToApply = expressionToExecute
            End If
            ' The aggregate uses the same rule, so None from the caller does not remove a preset
            ' aggregate. Example: preset Sum and caller None leaves Sum; caller Count installs
            ' Count.
            If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
                fields(0).AggregateFunctionToApply = aggregateToApply
            End If
            dao = DAOFactory.CreateTransactionDAO()
            ' The collection's Transaction property is handed to the DAO along with filter,
            ' relations and grouping; the Shared GetMultiAsDataTable hands over none.
            Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
        End Function


		
        ''' <summary>CollectionClass specific implementation of creating an DAO instance.</summary>
        ''' <returns>New DAO instance</returns>
        Protected Overrides Function CreateDAOInstance() As IDao
            ' Through this override, any DAO the base class needs is a TransactionDAO from
            ' DAOFactory, the same source as the helpers above.
            Return DAOFactory.CreateTransactionDAO()
        End Function

        ''' <summary>CollectionClass specific implementation of creating a Transaction instance.</summary>
        ''' <returns>New Transaction instance</returns>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
            ' A new Transaction object is built on each call from the requested isolation level
            ' and name.
            Return New Transaction(levelOfIsolation, name)
        End Function
    End Class
End Namespace
