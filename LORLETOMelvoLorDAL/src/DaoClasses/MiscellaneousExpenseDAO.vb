Option Strict On
Option Explicit On


Imports System
Imports System.Data
Imports System.Data.Common

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses

    ''' <summary>
    ''' This is the DAO class which is used to execute the queries needed to get, save, delete etc. MiscellaneousExpenseEntity objects. 
    ''' </summary>
    ''' <remarks>When a derived entity is passed to the methods of this class, make sure the entities are of the same hierarchy.</remarks>
    Public Class MiscellaneousExpenseDAO
        Inherits DaoBase


        ''' <summary>CTor</summary>
        Public Sub New()
            ' Binds this DAO to the Access query engine and to a non-inheriting entity named
            ' "MiscellaneousExpenseEntity". The name and the factory passed here must describe the
            ' same entity type.
            MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), _
                       CType(New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), DynamicQueryEngineBase), _
                       InheritanceHierarchyType.None, "MiscellaneousExpenseEntity", New MiscellaneousExpenseEntityFactory())
        End Sub

        ''' <summary>CTor which can be used for inheritance. It will up the inheritance tree until the root is found of the inheritance tree the requested entity is in.</summary>
        ''' <param name="inheritanceInfoProviderToUse">injected inheritance info provider</param>
        ''' <param name="dqeToUse">The DQE to use.</param>
        ''' <param name="typeOfInheritance">The type of inheritance used in the current entity class hierarchy as required for entity-type retrieval.</param>
        ''' <param name="entityName">The entityname to use.</param>
        ''' <param name="entityFactory">The entity Factory to use.</param>
        Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, _
                       ByVal dqeToUse As DynamicQueryEngineBase, _
                       ByVal typeOfInheritance As InheritanceHierarchyType, _
                       ByVal entityName As String, _
                       ByVal entityFactory As IEntityFactory)
            ' Hands every dependency straight to the base, so code in this assembly can supply its
            ' own engine, inheritance provider or factory.
            MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
        End Sub

        ''' <summary>Retrieves in the calling MiscellaneousExpenseCollection object all MiscellaneousExpenseEntity objects which have a relation to the passed in AccountEntity, using a relation of type n:1</summary>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Sort clauses to sort the query result, if any.</param>
        ''' <param name="entityFactoryToUse">Factory to use to create the entities to fill the collection with.</param>
        ''' <param name="containingTransaction">The transaction object to use for executing the query. If not specified/ Nothing, a normal database connection will be used</param>
        ''' <param name="Filter">Extra filter to limit the resultset further</param>
        ''' <param name="accountInstance">AccountEntity object to use as a filter in the query</param>
        ''' <param name="pageNumber">Page number to retrieve, when using paging.</param>
        ''' <param name="pageSize">Number of items per page to return, when using paging.</param>
        Public Overloads Function [GetMulti](ByVal containingTransaction As ITransaction,
                                      ByVal collectionToFill As IEntityCollection,
                                      ByVal maxNumberOfItemsToReturn As Int64,
                                      ByVal sortClauses As ISortExpression,
                                      ByVal entityFactoryToUse As IEntityFactory,
                                      ByVal Filter As IPredicateExpression,
                                      ByVal accountInstance As IEntity,
                                      ByVal pageNumber As Integer,
                                      ByVal pageSize As Integer) As Boolean
            ' The factory is set on the DAO itself because the PerformGetMultiAction call below
            ' takes no factory argument.
            Me.EntityFactoryToUse = entityFactoryToUse
            ' A fresh field set of the expense entity. It is needed only so the account predicate
            ' can point at one of its fields by index.
            Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousExpenseEntity)
            ' When accountInstance is Nothing the returned expression holds no condition. The
            ' fetch is then limited only by Filter, the row limit and paging.
            Dim bucket As IPredicateExpression = Me.CreateFilterUsingForeignKeys(accountInstance, fieldsToReturn)

            If Filter IsNot Nothing Then
                ' The caller's filter is joined with AND after the account condition, so it can
                ' narrow the account match but never widen it.
                bucket.AddWithAnd(Filter)
            End If

            ' No relations are passed, so no JOINs are built. Filter should therefore test only
            ' fields of the expense entity itself.
            Return MyBase.PerformGetMultiAction(containingTransaction,
                                                collectionToFill,
                                                maxNumberOfItemsToReturn,
                                                sortClauses,
                                                bucket,
                                                Nothing,
                                                Nothing, Nothing, pageNumber, pageSize)
        End Function

        ''' <summary>Performs the select query to retrieve the resultset represented by this resultsetfields object using the parameters specified and returns a fresh DataTable with the resultset.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Sort clauses to sort the query result, if any.</param>
        ''' <param name="selectFilter">Predicate to use to filter the items to return i.e. to get a filtered projection on the persistent storage.</param>
        ''' <param name="relations">RelationCollection instance with the relations to walk to construct the required JOINs. It's recommended to use the static Relations class to produce the RelationCollection</param>
        ''' <param name="pageNumber">Page number to retrieve, when using paging.</param>
        ''' <param name="pageSize">Number of items per page to return, when using paging.</param>
        Public Overridable Overloads Function [GetMultiAsDataTable](ByVal maxNumberOfItemsToReturn As Int64,
                                      ByVal sortClauses As ISortExpression,
                                      ByVal selectFilter As IPredicate,
                                      ByVal relations As IRelationCollection,
                                      ByVal pageNumber As Integer,
                                      ByVal pageSize As Integer) As DataTable
            ' A thin pass-through, kept Overridable so a derived DAO can change how the DataTable
            ' projection is fetched.
            Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function

        ''' <summary>Retrieves in the calling MiscellaneousExpenseCollection object all MiscellaneousExpenseEntity objects which are related via a relation of type '1:n' with the passed in MiscellaneousPaymentEntity object.</summary>
        ''' <param name="containingTransaction">The transaction object to use for executing the query. If not specified/ Nothing, a normal database connection will be used</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Sort clauses to sort the query result, if any.</param>
        ''' <param name="entityFactoryToUse">Factory to use to create the entities to fill the collection with.</param>
        ''' <param name="miscellaneousPaymentInstance">MiscellaneousPaymentEntity instance which is to be used as a filter in this GetMulti() call. MiscellaneousExpenseEntity objects related to it will be retrieved.</param>
        ''' <remarks>The MiscellaneousPaymentDetailEntity object is used as an intermediate object. MiscellaneousExpenseEntity objects which are related to this MiscellaneousPaymentEntity or to one MiscellaneousPaymentDetailEntity object which is related to this MiscellaneousPaymentEntity, both case included, are retrieved.</remarks>
        Public Overloads Function [GetMultiUsingMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail](ByVal containingTransaction As ITransaction, _
                                      ByVal collectionToFill As IEntityCollection, _
                                      ByVal maxNumberOfItemsToReturn As Int64, _
                                      ByVal sortClauses As ISortExpression, _
                                      ByVal entityFactoryToUse As IEntityFactory, _
                                      ByVal miscellaneousPaymentInstance As IEntity, _
                                      ByVal pageNumber As Integer, _
                                      ByVal pageSize As Integer) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousExpenseEntity)
            Dim relations As RelationCollection = New RelationCollection()
            ' The first join runs from the expense to its payment detail rows, which get the alias
            ' "MiscellaneousPaymentDetail_".
            relations.Add(MiscellaneousExpenseEntity.Relations.MiscellaneousPaymentDetailEntityUsingStrMiscellaneousExpenseId, "MiscellaneousPaymentDetail_")
            ' The start alias here must equal the alias given above, so the payment is reached
            ' through those same detail rows. The payment side has no alias. Renaming only one of
            ' the two aliases breaks the chain.
            relations.Add(MiscellaneousPaymentDetailEntity.Relations.MiscellaneousPaymentEntityUsingStrMiscellaneousPaymentId, "MiscellaneousPaymentDetail_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' The predicate is built from field index 1 of the passed payment instance. The index
            ' is positional, and a Nothing instance fails here because it is dereferenced without
            ' a check.
            filter.Add(New FieldCompareValuePredicate(miscellaneousPaymentInstance.Fields(1), ComparisonOperator.Equal))

            ' Hands the joined filter to the base overload that takes relations together with page
            ' number and page size.
            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
        End Function
        ''' <summary>Retrieves in the calling MiscellaneousExpenseCollection object all MiscellaneousExpenseEntity objects which are related via a relation of type '1:n' with the passed in MiscellaneousPaymentEntity object.</summary>
        ''' <param name="containingTransaction">The transaction object to use for executing the query. If not specified/ Nothing, a normal database connection will be used</param>
        ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved</param>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">Sort clauses to sort the query result, if any.</param>
        ''' <param name="entityFactoryToUse">Factory to use to create the entities to fill the collection with.</param>
        ''' <param name="miscellaneousPaymentInstance">MiscellaneousPaymentEntity instance which is to be used as a filter in this GetMulti() call. MiscellaneousExpenseEntity objects related to it will be retrieved.</param>
        ''' <param name="prefetchPathToUse">The paths of the related entities to prefetch.</param>
        ''' <remarks>The MiscellaneousPaymentDetailEntity object is used as an intermediate object. MiscellaneousExpenseEntity objects which are related to this MiscellaneousPaymentEntity or to one MiscellaneousPaymentDetailEntity object which is related to this MiscellaneousPaymentEntity, both case included, are retrieved.</remarks>
        Public Overloads Function [GetMultiUsingMiscellaneousPaymentCollectionViaMiscellaneousPaymentDetail](ByVal containingTransaction As ITransaction, _
                                      ByVal collectionToFill As IEntityCollection, _
                                      ByVal maxNumberOfItemsToReturn As Int64, _
                                      ByVal sortClauses As ISortExpression, _
                                      ByVal entityFactoryToUse As IEntityFactory, _
                                      ByVal miscellaneousPaymentInstance As IEntity, _
                                      ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousExpenseEntity)
            Dim relations As RelationCollection = New RelationCollection()
            ' Uses the same two-step join and aliases as the paging overload above. Keep the two
            ' in step when either changes.
            relations.Add(MiscellaneousExpenseEntity.Relations.MiscellaneousPaymentDetailEntityUsingStrMiscellaneousExpenseId, "MiscellaneousPaymentDetail_")
            relations.Add(MiscellaneousPaymentDetailEntity.Relations.MiscellaneousPaymentEntityUsingStrMiscellaneousPaymentId, "MiscellaneousPaymentDetail_", String.Empty, JoinHint.None)

            Dim filter As IPredicateExpression = New PredicateExpression()
            ' The same positional field index 1 of the payment instance is used as in the paging
            ' overload. A Nothing instance is not accepted here either.
            filter.Add(New FieldCompareValuePredicate(miscellaneousPaymentInstance.Fields(1), ComparisonOperator.Equal))

            ' This overload takes a prefetch path instead of paging, so matching rows are bounded
            ' only by maxNumberOfItemsToReturn.
            Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
        End Function

        ''' <summary>Deletes from the persistent storage all MiscellaneousExpenseEntity objects with a single 1:n relation to the passed in related entity AccountEntity</summary>
        ''' <param name="accountInstance">Related entity AccountEntity owning the entities to delete, to be used as a filter</param>
        ''' <param name="containingTransaction">The transaction object to use for executing the query. If not specified/ Nothing, a normal database connection will be used</param>
        ''' <returns>number of deleted rows</returns>
        Public Overloads Function [DeleteMulti](ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity) As Integer
            Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousExpenseEntity)
            ' With accountInstance Nothing the filter carries no condition, so the delete is not
            ' narrowed to any account.
            Dim bucket As IPredicateExpression = Me.CreateFilterUsingForeignKeys(accountInstance, fieldsToReturn)

            ' Returns the row count reported by the base delete. Zero means no row matched the
            ' account.
            Return MyBase.DeleteMulti(containingTransaction, bucket)
        End Function

        ''' <summary>Updates all MiscellaneousExpenseEntity objects related with the passed in related entity AccountEntity, with the passed in updated values in entityWithNewValues</summary>
        ''' <param name="entityWithNewValues">Entity with the new values for the entities to update. Only fields which have changed will be updated.</param>
        ''' <param name="accountInstance">Related entity AccountEntity owning the entities to update.</param>
        ''' <param name="containingTransaction">The transaction object to use for executing the query. If not specified/ Nothing, a normal database connection will be used</param>
        ''' <returns>number of updated rows</returns>
        Public Overloads Function [UpdateMulti](ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity) As Integer
            Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.MiscellaneousExpenseEntity)
            ' With accountInstance Nothing the filter carries no condition, so the update is not
            ' narrowed to any account.
            Dim bucket As IPredicateExpression = Me.CreateFilterUsingForeignKeys(accountInstance, fieldsToReturn)

            ' Only the changed fields of entityWithNewValues are written, to every row the filter
            ' matches.
            Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, bucket)
        End Function
        Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As System.Data.IDbConnection
            ' Connection choice, with or without a transaction, is left to DbUtils, so this DAO
            ' and the income DAO resolve it the same way.
            Return DbUtils.DetermineConnectionToUse(transactionToUse)
        End Function

        Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
            ' The adapter also comes from DbUtils, keeping adapter creation in one shared place
            ' for both DAOs.
            Return DbUtils.CreateDataAdapter()
        End Function

        Private Function CreateFilterUsingForeignKeys(ByVal accountInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
            Dim bucket As IPredicateExpression = New PredicateExpression
            ' A missing account yields an empty expression rather than an error. GetMulti,
            ' DeleteMulti and UpdateMulti all take that to mean no account restriction.
            If accountInstance IsNot Nothing Then
                ' Field index 5 of the expense fields is compared with the account's StrAccountId.
                ' The index is positional, so reordering the entity fields would silently compare
                ' another column. DirectCast makes any IEntity that is not an AccountEntity throw
                ' InvalidCastException here.
                bucket.Add(New FieldCompareValuePredicate(fieldsToReturn(5), ComparisonOperator.Equal, DirectCast(accountInstance, AccountEntity).StrAccountId))
            End If
            Return bucket
        End Function
    End Class

End Namespace
