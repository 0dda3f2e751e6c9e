' Keeps SystemOptionsEntity objects in a typed collection derived from EntityCollectionBase, with
' static and instance query helpers. The constructors give the base class an entity factory,
' SystemOptionsEntityFactory unless the caller supplies another. The shared GetMultiAsDataTable
' overloads supply defaults and end in one version that obtains a SystemOptionsDAO from DAOFactory
' and returns matching rows as a DataTable. The GetScalar overloads end in one overridable
' version. It prepares a single field with the caller's expression and aggregate, then has the DAO
' compute it under the collection's Transaction.
Imports System.Runtime.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses


Namespace CollectionClasses
    ''' <summary>Collection class for storing and retrieving collections of SystemOptionsEntity objects </summary>
    <Serializable()> _
    Public Class SystemOptionsCollection
        Inherits EntityCollectionBase(Of SystemOptionsEntity)


        ''' <summary> CTor </summary>
        Public Sub New()
            ' The fixed factory is what makes entities that the collection instantiates by itself
            ' SystemOptionsEntity objects.
            MyBase.New(New SystemOptionsEntityFactory())
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="initialContents">Initial contents of this collection.</param>
        Public Sub New(ByVal initialContents As IList(Of SystemOptionsEntity))
            MyBase.New(New SystemOptionsEntityFactory())
            ' AddRange runs only after the base constructor has stored the factory, putting the
            ' given entities into the new collection.
            MyBase.AddRange(initialContents)
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="entityFactoryToUse">The factory to use when instantiating a new Entity</param>
        Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
            ' The caller's factory is used as is, instead of the SystemOptionsEntityFactory the
            ' other public constructors fix.
            MyBase.New(entityFactoryToUse)
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="info">Serialization info</param>
        ''' <param name="context">Serialization context</param>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                            ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Required by the Serializable attribute: deserialization calls this constructor, and
            ' it forwards info and context unchanged to the base class.
            MyBase.New(info, context)
        End Sub
		
		#Region "Custom Methods"
        ''' <summary>Creates a new datatable with the data matching 'selectFilter'.</summary>
        Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, _
                                        ByVal maxNumberOfItemsToReturn As Int64, _
                                        ByVal sortClauses As ISortExpression) _
                                         As System.Data.DataTable
            ' Shorter overloads forward Nothing for relations and 0 for page number and page size;
            ' the four-argument one below keeps its relations but still sends 0, 0.
            Return SystemOptionsCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, _
                                sortClauses, Nothing, 0, 0)
        End Function

        ''' <summary>Creates a new datatable with the data matching 'selectFilter'.</summary>
        Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, _
                                        ByVal maxNumberOfItemsToReturn As Int64, _
                                        ByVal sortClauses As ISortExpression, _
                                        ByVal relations As IRelationCollection) _
                                        As System.Data.DataTable
            Return SystemOptionsCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, _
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
            ' The DAO is created anew on each call, and since this method is Shared there is no
            ' collection transaction to pass along.
            Dim dao As SystemOptionsDAO = DAOFactory.CreateSystemOptionsDAO()
            ' The DAO's parameter order differs from this method's: the maximum item count comes
            ' first, then the sort clauses, then the filter. Keep the mapping aligned when editing
            ' either side.
            Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Gets a scalar value for the given SystemOptions field.</summary>
        Public Function GetScalar(ByVal fieldIndex As SystemOptionsFieldIndex, _
                                        ByVal aggregateToApply As AggregateFunction) _
                                        As Object
            ' All shorter GetScalar overloads put Nothing in the parameters they omit and delegate
            ' to the six-argument version.
            Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Gets a scalar value for the given SystemOptions field.</summary>
        Public Function GetScalar(ByVal fieldIndex As SystemOptionsFieldIndex, _
                                        ByVal expressionToExecute As IExpression, _
                                        ByVal aggregateToApply As AggregateFunction) _
                                        As Object
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Gets a scalar value for the given SystemOptions field.</summary>
        Public Function GetScalar(ByVal fieldIndex As SystemOptionsFieldIndex, _
                                        ByVal expressionToExecute As IExpression, _
                                        ByVal aggregateToApply As AggregateFunction, _
                                        ByVal Filter As IPredicate) _
                                        As Object
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
        End Function

        ''' <summary>Gets a scalar value for the given SystemOptions field.</summary>
        Public Function GetScalar(ByVal fieldIndex As SystemOptionsFieldIndex, _
                                        ByVal expressionToExecute As IExpression, _
                                        ByVal aggregateToApply As AggregateFunction, _
                                        ByVal Filter As IPredicate, _
                                        ByVal groupByClause As IGroupByCollection) _
                                        As Object
            ' Nothing occupies the relations position here so that groupByClause arrives as the
            ' sixth argument.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
        End Function

		#End Region


        ''' <summary>Gets a scalar value for the given SystemOptions field.</summary>
        Public Overridable Function GetScalar(ByVal fieldIndex As SystemOptionsFieldIndex, _
                                        ByVal expressionToExecute As IExpression, _
                                        ByVal aggregateToApply As AggregateFunction, _
                                        ByVal Filter As IPredicate, _
                                        ByVal relations As IRelationCollection, _
                                        ByVal groupByClause As IGroupByCollection) _
                                        As Object
            Dim dao As SystemOptionsDAO
            Dim fields As New EntityFields(1)
            ' One slot suffices because a scalar query reads one value. The field the factory
            ' builds for the index may come with its own expression or aggregate, which the checks
            ' below respect.
            fields(0) = EntityFieldFactory.Create(fieldIndex)

            ' The expression is replaced only if the field has none or the caller passed one.
            ' Example: preset expression E with caller Nothing keeps E; caller X sets X.
            If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
                fields(0).ExpressionToApply = expressionToExecute
            End If
            If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
                ' The aggregate follows the same rule, so passing None leaves a preset aggregate
                ' alone. Example: preset Sum with caller None keeps Sum; caller Count sets Count.
                fields(0).AggregateFunctionToApply = aggregateToApply
            End If
            dao = DAOFactory.CreateSystemOptionsDAO()
            ' The collection's Transaction value goes to the DAO together with filter, relations
            ' and grouping, unlike the Shared GetMultiAsDataTable, which sends none.
            Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
        End Function


		
        ''' <summary>CollectionClass specific implementation of creating an DAO instance.</summary>
        ''' <returns>New DAO instance</returns>
        Protected Overrides Function CreateDAOInstance() As IDao
            ' This override routes every DAO the base class asks for to DAOFactory's
            ' SystemOptionsDAO, matching the helpers above.
            Return DAOFactory.CreateSystemOptionsDAO()
        End Function

        ''' <summary>CollectionClass specific implementation of creating a Transaction instance.</summary>
        ''' <returns>New Transaction instance</returns>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
            ' Each call returns a new Transaction object built from the given isolation level and
            ' name.
            Return New Transaction(levelOfIsolation, name)
        End Function
    End Class
End Namespace
