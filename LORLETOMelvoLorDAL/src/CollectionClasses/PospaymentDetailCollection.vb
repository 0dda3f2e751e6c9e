Namespace CollectionClasses
    ''' <summary>
    ''' Collection of PospaymentDetail objects.
    ''' </summary>
    <Serializable()> _
    Public Class PospaymentDetailCollection
        Inherits SD.LLBLGen.Pro.ORMSupportClasses.EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.PospaymentDetailEntity)

        ''' <summary>
        ''' Uses the PospaymentDetail factory, so entities the collection creates or fetches are
        ''' PospaymentDetailEntity instances.
        ''' </summary>
        Public Sub New()
            MyBase.New(New LORLETO.MelvoLor.DAL.FactoryClasses.PospaymentDetailEntityFactory())
        End Sub

        ''' <summary>
        ''' The base is set up with the PospaymentDetail factory first, then the given entities are
        ''' added in list order.
        ''' </summary>
        Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of EntityClasses.PospaymentDetailEntity))
            MyBase.New(New LORLETO.MelvoLor.DAL.FactoryClasses.PospaymentDetailEntityFactory())
            Me.AddRange(initialContents)
        End Sub

        ''' <summary>
        ''' The supplied factory becomes EntityFactoryToUse. The related fetch passes it to the DAO
        ''' to build each entity.
        ''' </summary>
        Public Sub New(ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
            MyBase.New(entityFactoryToUse)
        End Sub
#If CF = False Then
        ''' <summary>
        ''' CTor
        ''' </summary>
        ''' <param name="info"></param>
        ''' <param name="context"></param>
        ''' <remarks>Not supported in the Compact Framework</remarks>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' Lets the Serializable collection be rebuilt on deserialization. This constructor is
			' left out when compiled with CF set.
			MyBase.New(info, context)
		End Sub

#End If

        ''' <summary>Obtains a (filtered) set of entities of type 'PospaymentDetail' using the relations specified in the filter. When no filter is specified, a filter containing all elements is automatically used.</summary>
        ''' <param name="paymentTypeInstance">instance of type 'PaymentType' used in a filter</param>
        ''' <param name="posInstance">instance of type 'Pos' used in a filter</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>When an entity is abandoned (it is no longer reachable by your code), any related entity fetched through this method will also be abandoned.</remarks>
        Public Overloads Function GetMultiManyToOne(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal posInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
            ' Takes the limit and sort order from the collection's own MaxNumberOfItemsToReturn
            ' and SortClauses, with no extra filter. A pageNumber and pageSize of 0 leave paging
            ' off.
            Return Me.GetMultiManyToOne(paymentTypeInstance, posInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
        End Function

        ''' <summary>Obtains a (filtered) set of entities of type 'PospaymentDetail' using the relations specified in the filter. When no filter is specified, a filter containing all elements is automatically used.</summary>
        ''' <param name="paymentTypeInstance">instance of type 'PaymentType' used in a filter</param>
        ''' <param name="posInstance">instance of type 'Pos' used in a filter</param>
        ''' <param name="Filter">Extra filter to limit the set of PospaymentDetail objects to return.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>When an entity is abandoned (it is no longer reachable by your code), any related entity fetched through this method will also be abandoned.</remarks>
        Public Overloads Function GetMultiManyToOne(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal posInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
            ' Same defaults as the two-argument form, plus the caller's Filter. Paging is still
            ' off because both paging values are 0.
            Return Me.GetMultiManyToOne(paymentTypeInstance, posInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
        End Function

        ''' <summary>Obtains a (filtered) set of entities of type 'PospaymentDetail' using the relations specified in the filter. When no filter is specified, a filter containing all elements is automatically used.</summary>
        ''' <param name="paymentTypeInstance">instance of type 'PaymentType' used in a filter</param>
        ''' <param name="posInstance">instance of type 'Pos' used in a filter</param>
        ''' <param name="maxNumberOfItemsToReturn">the maximum number of PospaymentDetail objects to return. If set to 0, all entities are returned, otherwise the number specified.</param>
        ''' <param name="sortClauses">ISortExpression instance which defines a sort clause. When specified, the returned set of objects will be sorted accordingly.</param>
        ''' <param name="Filter">Extra filter to limit the set of PospaymentDetail objects to return.</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>When an entity is abandoned (it is no longer reachable by your code), any related entity fetched through this method will also be abandoned.</remarks>
        Public Overloads Function GetMultiManyToOne(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal posInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
            ' A pageNumber and pageSize of 0 mean an unpaged fetch, limited only by
            ' maxNumberOfItemsToReturn. A limit of 0 returns every matching row.
            Return Me.GetMultiManyToOne(paymentTypeInstance, posInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
        End Function

        ''' <summary>Obtains a (filtered) set of entities of type 'PospaymentDetail' using the relations specified in the filter. When no filter is specified, a filter containing all elements is automatically used.</summary>
        ''' <param name="paymentTypeInstance">instance of type 'PaymentType' used in a filter</param>
        ''' <param name="posInstance">instance of type 'Pos' used in a filter</param>
        ''' <param name="maxNumberOfItemsToReturn">the maximum number of PospaymentDetail objects to return. If set to 0, all entities are returned, otherwise the number specified.</param>
        ''' <param name="sortClauses">ISortExpression instance which defines a sort clause. When specified, the returned set of objects will be sorted accordingly.</param>
        ''' <param name="Filter">Extra filter to limit the set of PospaymentDetail objects to return.</param>
        ''' <param name="pageNumber">Page number to retrieve</param>
        ''' <param name="pageSize">Page size of the page to retrieve. (0 = not set)</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        ''' <remarks>When an entity is abandoned (it is no longer reachable by your code), any related entity fetched through this method will also be abandoned.</remarks>
        Public Overridable Overloads Function GetMultiManyToOne(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal posInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
            ' The full overload that the shorter GetMultiManyToOne forms call. It takes one of two
            ' paths: a plain filtered fetch, or a fetch narrowed by the given PaymentType and/or
            ' Pos instance.
            Dim dao As DaoClasses.PospaymentDetailDAO = Nothing
            Dim wasSuccesful As Boolean = False
            Dim hasRelation As Boolean = False
            ' Either related instance being non-Nothing is enough to take the relation path. Only
            ' when both are Nothing does the call fall through to the plain GetMulti.
            hasRelation = hasRelation OrElse (paymentTypeInstance IsNot Nothing)
            hasRelation = hasRelation OrElse (posInstance IsNot Nothing)
            If Not hasRelation Then
                ' With no related instances, only Filter, maxNumberOfItemsToReturn, sortClauses
                ' and the paging values decide the result. Relations are passed as Nothing because
                ' nothing needs to be joined.
                Return Me.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
            End If
            ' The collection is emptied before the DAO is called, so its previous contents are
            ' already gone even if the fetch returns False. With SuppressClearInGetMulti set,
            ' fetched entities are added to whatever the collection already holds, so duplicates
            ' of earlier rows are possible.
            If Not Me.SuppressClearInGetMulti Then
                Me.Clear()
            End If
            dao = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreatePospaymentDetailDAO()
            ' Me is passed as the target, so fetched entities are placed in this collection and
            ' built by EntityFactoryToUse. Me.Transaction lets the read take part in a transaction
            ' the collection belongs to. The result is the DAO's own success flag, returned
            ' unchanged.
            wasSuccesful = dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, paymentTypeInstance, posInstance, pageNumber, pageSize)

            Return wasSuccesful
        End Function


        ''' <summary>Deletes a set of entities of type 'PospaymentDetail' using the relations specified in the filter. When no filter is specified, a filter containing all elements is automatically used.</summary>
        ''' <returns>The amount of deleted PospaymentDetail objects</returns>
        Public Overloads Function DeleteMultiManyToOne(ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal posInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
            ' Deletes rows through the DAO, not entities held here. This collection's items are
            ' not passed in and are left as they are, even when the matching payment rows are
            ' removed from the database. Me.Transaction is the only collection state used.
            Dim dao As DaoClasses.PospaymentDetailDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreatePospaymentDetailDAO()
            Return dao.DeleteMulti(Me.Transaction, paymentTypeInstance, posInstance)
        End Function

        ''' <summary>Updates a set of entities of type 'PospaymentDetail' matching the filter, with the field values of the passed entity. Fields which are not marked as changed in the passed entity are not updated, unless all fields are marked as changed. This method is usefull for since the entities in a set of PospaymentDetail objects do not have to be all of the same type, so derived types are supported.</summary>
        ''' <param name="entityWithNewValues">Entity which holds the new values for the entities to update. The entity is also passed to the DAO Layer which checks to see which fields actually have to be updated, and then passes this information to a dynamic constructed query.</param>
        ''' <returns>The amount of updated PospaymentDetail objects</returns>
        ''' <remarks>Uses the primary key fields to determine whether an entity to update is already present in the target collection. If so, that particular entity is not updated, as it is considered dirty.</remarks>
        Public Overloads Function UpdateMultiManyToOne(ByVal entityWithNewValues As EntityClasses.PospaymentDetailEntity, ByVal paymentTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal posInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
            ' Bulk update through the DAO. Only entityWithNewValues, Me.Transaction and the two
            ' related instances are passed, so payment details already loaded in this collection
            ' are not refreshed with the new values.
            Dim dao As DaoClasses.PospaymentDetailDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreatePospaymentDetailDAO()
            Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, paymentTypeInstance, posInstance)
        End Function

        ''' <summary>Gets a datatable with all entities of type Entity which match the filter in selectFilter.</summary>
        ''' <param name="selectFilter">A predicate expression which should be used as the select filter, or Null if no filter is to be used.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum amount of items to return upon retrieval or 0 if all items should be returned</param>
        ''' <param name="sortClauses">An ordered list of SortClauses which should be used to sort the items to return or Null if no sort is specified.</param>
        ''' <returns>A datatable with all entities which match the filter specified</returns>
        Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As System.Data.DataTable
            ' Shared, so no collection instance and therefore no transaction is involved.
            ' Relations are Nothing and paging is off (0, 0).
            Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
        End Function

        ''' <summary>Gets a datatable with all entities of type Entity which match the filter in selectFilter.</summary>
        ''' <param name="selectFilter">A predicate expression which should be used as the select filter, or Null if no filter is to be used.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum amount of items to return upon retrieval or 0 if all items should be returned</param>
        ''' <param name="sortClauses">An ordered list of SortClauses which should be used to sort the items to return or Null if no sort is specified.</param>
        ''' <param name="relations">The set of relations to walk to construct to total query</param>
        ''' <returns>A datatable with all entities which match the filter specified</returns>
        Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection) As System.Data.DataTable
            ' Same as the three-argument form, but joins along the given relations. Paging is
            ' still off.
            Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
        End Function

        ''' <summary>Gets a datatable with all entities of type Entity which match the filter in selectFilter.</summary>
        ''' <param name="selectFilter">A predicate expression which should be used as the select filter, or Null if no filter is to be used.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum amount of items to return upon retrieval or 0 if all items should be returned</param>
        ''' <param name="sortClauses">An ordered list of SortClauses which should be used to sort the items to return or Null if no sort is specified.</param>
        ''' <param name="relations">The set of relations to walk to construct to total query</param>
        ''' <param name="pageNumber">The page number to return, in respect of maxNumberOfItemsToReturn as page size.</param>
        ''' <param name="pageSize">The page size, when pageNumber is specified. When pageNumber is specified, but pageSize is 0, pageSize defaults to maxNumberOfItemsToReturn.</param>
        ''' <returns>A datatable with all entities which match the filter specified</returns>
        Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As System.Data.DataTable
            ' The DAO takes its arguments in a different order from this method (maximum, sort,
            ' filter, then relations and paging). Keep that mapping intact when either signature
            ' changes, because the types alone do not catch a swap between the paging integers.
            Dim dao As DaoClasses.PospaymentDetailDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreatePospaymentDetailDAO()
            Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Gets a scalar value, calculated with the aggregate function specified, applied on the field specified.</summary>
        ''' <param name="fieldIndex">Index of the field to apply the aggregate on</param>
        ''' <param name="aggregateToApply">The AggregateFunction to apply</param>
        ''' <returns>The scalar value which is the result of the aggregate function.</returns>
        Public Overloads Function GetScalar(ByVal fieldIndex As PospaymentDetailFieldIndex, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
            ' Passes no expression, filter, relations or group-by. A preset expression or
            ' aggregate on the field can still apply; see the rules in the full overload.
            Return Me.GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Gets a scalar value, calculated with the aggregate function specified, applied on the field specified.</summary>
        ''' <param name="fieldIndex">Index of the field to apply the aggregate on</param>
        ''' <param name="expressionToExecute">The expression to execute on the server</param>
        ''' <param name="aggregateToApply">The AggregateFunction to apply</param>
        ''' <returns>The scalar value which is the result of the aggregate function.</returns>
        Public Overloads Function GetScalar(ByVal fieldIndex As PospaymentDetailFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
            ' Adds a server-side expression. Filter, relations and group-by stay Nothing.
            Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>Gets a scalar value, calculated with the aggregate function specified, applied on the field specified.</summary>
        ''' <param name="fieldIndex">Index of the field to apply the aggregate on</param>
        ''' <param name="expressionToExecute">The expression to execute on the server</param>
        ''' <param name="aggregateToApply">The AggregateFunction to apply</param>
        ''' <param name="Filter">PredicateExpression to limit the contents of the collection, can be null</param>
        ''' <returns>The scalar value which is the result of the aggregate function.</returns>
        Public Overloads Function GetScalar(ByVal fieldIndex As PospaymentDetailFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Object
            ' Adds a Filter. Relations and group-by stay Nothing, so the filter may only use
            ' PospaymentDetail fields.
            Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
        End Function

        ''' <summary>Gets a scalar value, calculated with the aggregate function specified, applied on the field specified.</summary>
        ''' <param name="fieldIndex">Index of the field to apply the aggregate on</param>
        ''' <param name="aggregateToApply">The AggregateFunction to apply</param>
        ''' <param name="Filter">PredicateExpression to limit the contents of the collection, can be null</param>
        ''' <param name="expressionToExecute">The expression to execute on the server</param>
        ''' <param name="groupByClause">The Group By clause to group results</param>
        ''' <returns>The scalar value which is the result of the aggregate function.</returns>
        Public Overloads Function GetScalar(ByVal fieldIndex As PospaymentDetailFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
            ' Relations are fixed to Nothing here. In the full overload relations come before
            ' groupByClause, so these two positions must not be swapped.
            Return Me.GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
        End Function

        ''' <summary>Gets a scalar value, calculated with the aggregate function specified, applied on the field specified.</summary>
        ''' <param name="fieldIndex">Index of the field to apply the aggregate on</param>
        ''' <param name="aggregateToApply">The AggregateFunction to apply</param>
        ''' <param name="Filter">PredicateExpression to limit the contents of the collection, can be null</param>
        ''' <param name="expressionToExecute">The expression to execute on the server</param>
        ''' <param name="groupByClause">The Group By clause to group results</param>
        ''' <param name="relations">A RelationCollection instance holding the relations used for this GetScalar() call.</param>
        ''' <returns>The scalar value which is the result of the aggregate function.</returns>
        Public Overridable Overloads Function GetScalar(ByVal fieldIndex As PospaymentDetailFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
            ' A one-field set, so the query yields a single aggregated value for the field named
            ' by fieldIndex.
            Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = New SD.LLBLGen.Pro.ORMSupportClasses.EntityFields(1)
            ' A fresh field object is created on every call, so the changes below never touch a
            ' shared field definition.
            fields(0) = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldFactory.Create(fieldIndex)
            ' A caller-supplied expression replaces the field's own. Passing Nothing keeps an
            ' expression the field already has, and leaves it Nothing only when the field had
            ' none.
            If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
                fields(0).ExpressionToApply = expressionToExecute
            End If
            ' The same rule applies to the aggregate: AggregateFunction.None keeps a preset
            ' aggregate. Example: a payment amount field preset to Sum with None passed still
            ' sums; passing Count applies Count instead.
            If fields(0).AggregateFunctionToApply = SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None OrElse aggregateToApply <> SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None Then
                fields(0).AggregateFunctionToApply = aggregateToApply
            End If
            Dim dao As DaoClasses.PospaymentDetailDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreatePospaymentDetailDAO()
            ' Runs within Me.Transaction when the collection has one, so the aggregate is read in
            ' the same transaction as the collection's other work.
            Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
        End Function

        ''' <summary>Creates a new transaction object</summary>
        ''' <param name="levelOfIsolation">The level of isolation.</param>
        ''' <param name="name">The name.</param>
        ''' <returns>A new ITransaction instance.</returns>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
            ' Transactions started through this collection are this DAL's
            ' HelperClasses.Transaction, built with the given isolation level and name.
            Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
        End Function

        ''' <summary>CreateDAOInstance() is used by the base class Fill() method to create the necessary DAO which will actually retrieve the entities. </summary>
        ''' <returns>A new DAO object of the type needed to generate this CollectionClasses.PospaymentDetailCollection object.</returns>
        Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
            ' Must return the PospaymentDetail DAO. The base class uses it to fill this
            ' collection, so a DAO for another entity would fill it with the wrong rows.
            Return LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreatePospaymentDetailDAO()
        End Function

    End Class
End Namespace
