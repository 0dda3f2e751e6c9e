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
	''' Data access for JournalEntity rows. Rows are narrowed by currency, or reached through the
	''' accounts that their journal detail lines post to.
	''' </summary>
	Public Class JournalDAO
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase

#Region "Class Member Declarations"
#End Region


	Public Sub New()
		' Uses the Access query engine with no inheritance, so every row is built as a plain
		' JournalEntity.
		MyBase.New(LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance(), new SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "JournalEntity", new JournalEntityFactory)
	End Sub

	Friend Sub New(byval inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, byval typeOfInheritance As InheritanceHierarchyType, byval entityName As String, entityFactory As IEntityFactory)
		MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
	End Sub


		''' <summary> Fetches entities of type 'JournalEntity'  using the filter specified. The resultset is returned through the collection passed.</summary>
		''' <returns> Returns true if succeeded, false otherwise</returns>
		''' <remarks>The entityFactoryToUse instance is a stateless instance which is to be used for creating the entity. This way the collectionToFill can start streaming
		''' in inherited types</remarks>
		Public Overloads Function GetMulti(
				ByVal containingTransaction As ITransaction, 
				ByVal collectionToFill As IEntityCollection, 
				ByVal maxNumberOfItemsToReturn As Int64, 
				ByVal sortClauses As ISortExpression, 
				ByVal entityFactoryToUse As IEntityFactory, 
				ByVal Filter As IPredicateExpression, 
			currencyInstance As IEntity, 
				ByVal pageNumber As Integer, 
				ByVal pageSize As Integer)As Boolean
		' Assigned here because PerformGetMultiAction below takes no factory of its own.
		MyBase.EntityFactoryToUse = entityFactoryToUse

		' Create a bucket for the fields to return for the concerning entity, which will be used as the query selection.
		Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.JournalEntity)

		' Create the filter bucket to filter on the gathered FK fields and on the FK entity pks.
		Dim bucket As IPredicateExpression = CreateFilterUsingForeignKeys(currencyInstance, fieldsToReturn)
		
		
		' ANDed with the currency condition, so a caller filter can only narrow the currency
		' match.
		if Filter IsNot nothing then
			bucket.AddWithAnd(Filter)
		end if

		Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, bucket, Nothing, Nothing, Nothing, pageNumber, pageSize)
	End Function

		''' <summary>Returns a datatable with the data of all JournalEntity entities specified, selected on the specified fields and filtered using the filter. </summary>
		''' <returns>A filled datatable</returns>
		Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

	
		''' <summary> Fetches entities of type 'JournalEntity' using a relation of type 'AccountCollectionViaJournalDetail'. </summary>
		''' <returns>Returns true if succeeded, false otherwise</returns>
		''' <remarks>The resultset is returned through the collection passed.
		''' The entityFactoryToUse instance is a stateless instance which is to be used for creating the entity. This way the collectionToFill can start streaming
		''' in inherited types</remarks>
        Public Function GetMultiUsingAccountCollectionViaJournalDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, accountInstance As IEntity, _
     pageNumber As Integer, pageSize As Integer) As Boolean

        Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.JournalEntity)

        ' Two joins walk from Journal to JournalDetail to Account, so a journal qualifies when at
        ' least one of its lines posts to the given account.
        Dim relations As New RelationCollection()
        relations.Add(JournalEntityBase.Relations.JournalDetailEntityUsingStrJournalId, "JournalDetail_")
        ' Starts from the same "JournalDetail_" alias that the join above ends on, which chains
        ' this join onto those detail rows. Changing one alias without the other breaks the chain.
        relations.Add(JournalDetailEntityBase.Relations.AccountEntityUsingStrAccountId, "JournalDetail_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
        Dim pks As IPredicateExpression = New PredicateExpression()

        ' accountInstance must not be Nothing. Its field at position 1 is read directly, so
        ' Nothing throws NullReferenceException.
        pks.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))
        ' __LLBLGENPRO_USER_CODE_REGION_START GetMultiManyToMany
        ' __LLBLGENPRO_USER_CODE_REGION_END
        Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, pks, relations, pageNumber, pageSize)
    End Function

        ''' <summary> Fetches entities of type 'JournalEntity' using a relation of type 'AccountCollectionViaJournalDetail'. </summary>
        ''' <returns>Returns true if succeeded, false otherwise</returns>
        ''' <remarks>Will also retrieve all related entities as specified by the prefetchPathToUse object. 
        ''' <br/><br/>The resultset will be sorted following the rules specified by the sortClauses parameter. Using sorting you can achieve complex sorting schemes of the resultset.
        ''' <br/><br/>When only a set of actual objects thru entities are requested, a filter is specified which selects the entities to load into the collectionToFill
        ''' <br/><br/>The resultset is returned through the collection passed.</remarks>
        Public Function GetMultiUsingAccountCollectionViaJournalDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, accountInstance As IEntity, _
 prefetchPathToUse As IPrefetchPath) As Boolean

        Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.JournalEntity)

        ' This overload takes a prefetch path instead of paging. Its joins must be kept the same
        ' as in the paged overload above.
        Dim relations As New RelationCollection()
        relations.Add(JournalEntityBase.Relations.JournalDetailEntityUsingStrJournalId, "JournalDetail_")
        relations.Add(JournalDetailEntityBase.Relations.AccountEntityUsingStrAccountId, "JournalDetail_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)

        Dim pks As IPredicateExpression = New PredicateExpression()

        ' Same rule as the paged overload: accountInstance is dereferenced, so Nothing throws.
        pks.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))
        ' __LLBLGENPRO_USER_CODE_REGION_START GetMultiManyToMany
        ' __LLBLGENPRO_USER_CODE_REGION_END
        Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, pks, relations, prefetchPathToUse)

    End Function


#Region "Delete methods"

		''' <summary>Deletes entities of type 'JournalEntity' using a predicate expression</summary>
		''' <param name="containingTransaction">If not null, the delete action will take place in the context of that transaction</param>
		''' <returns>Amount of rows affected</returns>
        Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, _
    currencyInstance As IEntity) As Int32

        Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.JournalEntity)

        ' Create the filter bucket to filter on the gathered FK fields and on the FK entity pks.
        Dim selectBucket As IPredicateExpression = CreateFilterUsingForeignKeys(currencyInstance, fieldsToReturn)

        ' With currencyInstance Nothing the bucket is empty, and the delete is not limited to any
        ' currency.
        Return MyBase.DeleteMulti(containingTransaction, selectBucket)
    End Function
#End Region

#Region "Update methods"
        Public Overloads Function UpdateMulti( _
        ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, _
currencyInstance As IEntity) As Int32

        ' Create a new bucket
        Dim bucket As IPredicateExpression

        ' Create a bucket for the fields to return for the concerning entity, which will be used as the query selection.
        Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.JournalEntity)

        ' Create the filter bucket to filter on the gathered FK fields and on the FK entity pks.
        bucket = CreateFilterUsingForeignKeys(currencyInstance, fieldsToReturn)

        ' Every journal matched by the bucket receives the values set in entityWithNewValues.
        ' Nothing for currencyInstance leaves the update unnarrowed.
        Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, bucket)
        End Function
#End Region

#Region "DBMS specific methods to override in each specific DAO implementation."
		''' <summary>
		''' Connection and adapter creation are handed to DbUtils, as in the other DAOs here, so all
		''' of them obtain connections the same way.
		''' </summary>
		protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter() 
		End Function

#End Region		

#Region "Utility functions"

        ''' <summary>
        ''' Returns an empty bucket when currencyInstance is Nothing. Otherwise it returns one
        ''' equality condition on the currency.
        ''' </summary>
        Private Function CreateFilterUsingForeignKeys(
currencyInstance As IEntity, fieldsToReturn As IEntityFields) As IPredicateExpression
            ' Create a new bucket
            Dim bucket As IPredicateExpression = New PredicateExpression()

            If currencyInstance IsNot Nothing Then
                ' Field position 3 is matched against the currency id. The position picks the
                ' column, so reordering the entity's fields changes the filter. Passing anything
                ' but a CurrencyEntity throws InvalidCastException.
                bucket.Add(New FieldCompareValuePredicate(fieldsToReturn(3), ComparisonOperator.Equal, DirectCast(currencyInstance, CurrencyEntity).StrCurrencyId))
            End If

            Return bucket
        End Function

#End Region

	End Class
End Namespace
