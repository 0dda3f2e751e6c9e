Imports System
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlTypes
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace DaoClasses
    ''' <summary>
    ''' Data access for JournalDetailEntity rows, which are journal lines. Rows can be narrowed by
    ''' the account they post to and by their journal.
    ''' </summary>
    Public Class JournalDetailDAO
        Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase

#Region "Class Member Declarations"
#End Region


        Public Sub New()
        ' Access query engine with no inheritance, so every row is built as a plain
        ' JournalDetailEntity.
        MyBase.New(LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "JournalDetailEntity", New JournalDetailEntityFactory)
    End Sub

    Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, entityFactory As IEntityFactory)
        MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
    End Sub


        ''' <summary> Fetches entities of type 'JournalDetailEntity'  using the filter specified. The resultset is returned through the collection passed.</summary>
        ''' <returns> Returns true if succeeded, false otherwise</returns>
        ''' <remarks>The entityFactoryToUse instance is a stateless instance which is to be used for creating the entity. This way the collectionToFill can start streaming
        ''' in inherited types</remarks>
        Public Overloads Function GetMulti( _
                ByVal containingTransaction As ITransaction, _
                ByVal collectionToFill As IEntityCollection, _
                ByVal maxNumberOfItemsToReturn As Int64, _
                ByVal sortClauses As ISortExpression, _
                ByVal entityFactoryToUse As IEntityFactory, _
                ByVal Filter As IPredicateExpression, _
            accountInstance As IEntity, _
            journalInstance As IEntity, _
                ByVal pageNumber As Integer, _
                ByVal pageSize As Integer) As Boolean
            ' Set before the fetch, since PerformGetMultiAction takes no factory argument.
            MyBase.EntityFactoryToUse = entityFactoryToUse

            ' Create a bucket for the fields to return for the concerning entity, which will be used as the query selection.
            Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.JournalDetailEntity)

            ' Create the filter bucket to filter on the gathered FK fields and on the FK entity pks.
            Dim bucket As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, journalInstance, fieldsToReturn)


            ' ANDed onto the account and journal conditions, so the caller's filter only removes
            ' rows from that set.
            If Filter IsNot Nothing Then
                bucket.AddWithAnd(Filter)
            End If

            Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, bucket, Nothing, Nothing, Nothing, pageNumber, pageSize)
        End Function

        ''' <summary>Returns a datatable with the data of all JournalDetailEntity entities specified, selected on the specified fields and filtered using the filter. </summary>
        ''' <returns>A filled datatable</returns>
        Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
            Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
        End Function


#Region "Delete methods"

        ''' <summary>Deletes entities of type 'JournalDetailEntity' using a predicate expression</summary>
        ''' <param name="containingTransaction">If not null, the delete action will take place in the context of that transaction</param>
        ''' <returns>Amount of rows affected</returns>
        Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, _
    accountInstance As IEntity, _
    journalInstance As IEntity) As Int32

            Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.JournalDetailEntity)

            ' Create the filter bucket to filter on the gathered FK fields and on the FK entity pks.
            Dim selectBucket As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, _
                journalInstance, fieldsToReturn)

            ' When both instances are Nothing the bucket has no condition, so the delete is not
            ' restricted by account or journal.
            Return MyBase.DeleteMulti(containingTransaction, selectBucket)
        End Function
#End Region

#Region "Update methods"

        Public Overloads Function UpdateMulti( _
          ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, _
   accountInstance As IEntity, _
   journalInstance As IEntity) As Int32

            ' Create a new bucket
            Dim bucket As IPredicateExpression

            ' Create a bucket for the fields to return for the concerning entity, which will be used as the query selection.
            Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.JournalDetailEntity)

            ' Create the filter bucket to filter on the gathered FK fields and on the FK entity pks.
            bucket = CreateFilterUsingForeignKeys(accountInstance, _
       journalInstance, fieldsToReturn)

            ' All rows matched by the bucket take the values set in entityWithNewValues. The same
            ' unnarrowed case applies when both instances are Nothing.
            Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, bucket)
        End Function
#End Region

#Region "DBMS specific methods to override in each specific DAO implementation."
        ''' <summary>
        ''' Delegated to DbUtils so that a passed transaction and the data adapter come from the
        ''' same shared source as the other DAOs.
        ''' </summary>
        Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
            Return DbUtils.DetermineConnectionToUse(transactionToUse)
        End Function

        Protected Overrides Function CreateDataAdapter() As DbDataAdapter
            Return DbUtils.CreateDataAdapter()
        End Function

#End Region

#Region "Utility functions"

        ''' <summary>
        ''' Each instance that is not Nothing adds one equality condition, and the conditions are
        ''' joined with AND. Passing both gives the lines of that journal posting to that account.
        ''' </summary>
        Private Function CreateFilterUsingForeignKeys( _
        accountInstance As IEntity, journalInstance As IEntity, fieldsToReturn As IEntityFields) As IPredicateExpression
            ' Create a new bucket
            Dim bucket As IPredicateExpression = New PredicateExpression()

            If accountInstance IsNot Nothing Then
                ' Field position 3 is compared with the account id. The column is chosen by
                ' position, so reordering the entity's fields changes the filter. A
                ' non-AccountEntity throws InvalidCastException.
                bucket.Add(New FieldCompareValuePredicate(fieldsToReturn(3), ComparisonOperator.Equal, DirectCast(accountInstance, AccountEntity).StrAccountId))
            End If


            If journalInstance IsNot Nothing Then
                ' Field position 1 is compared with the journal id. Passing anything but a
                ' JournalEntity throws InvalidCastException.
                bucket.Add(New FieldCompareValuePredicate(fieldsToReturn(1), ComparisonOperator.Equal, DirectCast(journalInstance, JournalEntity).StrJournalId))
            End If

            Return bucket
        End Function

#End Region

    End Class
End Namespace
