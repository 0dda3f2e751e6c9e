Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace CollectionClasses

    ''' <summary>
    ''' Serializable so the collection can be serialized; the protected constructor below completes
    ''' that. Every database call in this class gets a new DAO from DAOFactory. Instance methods
    ''' also pass this collection's Transaction.
    ''' </summary>
    <Serializable()>
    Public Class EmployeeAdditionTypeCollection
		Inherits EntityCollectionBase(Of EmployeeAdditionTypeEntity)

        ''' <summary> CTor </summary>
		Public Sub New()
			' The factory decides which entity objects are created when rows are loaded into this
			' collection.
			MyBase.New(new EmployeeAdditionTypeEntityFactory())
		End Sub

		''' <summary> CTor</summary>
		''' <param name="initialContents">The initial contents of this collection.</param>
		''' <remarks>Performs a shallow copy of the entities into the collection, so the entity objects are shared between the original list and this collection</remarks>
		Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of EmployeeAdditionTypeEntity))
			' MyBase.New sets the factory before AddRange, so the collection is set up when the
			' entities arrive.
			MyBase.New(new EmployeeAdditionTypeEntityFactory())
			Me.AddRange(initialContents)
		End Sub

        ''' <summary> CTor</summary>
        ''' <param name="entityFactoryToUse">The entity factory to use.</param>
        Public Sub New(ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
            ' Lets a caller supply its own factory, which then creates every entity loaded into
            ' this collection.
            MyBase.New(entityFactoryToUse)
        End Sub

        ''' <summary> CTor</summary>
        ''' <param name="info">The serialization info.</param>
        ''' <param name="context">The serialization context.</param>
        ''' <remarks>Used during serialization.</remarks>
        Protected Sub New(ByVal info As  System.Runtime.Serialization.SerializationInfo,
                          ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Needed for deserialization together with the Serializable attribute.
            MyBase.New(info, context)
        End Sub


        ''' <summary>Retrieves in this EntityCollection all EmployeeAdditionTypeEntity objects which are related via a relation of type 'm:1' to the passed in EntityInstance.
        ''' </summary>
        ''' <param name="accountInstance">Instance of entity which is related to the set of objects to load in this EntityCollection</param>
        ''' <returns>true on success, false otherwise</returns>
        Public Overloads Function GetMultiManyToOne(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) _
            As Boolean
            ' Uses the collection's own MaxNumberOfItemsToReturn and SortClauses, no filter, and 0
            ' for page number and page size.
            Return GetMultiManyToOne(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Nothing, 0, 0)
        End Function

        ''' <summary>Retrieves in this EntityCollection all EmployeeAdditionTypeEntity objects which are related via a relation of type 'm:1' to the passed in EntityInstance.
        ''' </summary>
        ''' <param name="accountInstance">Instance of entity which is related to the set of objects to load in this EntityCollection</param>
        ''' <param name="Filter">Extra filter to limit the resultset.</param>
        ''' <returns>true on success, false otherwise</returns>
        Public Overloads Function GetMultiManyToOne(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity,
                                                    ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) _
            As Boolean
            ' Same defaults as the overload above, with the caller's Filter.
            Return GetMultiManyToOne(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, Filter, 0, 0)
        End Function

        ''' <summary>Retrieves in this EntityCollection all EmployeeAdditionTypeEntity objects which are related via a relation of type 'm:1' to the passed in EntityInstance.
        ''' </summary>
        ''' <param name="accountInstance">Instance of entity which is related to the set of objects to load in this EntityCollection</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
        ''' <param name="Filter">Extra filter to limit the resultset.</param>
        ''' <returns>true on success, false otherwise</returns>
        Public Overloads Function GetMultiManyToOne(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity,
                                                    ByVal maxNumberOfItemsToReturn As Long,
                                                    ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression,
                                                    ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) _
            As Boolean
            ' Page number and page size are fixed at 0.
            Return GetMultiManyToOne(accountInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
        End Function

        ''' <summary>Retrieves in this EntityCollection all EmployeeAdditionTypeEntity objects which are related via a relation of type 'm:1' to the passed in EntityInstance.
        ''' </summary>
        ''' <param name="accountInstance">Instance of entity which is related to the set of objects to load in this EntityCollection</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
        ''' <param name="Filter">Extra filter to limit the resultset.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true on success, false otherwise</returns>
        Public Overridable Overloads Function GetMultiManyToOne(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity,
                                                                ByVal maxNumberOfItemsToReturn As Long,
                                                                ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression,
                                                                ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression,
                                                                ByVal pageNumber As Integer,
                                                                ByVal pageSize As Integer) As Boolean
            Dim hasEntity As Boolean = False
            ' This is the same as accountInstance IsNot Nothing; the OrElse form only starts from
            ' False.
            hasEntity = hasEntity OrElse (accountInstance IsNot Nothing)
            If Not hasEntity Then
                ' With no account the query is not restricted to any account at all. Every row
                ' matching Filter comes back, or every row up to the limit when Filter is also
                ' Nothing. This method does not clear the collection on this path; that is left to
                ' GetMulti, while the branch below clears itself.
                Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
            Else
                ' Without this Clear the new rows would be added to whatever the collection
                ' already holds. Setting SuppressClearInGetMulti is how a caller asks for that
                ' appending.
                If Not MyBase.SuppressClearInGetMulti Then Me.Clear()

                ' A new DAO is created per call; nothing is kept on the collection.
                Dim dao As DaoClasses.EmployeeAdditionTypeDAO = FactoryClasses.DAOFactory.CreateEmployeeAdditionTypeDAO()
                ' Me is passed so the DAO fills this collection directly, and the Boolean result
                ' comes from the DAO. Transaction ties the read to the transaction set on this
                ' collection.
                Return dao.GetMulti(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, _
                                    Filter, accountInstance, pageNumber, pageSize)
            End If
        End Function


        ''' <summary>Deletes in the database all entities of type EmployeeAdditionTypeEntity using a relation of type 'm:1'. All entities which are related to the passed in entity will be deleted</summary>
        ''' <param name="accountInstance">Instance of entity which is mapped to an 'one' end of a m:1 relation. Entities which are mapped to the other end are targeted for deletion</param>
        ''' <remarks>Must be called in a transaction</remarks>
        Public Function DeleteMultiManyToOne(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) _
            As Integer

            Dim dao As DaoClasses.EmployeeAdditionTypeDAO = FactoryClasses.DAOFactory.CreateEmployeeAdditionTypeDAO()
            ' This works on the database only. Entities already loaded in this collection are
            ' neither removed nor marked deleted. The Transaction of this collection is passed, so
            ' the delete runs in that transaction. accountInstance is handed to the DAO without a
            ' Nothing check.
            Return dao.DeleteMulti(Transaction, accountInstance)
        End Function


        ''' <summary>Updates in the database all entities of type EmployeeAdditionTypeEntity using a relation of type 'm:1'.</summary>
        ''' <param name="entityWithNewValues">Entity with fields set which have to be updated for the entities in the database targeted by the other parameters.</param>
        ''' <param name="accountInstance">Instance of entity which is mapped to an 'one' end of a m:1 relation. Entities which are mapped to the other end are targeted for updating</param>
        ''' <returns>The number of updated entities</returns>
        ''' <remarks>Must be called in a transaction</remarks>
        Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As EmployeeAdditionTypeEntity,
                                             ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) _
            As Integer

            Dim dao As DaoClasses.EmployeeAdditionTypeDAO = FactoryClasses.DAOFactory.CreateEmployeeAdditionTypeDAO()
            ' Rows change in the database only. Entities already in this collection keep their old
            ' values until they are reloaded. The update runs in this collection's Transaction, as
            ' the remarks require.
            Return dao.UpdateMulti(entityWithNewValues, Transaction, accountInstance)
        End Function


        ''' <summary>Retrieves in this EntityCollection all EmployeeAdditionTypeEntity objects which are related via a relation of type 'm:n' to the passed in EntityInstance, using the relations specified in this collection.
        ''' </summary>
        ''' <param name="currencyInstance">Instance of entity which is related to the set of objects to load in this EntityCollection</param>
        ''' <returns>true on success, false otherwise</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeAddition(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) _
            As Boolean
            ' Uses the collection's limit and sort, with 0 for page number and page size.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeAddition(
                currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EntityCollection all EmployeeAdditionTypeEntity objects which are related via a relation of type 'm:n' to the passed in EntityInstance, using the relations specified in this collection.
        ''' </summary>
        ''' <param name="currencyInstance">Instance of entity which is related to the set of objects to load in this EntityCollection</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
        ''' <returns>true on success, false otherwise</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeAddition(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity,
                                                                                     ByVal maxNumberOfItemsToReturn As Long,
                                                                                     ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) _
            As Boolean
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeAddition(currencyInstance, maxNumberOfItemsToReturn,
                                                                                sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EntityCollection all EmployeeAdditionTypeEntity objects which are related via a relation of type 'm:n' to the passed in EntityInstance, using the relations specified in this collection.
        ''' </summary>
        ''' <param name="currencyInstance">Instance of entity which is related to the set of objects to load in this EntityCollection</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true on success, false otherwise</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeAddition(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity,
                                                                                     ByVal maxNumberOfItemsToReturn As Long,
                                                                                     ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression,
                                                                                     ByVal pageNumber As Integer,
                                                                                     ByVal pageSize As Integer) _
            As Boolean
            If Not MyBase.SuppressClearInGetMulti Then Me.Clear()
            Dim dao As DaoClasses.EmployeeAdditionTypeDAO = FactoryClasses.DAOFactory.CreateEmployeeAdditionTypeDAO()
            ' Unlike the account overloads, there is no Nothing check here. currencyInstance goes
            ' to the DAO as is, and the match runs through EmployeeAddition rows.
            Return dao.GetMultiUsingCurrencyCollectionViaEmployeeAddition(Transaction, Me, maxNumberOfItemsToReturn,
                                                                          sortClauses, MyBase.EntityFactoryToUse,
                                                                          currencyInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EntityCollection all EmployeeAdditionTypeEntity objects which are related via a relation of type 'm:n' to the passed in EntityInstance, using the relations specified in this collection.
        ''' </summary>
        ''' <param name="currencyInstance">Instance of entity which is related to the set of objects to load in this EntityCollection</param>
        ''' <param name="prefetchPathToUse">Prefetch path to use.</param>
        ''' <returns>true on success, false otherwise</returns>
        Public Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeAddition(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity,
                                                                                     ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) _
            As Boolean
            ' Prefetch variants take no paging arguments; limit and sort fall back to the
            ' collection's settings.
            Return GetMultiManyToManyUsingCurrencyCollectionViaEmployeeAddition(
                currencyInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EntityCollection all EmployeeAdditionTypeEntity objects which are related via a relation of type 'm:n' to the passed in EntityInstance, using the relations specified in this collection.
        ''' </summary>
        ''' <param name="currencyInstance">Instance of entity which is related to the set of objects to load in this EntityCollection</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
        ''' <param name="prefetchPathToUse">Prefetch path to use.</param>
        ''' <returns>true on success, false otherwise</returns>
        Public Overridable Function GetMultiManyToManyUsingCurrencyCollectionViaEmployeeAddition(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity,
                                                                                                 ByVal maxNumberOfItemsToReturn As Long,
                                                                                                 ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression,
                                                                                                 ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) _
            As Boolean
            If Not MyBase.SuppressClearInGetMulti Then Me.Clear()
            Dim dao As DaoClasses.EmployeeAdditionTypeDAO = FactoryClasses.DAOFactory.CreateEmployeeAdditionTypeDAO()
            ' Like the paged variant, this clears first unless SuppressClearInGetMulti is set. It
            ' then loads the related entities named by prefetchPathToUse together with the result.
            Return dao.GetMultiUsingCurrencyCollectionViaEmployeeAddition(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, currencyInstance, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EntityCollection all EmployeeAdditionTypeEntity objects which are related via a relation of type 'm:n' to the passed in EntityInstance, using the relations specified in this collection.
        ''' </summary>
        ''' <param name="employeeInstance">Instance of entity which is related to the set of objects to load in this EntityCollection</param>
        ''' <returns>true on success, false otherwise</returns>
        Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeAddition(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) _
            As Boolean
            ' Same defaults as the currency variant: the collection's limit and sort, with page
            ' number and page size 0.
            Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeAddition(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EntityCollection all EmployeeAdditionTypeEntity objects which are related via a relation of type 'm:n' to the passed in EntityInstance, using the relations specified in this collection.
        ''' </summary>
        ''' <param name="employeeInstance">Instance of entity which is related to the set of objects to load in this EntityCollection</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
        ''' <returns>true on success, false otherwise</returns>
        Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeAddition(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity,
                                                                                     ByVal maxNumberOfItemsToReturn As Long,
                                                                                     ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) _
            As Boolean
            Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeAddition(employeeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
        End Function

        ''' <summary>Retrieves in this EntityCollection all EmployeeAdditionTypeEntity objects which are related via a relation of type 'm:n' to the passed in EntityInstance, using the relations specified in this collection.
        ''' </summary>
        ''' <param name="employeeInstance">Instance of entity which is related to the set of objects to load in this EntityCollection</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>true on success, false otherwise</returns>
        Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeAddition(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity,
                                                                                     ByVal maxNumberOfItemsToReturn As Long,
                                                                                     ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression,
                                                                                     ByVal pageNumber As Integer,
                                                                                     ByVal pageSize As Integer) _
            As Boolean
            ' Clears first unless SuppressClearInGetMulti is set. employeeInstance reaches the DAO
            ' without a Nothing check and is matched through EmployeeAddition rows.
            If Not MyBase.SuppressClearInGetMulti Then Me.Clear()
            Dim dao As DaoClasses.EmployeeAdditionTypeDAO = FactoryClasses.DAOFactory.CreateEmployeeAdditionTypeDAO()
            Return dao.GetMultiUsingEmployeeCollectionViaEmployeeAddition(Transaction, Me, maxNumberOfItemsToReturn,
                                                                          sortClauses, MyBase.EntityFactoryToUse,
                                                                          employeeInstance, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in this EntityCollection all EmployeeAdditionTypeEntity objects which are related via a relation of type 'm:n' to the passed in EntityInstance, using the relations specified in this collection.
        ''' </summary>
        ''' <param name="employeeInstance">Instance of entity which is related to the set of objects to load in this EntityCollection</param>
        ''' <param name="prefetchPathToUse">Prefetch path to use.</param>
        ''' <returns>true on success, false otherwise</returns>
        Public Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeAddition(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity,
                                                                                     ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) _
            As Boolean
            ' Uses the collection's limit and sort with the given prefetch path.
            Return GetMultiManyToManyUsingEmployeeCollectionViaEmployeeAddition(employeeInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
        End Function

        ''' <summary>Retrieves in this EntityCollection all EmployeeAdditionTypeEntity objects which are related via a relation of type 'm:n' to the passed in EntityInstance, using the relations specified in this collection.
        ''' </summary>
        ''' <param name="employeeInstance">Instance of entity which is related to the set of objects to load in this EntityCollection</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
        ''' <param name="prefetchPathToUse">Prefetch path to use.</param>
        ''' <returns>true on success, false otherwise</returns>
        Public Overridable Function GetMultiManyToManyUsingEmployeeCollectionViaEmployeeAddition(ByVal employeeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity,
                                                                                                 ByVal maxNumberOfItemsToReturn As Long,
                                                                                                 ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression,
                                                                                                 ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) _
            As Boolean
            ' Same clearing rule as the paged employee variant; the prefetch path is loaded along
            ' with the result.
            If Not MyBase.SuppressClearInGetMulti Then Me.Clear()
            Dim dao As DaoClasses.EmployeeAdditionTypeDAO = FactoryClasses.DAOFactory.CreateEmployeeAdditionTypeDAO()
            Return dao.GetMultiUsingEmployeeCollectionViaEmployeeAddition(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeeInstance, prefetchPathToUse)
        End Function

        ''' <summary> Retrieves in this EntityCollection the requested subset multiple EmployeeAdditionTypeEntity objects based on the values in the FieldValues collection passed in via the parameter</summary>
        ''' <param name="selectFilter">Predicate to match with.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
        ''' <returns>DataTable with the resultset.</returns>
        Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate,
                                                              ByVal maxNumberOfItemsToReturn As Long,
                                                              ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) _
            As DataTable
            ' This is Shared, so no collection instance is filled and no collection's Transaction
            ' is used. The rows exist only in the returned DataTable. This overload passes Nothing
            ' for relations and 0 for page number and page size.
            Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
        End Function


        ''' <summary> Retrieves in this EntityCollection the requested subset multiple EmployeeAdditionTypeEntity objects based on the values in the FieldValues collection passed in via the parameter</summary>
        ''' <param name="selectFilter">Predicate to match with.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
        ''' <param name="relations">The set of relations to use which are needed to correctly match the fields from the selectFilter.</param>
        ''' <returns>DataTable with the resultset.</returns>
        Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate,
                                                              ByVal maxNumberOfItemsToReturn As Long,
                                                              ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression,
                                                              ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection) _
            As DataTable
            ' Paging is fixed at 0 for page number and page size.
            Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
        End Function


        ''' <summary> Retrieves in this EntityCollection the requested subset multiple EmployeeAdditionTypeEntity objects based on the values in the FieldValues collection passed in via the parameter</summary>
        ''' <param name="selectFilter">Predicate to match with.</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
        ''' <param name="relations">The set of relations to use which are needed to correctly match the fields from the selectFilter.</param>
        ''' <param name="pageNumber">The page to retrieve.</param>
        ''' <param name="pageSize">The page size of the page to retrieve.</param>
        ''' <returns>DataTable with the resultset.</returns>
        Public Overloads Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate,
                                                              ByVal maxNumberOfItemsToReturn As Long,
                                                              ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression,
                                                              ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection,
                                                              ByVal pageNumber As Integer, ByVal pageSize As Integer) _
            As DataTable
            ' The DAO takes the arguments in a different order from this method: limit, sort,
            ' filter, relations, then paging. Keep that order when editing the call.
            Dim dao As DaoClasses.EmployeeAdditionTypeDAO = FactoryClasses.DAOFactory.CreateEmployeeAdditionTypeDAO()
            Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber,
                                           pageSize)
        End Function

        ''' <summary>Gets a scalar value, using an aggregate function, calculated over the values in the column indicated by the fieldIndex.</summary>
        ''' <param name="fieldIndex">FieldIndex of the field of which the data is required.</param>
        ''' <param name="aggregateToApply">The aggregate function to apply for the value to return .</param>
        ''' <remarks>Useful for Scalar queries like MAX(fieldname).</remarks>
        Public Overloads Function GetScalar(ByVal fieldIndex As EmployeeAdditionTypeFieldIndex,
                                            ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) _
            As Object
            ' No expression, no filter, no relations and no grouping, so the aggregate runs over
            ' all rows of the table.
            Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
        End Function


        ''' <summary>Gets a scalar value, using an aggregate function, calculated over the values in the column indicated by the fieldIndex, applying the expressionToExecute and using the aggregateToApply.</summary>
        ''' <param name="fieldIndex">FieldIndex of the field of which a calculated value is required.</param>
        ''' <param name="expressionToExecute">The expression to apply (e.g. a case statement).</param>
        ''' <param name="aggregateToApply">The aggregate function to apply for the value to return .</param>
        ''' <remarks>Can be used to perform complex calculations.</remarks>
        Public Overloads Function GetScalar(ByVal fieldIndex As EmployeeAdditionTypeFieldIndex,
                                            ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression,
                                            ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) _
            As Object
            ' Adds an expression but still runs over all rows.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
        End Function


        ''' <summary>Gets a scalar value, using an aggregate function, calculated over the values in the column indicated by the fieldIndex, applying the expressionToExecute and using the aggregateToApply, with a modified Where clause</summary>
        ''' <param name="fieldIndex">FieldIndex of the field of which a calculated value is required.</param>
        ''' <param name="expressionToExecute">The expression to apply (e.g. a case statement).</param>
        ''' <param name="aggregateToApply">The aggregate function to apply for the value to return .</param>
        ''' <param name="Filter">Extra filter to limit the resultset used to calculate a scalar value.</param>
        ''' <remarks>Can be used to perform complex calculations where a Where clause modification is required.</remarks>
        Public Overloads Function GetScalar(ByVal fieldIndex As EmployeeAdditionTypeFieldIndex,
                                            ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression,
                                            ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction,
                                            ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) _
            As Object
            ' Filter limits the rows. No relations are passed, so a filter on fields of related
            ' entities needs the full overload with relations.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
        End Function

        ''' <summary>Gets a scalar value, using an aggregate function, calculated over the values in the column indicated by the fieldIndex, applying the expressionToExecute and using the aggregateToApply, with a modified Where clause and a group by clause.</summary>
        ''' <param name="fieldIndex">FieldIndex of the field of which a calculated value is required.</param>
        ''' <param name="expressionToExecute">The expression to apply (e.g. a case statement).</param>
        ''' <param name="aggregateToApply">The aggregate function to apply for the value to return .</param>
        ''' <param name="Filter">Extra filter to limit the resultset used to calculate a scalar value.</param>
        ''' <param name="groupByClause">group by clause to group values to calculate the scalar value for.</param>
        ''' <remarks>Can be used to perform complex calculations where a Where clause modification is required.</remarks>
        Public Overloads Function GetScalar(ByVal fieldIndex As EmployeeAdditionTypeFieldIndex,
                                            ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression,
                                            ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction,
                                            ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate,
                                            ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) _
            As Object
            ' Grouping without relations; the same limit on related fields applies.
            Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
        End Function

        ''' <summary>Gets a scalar value, using an aggregate function, calculated over the values in the column indicated by the fieldIndex, applying the expressionToExecute and using the aggregateToApply, with a modified Where clause and a group by clause.</summary>
        ''' <param name="fieldIndex">FieldIndex of the field of which a calculated value is required.</param>
        ''' <param name="expressionToExecute">The expression to apply (e.g. a case statement).</param>
        ''' <param name="aggregateToApply">The aggregate function to apply for the value to return .</param>
        ''' <param name="Filter">Extra filter to limit the resultset used to calculate a scalar value.</param>
        ''' <param name="relations">Set of relations required for the filter and/or group by clause.</param>
        ''' <param name="groupByClause">group by clause to group values to calculate the scalar value for.</param>
        ''' <remarks>Can be used to perform complex calculations where a Where clause modification is required.</remarks>
        Public Overridable Overloads Function GetScalar(ByVal fieldIndex As EmployeeAdditionTypeFieldIndex,
                                                        ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression,
                                                        ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction,
                                                        ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate,
                                                        ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection,
                                                        ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) _
            As Object
            ' A one-field set is built so the query selects only the requested column. fields(0)
            ' is the only field and carries both the expression and the aggregate.
            Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.EntityFields = New SD.LLBLGen.Pro.ORMSupportClasses.EntityFields _
                (1)
            fields(0) = EntityFieldFactory.Create(fieldIndex)
            ' Only set the expression to apply if there's one as the user may have set his own preset expression to the field. 
            If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then _
                fields(0).ExpressionToApply = expressionToExecute
            ' A preset aggregate on the field survives only when the caller passes
            ' AggregateFunction.None; any other value replaces it. For example, a field preset to
            ' Sum stays Sum when None is passed, but becomes Max when Max is passed. A field with
            ' no preset takes aggregateToApply as given, even if that is None.
            If fields(0).AggregateFunctionToApply = SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None _
                OrElse aggregateToApply <> SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None Then _
                fields(0).AggregateFunctionToApply = aggregateToApply
            Dim dao As DaoClasses.EmployeeAdditionTypeDAO = FactoryClasses.DAOFactory.CreateEmployeeAdditionTypeDAO()
            ' The scalar runs in this collection's Transaction. Filter, relations and
            ' groupByClause may each be Nothing, as the shorter overloads pass them.
            Return dao.GetScalar(fields, Transaction, Filter, relations, groupByClause)
        End Function


        ''' <summary>
        ''' Returns the same DAO type that the methods above create, so operations run by the base
        ''' class and by this class go through one DAO class.
        ''' </summary>
        Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
            Return FactoryClasses.DAOFactory.CreateEmployeeAdditionTypeDAO()
        End Function


        Protected Overrides Function _
            CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) _
            As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
            ' Transactions started through this collection use HelperClasses.Transaction with the
            ' requested isolation level and name.
            Return New HelperClasses.Transaction(levelOfIsolation, name)
        End Function

    End Class
End Namespace
