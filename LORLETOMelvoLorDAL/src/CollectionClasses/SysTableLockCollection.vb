' Holds SysTableLockEntity objects in a typed collection built on EntityCollectionBase and adds
' query helpers on top of it. Each constructor hands the base class an entity factory, which
' defaults to SysTableLockEntityFactory. The shared GetMultiAsDataTable overloads fill in defaults
' and funnel into one version that gets a SysTableLockDAO from DAOFactory and returns its rows as
' a DataTable. The GetScalar overloads likewise funnel into one overridable version. That version
' builds a single-field list, merges the caller's expression and aggregate into it, and runs it
' through the DAO with the collection's Transaction.
Imports System.Runtime.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses


Namespace CollectionClasses
    ''' <summary>Collection class for storing and retrieving collections of SysTableLockEntity objects </summary>
    <Serializable()> _
    Public Class SysTableLockCollection
        Inherits EntityCollectionBase(Of SysTableLockEntity)


        ''' <summary> CTor </summary>
        Public Sub New()
            ' Binding the factory here is what makes entities that the collection creates on its
            ' own come out as SysTableLockEntity instances.
            MyBase.New(New SysTableLockEntityFactory())
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="initialContents">Initial contents of this collection.</param>
        Public Sub New(ByVal initialContents As IList(Of SysTableLockEntity))
            MyBase.New(New SysTableLockEntityFactory())
            ' The base constructor has to run first so the factory is in place; only then are the
            ' supplied entities added to this collection.
            MyBase.AddRange(initialContents)
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="entityFactoryToUse">The factory to use when instantiating a new Entity</param>
        Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
            ' Unlike the other public constructors, this one does not fix the factory to
            ' SysTableLockEntityFactory, so the caller decides what gets instantiated.
            MyBase.New(entityFactoryToUse)
        End Sub

        ''' <summary>CTor</summary>
        ''' <param name="info">Serialization info</param>
        ''' <param name="context">Serialization context</param>
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                            ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Needed because the class is marked Serializable: deserialization calls this
            ' constructor, and it passes info and context straight to the base class.
            MyBase.New(info, context)
        End Sub
		
		#Region "Custom Methods"
        ''' <summary>Creates a new datatable with the data matching 'selectFilter'.</summary>
        Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, _
                                        ByVal maxNumberOfItemsToReturn As Int64, _
                                        ByVal sortClauses As ISortExpression) _
                                         As System.Data.DataTable
            ' Shortcut overloads pass Nothing for missing relations and 0 for both page number and
            ' page size; the four-argument one below keeps the caller's relations but uses the
            ' same 0, 0.
            Return SysTableLockCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, _
                                sortClauses, Nothing, 0, 0)
        End Function

        ''' <summary>Creates a new datatable with the data matching 'selectFilter'.</summary>
        Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, _
                                        ByVal maxNumberOfItemsToReturn As Int64, _
                                        ByVal sortClauses As ISortExpression, _
                                        ByVal relations As IRelationCollection) _
                                        As System.Data.DataTable
            Return SysTableLockCollection.GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, _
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
            ' A fresh DAO is created on every call; being Shared, this method has no collection
            ' instance and hands the DAO no transaction.
            Dim dao As SysTableLockDAO = DAOFactory.CreateSysTableLockDAO()
            ' The DAO takes the arguments in a different order than this method: the maximum count
            ' first, then the sort clauses, then the filter. Keep that mapping if either signature
            ' changes.
            Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Gets a scalar value for the given SysTableLock field.</summary>
        Public Function GetScalar(ByVal fieldIndex As SysTableLockFieldIndex, _
                                        ByVal aggregateToApply As AggregateFunction) _
                                        As Object
            ' Each short GetScalar overload fills the parameters it lacks with Nothing and calls
            ' the six-argument version, which does all the work.
            Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Gets a scalar value for the given SysTableLock field.</summary>
        Public Function GetScalar(ByVal fieldIndex As SysTableLockFieldIndex, _
                                        ByVal expressionToExecute As IExpression, _
                                        ByVal aggregateToApply As AggregateFunction) _
                                        As Object
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Gets a scalar value for the given SysTableLock field.</summary>
        Public Function GetScalar(ByVal fieldIndex As SysTableLockFieldIndex, _
                                        ByVal expressionToExecute As IExpression, _
                                        ByVal aggregateToApply As AggregateFunction, _
                                        ByVal Filter As IPredicate) _
                                        As Object
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
        End Function

        ''' <summary>Gets a scalar value for the given SysTableLock field.</summary>
        Public Function GetScalar(ByVal fieldIndex As SysTableLockFieldIndex, _
                                        ByVal expressionToExecute As IExpression, _
                                        ByVal aggregateToApply As AggregateFunction, _
                                        ByVal Filter As IPredicate, _
                                        ByVal groupByClause As IGroupByCollection) _
                                        As Object
            ' The Nothing here fills the relations slot, so groupByClause reaches the sixth
            ' parameter.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
        End Function

		#End Region


        ''' <summary>Gets a scalar value for the given SysTableLock field.</summary>
        Public Overridable Function GetScalar(ByVal fieldIndex As SysTableLockFieldIndex, _
                                        ByVal expressionToExecute As IExpression, _
                                        ByVal aggregateToApply As AggregateFunction, _
                                        ByVal Filter As IPredicate, _
                                        ByVal relations As IRelationCollection, _
                                        ByVal groupByClause As IGroupByCollection) _
                                        As Object
            Dim dao As SysTableLockDAO
            Dim fields As New EntityFields(1)
            ' A one-slot field list is enough because the query returns a single value. The
            ' factory's field definition may already carry its own expression or aggregate, and
            ' the next two checks account for that.
            fields(0) = EntityFieldFactory.Create(fieldIndex)

            ' The field's expression is overwritten only when it has none or the caller gave one.
            ' Example: preset expression E and caller passes Nothing, so E is kept; caller passes
            ' X, so X is used.
            If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
                fields(0).ExpressionToApply = expressionToExecute
            End If
            ' The same rule applies to the aggregate, so a caller's None never clears a preset
            ' one. Example: preset Sum and caller passes None, so Sum stays; caller passes Count,
            ' so Count is applied.
            If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
                fields(0).AggregateFunctionToApply = aggregateToApply
            End If
            dao = DAOFactory.CreateSysTableLockDAO()
            ' The query runs with the collection's Transaction value alongside the filter,
            ' relations and grouping, whereas the Shared GetMultiAsDataTable passes none.
            Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
        End Function


		
        ''' <summary>CollectionClass specific implementation of creating an DAO instance.</summary>
        ''' <returns>New DAO instance</returns>
        Protected Overrides Function CreateDAOInstance() As IDao
            ' Overriding this hook makes any DAO the base class requests a SysTableLockDAO from
            ' DAOFactory, the same source the query helpers above use.
            Return DAOFactory.CreateSysTableLockDAO()
        End Function

        ''' <summary>CollectionClass specific implementation of creating a Transaction instance.</summary>
        ''' <returns>New Transaction instance</returns>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
            ' Each call builds a new Transaction object from the requested isolation level and
            ' name.
            Return New Transaction(levelOfIsolation, name)
        End Function
    End Class
End Namespace
