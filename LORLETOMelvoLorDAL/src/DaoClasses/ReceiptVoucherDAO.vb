Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Data.Common
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses



Namespace DaoClasses
	''' <summary>DAO class for the table 'ReceiptVoucher'. All multi-entity fetches done using this class will not employ a uniquing strategy.</summary>
	Public Class ReceiptVoucherDAO
		Inherits DaoBase

		''' <summary> CTor</summary>
		Public Sub New()
			' The public form fixes this DAO to the Access query engine and the ReceiptVoucher
			' factory. The name "ReceiptVoucherEntity" must stay paired with
			' ReceiptVoucherEntityFactory, and no inheritance hierarchy is assumed.
			Call MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "ReceiptVoucherEntity", New FactoryClasses.ReceiptVoucherEntityFactory())
		End Sub


		''' <summary>
		''' Lets code inside the assembly supply its own inheritance provider, query engine and
		''' factory instead of the fixed ones.
		''' </summary>
		Friend Sub New(inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
			Call MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
#Region "Generated GetMulti methods"


		''' <summary>Retrieves entities of the type requested by using the filter specified. It uses the Account, Bank, Currency entity of this entity
		''' to construct the filter.</summary>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal accountInstance As IEntity, ByVal bankInstance As IEntity, ByVal currencyInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The factory is stored on the DAO itself, so it stays in effect for later calls on
			' this instance, not only for this fetch.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ReceiptVoucherEntity)

			' A Nothing instance adds no condition. The foreign-key predicates and the caller's
			' Filter are joined with AND, so Filter can only narrow the result.
			Dim selectFilter As IPredicateExpression = Me.CreateFilterUsingForeignKeys(accountInstance, bankInstance, currencyInstance, fieldsToReturn)
			If Filter IsNot Nothing Then
				selectFilter.AddWithAnd(Filter)
			End If
			' Relations and prefetch path stay Nothing because every condition here is on
			' ReceiptVoucher's own columns.
			Return Me.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves a datatable with the resultset of the entities defined in the filter.</summary>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As System.Data.DataTable
			Return Me.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities of the type requested by using the relations via ReceiptVoucherDetail. It uses the Account entity
		''' to construct the filter.</summary>
		Public Function GetMultiUsingAccountCollectionViaReceiptVoucherDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ReceiptVoucherEntity)
			Dim relations As New RelationCollection()
			' The alias "ReceiptVoucherDetail_" names the detail side of this join, and the next
			' relation starts from that same alias so Account is reached through these detail
			' rows. This class uses no uniquing, so a voucher with several lines on the account
			' may be returned more than once.
			relations.Add(ReceiptVoucherEntityBase.Relations.ReceiptVoucherDetailEntityUsingStrReceiptVoucherId, "ReceiptVoucherDetail_")
			relations.Add(ReceiptVoucherDetailEntityBase.Relations.AccountEntityUsingStrAccountId, "ReceiptVoucherDetail_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The compared value comes from the given Account's field at index 1. accountInstance
			' cannot be Nothing here, unlike in the foreign-key filter.
			filter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

			' Paged form: pageNumber and pageSize go to the base GetMulti together with the joins.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves entities of the type requested by using the relations via ReceiptVoucherDetail and the prefetchPath used to prefetch elements related to this entity. It uses
		''' the Account entity to construct the filter.
		''' </summary>
		Public Function GetMultiUsingAccountCollectionViaReceiptVoucherDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal accountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ReceiptVoucherEntity)
			Dim relations As New RelationCollection()
			' Same join and alias pair as the paged overload. Change both together.
			relations.Add(ReceiptVoucherEntityBase.Relations.ReceiptVoucherDetailEntityUsingStrReceiptVoucherId, "ReceiptVoucherDetail_")
			relations.Add(ReceiptVoucherDetailEntityBase.Relations.AccountEntityUsingStrAccountId, "ReceiptVoucherDetail_", String.Empty, JoinHint.None)

			Dim filter As IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

			' The prefetch form takes no paging arguments.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function


#End Region

#Region "Generated DeleteMulti/UpdateMulti methods"

		''' <summary>
		''' Deletes all entities of this type which point to the given related entities.
		''' </summary>
		''' <param name="containingTransaction"></param>
		''' <param name="accountInstance"></param>
		''' <param name="bankInstance"></param>
		''' <param name="currencyInstance"></param>
		''' <returns></returns>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity, ByVal bankInstance As IEntity, ByVal currencyInstance As IEntity) As Int32
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ReceiptVoucherEntity)

			' With all three instances Nothing, the delete filter holds no predicates. The result
			' is the row count reported by the base DeleteMulti.
			Dim deleteFilter As IPredicateExpression = Me.CreateFilterUsingForeignKeys(accountInstance, bankInstance, currencyInstance, fieldsToReturn)
			Return MyBase.DeleteMulti(containingTransaction, deleteFilter)
		End Function


		''' <summary>
		''' Updates all entities of this type which point to the given related entities with the values of entityWithNewValues.
		''' </summary>
		''' <param name="entityWithNewValues"></param>
		''' <param name="containingTransaction"></param>
		''' <param name="accountInstance"></param>
		''' <param name="bankInstance"></param>
		''' <param name="currencyInstance"></param>
		''' <returns></returns>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity, ByVal bankInstance As IEntity, ByVal currencyInstance As IEntity) As Int32
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ReceiptVoucherEntity)

			' The values of entityWithNewValues go to every row that matches. With all three
			' instances Nothing, the filter holds no predicates.
			Dim updateFilter As IPredicateExpression = Me.CreateFilterUsingForeignKeys(accountInstance, bankInstance, currencyInstance, fieldsToReturn)
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, updateFilter)
		End Function


#End Region

#Region "Included code"

		''' <summary>
		''' Determines which connection to use, what's in the transaction or otherwise.
		''' </summary>
		''' <param name="transactionToUse">Can be a transaction object, or null if not available</param>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As System.Data.IDbConnection
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>
		''' Creates a data-adapter object.
		''' </summary>
		''' <returns>A new IDbDataAdapter object</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary>
		''' Creates the filter which needs to be used if the entities given as parameter to the delete/update call are used to point to the
		''' related entity.
		''' </summary>
		''' <param name="accountInstance">Instance of Account which is used as a filter element</param>
		''' <param name="bankInstance">Instance of Bank which is used as a filter element</param>
		''' <param name="currencyInstance">Instance of Currency which is used as a filter element</param>
		Private Function CreateFilterUsingForeignKeys(ByVal accountInstance As IEntity, ByVal bankInstance As IEntity, ByVal currencyInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			Dim filter As IPredicateExpression = New PredicateExpression()
			If accountInstance IsNot Nothing Then
				' 12, 11 and 5 are positions in ReceiptVoucher's field list, so reordering the
				' entity's fields changes which column is compared. DirectCast throws
				' InvalidCastException if an instance is not the expected entity type.
				filter.Add(New FieldCompareValuePredicate(fieldsToReturn(12), ComparisonOperator.Equal, DirectCast(accountInstance, AccountEntity).StrAccountId))
			End If
			If bankInstance IsNot Nothing Then
				filter.Add(New FieldCompareValuePredicate(fieldsToReturn(11), ComparisonOperator.Equal, DirectCast(bankInstance, BankEntity).StrBankId))
			End If
			If currencyInstance IsNot Nothing Then
				filter.Add(New FieldCompareValuePredicate(fieldsToReturn(5), ComparisonOperator.Equal, DirectCast(currencyInstance, CurrencyEntity).StrCurrencyId))
			End If
			Return filter
		End Function


#End Region

	End Class
End Namespace
