Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Data.Common
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses



Namespace DaoClasses
	''' <summary>DAO class for the table 'ReceiptVoucherDetail'. All multi-entity fetches done using this class will not employ a uniquing strategy.</summary>
	Public Class ReceiptVoucherDetailDAO
		Inherits DaoBase

		''' <summary> CTor</summary>
		Public Sub New()
			' Fixes this DAO to the Access query engine and the ReceiptVoucherDetail factory. The
			' entity name string must match that factory.
			Call MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "ReceiptVoucherDetailEntity", New FactoryClasses.ReceiptVoucherDetailEntityFactory())
		End Sub


		''' <summary>
		''' Lets code inside the assembly supply its own inheritance provider, query engine and
		''' factory.
		''' </summary>
		Friend Sub New(inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
			Call MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub
#Region "Generated GetMulti methods"


		''' <summary>Retrieves entities of the type requested by using the filter specified. It uses the Account, ReceiptVoucher entity of this entity
		''' to construct the filter.</summary>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal accountInstance As IEntity, ByVal receiptVoucherInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The factory is stored on the DAO, so it still applies to later calls on this
			' instance.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ReceiptVoucherDetailEntity)

			' A Nothing instance adds no condition. Filter is joined with AND, so it narrows the
			' foreign-key match and never widens it.
			Dim selectFilter As IPredicateExpression = Me.CreateFilterUsingForeignKeys(accountInstance, receiptVoucherInstance, fieldsToReturn)
			If Filter IsNot Nothing Then
				selectFilter.AddWithAnd(Filter)
			End If
			' No relations or prefetch path are passed, because both foreign keys are columns of
			' the detail table itself.
			Return Me.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, selectFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves a datatable with the resultset of the entities defined in the filter.</summary>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As System.Data.DataTable
			Return Me.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


#End Region

#Region "Generated DeleteMulti/UpdateMulti methods"

		''' <summary>
		''' Deletes all entities of this type which point to the given related entities.
		''' </summary>
		''' <param name="containingTransaction"></param>
		''' <param name="accountInstance"></param>
		''' <param name="receiptVoucherInstance"></param>
		''' <returns></returns>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity, ByVal receiptVoucherInstance As IEntity) As Int32
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ReceiptVoucherDetailEntity)

			' Passing both instances deletes only lines for that account on that voucher. Passing
			' only receiptVoucherInstance deletes all of that voucher's lines. With both Nothing,
			' the filter holds no predicates.
			Dim deleteFilter As IPredicateExpression = Me.CreateFilterUsingForeignKeys(accountInstance, receiptVoucherInstance, fieldsToReturn)
			Return MyBase.DeleteMulti(containingTransaction, deleteFilter)
		End Function


		''' <summary>
		''' Updates all entities of this type which point to the given related entities with the values of entityWithNewValues.
		''' </summary>
		''' <param name="entityWithNewValues"></param>
		''' <param name="containingTransaction"></param>
		''' <param name="accountInstance"></param>
		''' <param name="receiptVoucherInstance"></param>
		''' <returns></returns>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity, ByVal receiptVoucherInstance As IEntity) As Int32
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.ReceiptVoucherDetailEntity)

			' The values of entityWithNewValues go to every matching line. With both instances
			' Nothing, the filter holds no predicates.
			Dim updateFilter As IPredicateExpression = Me.CreateFilterUsingForeignKeys(accountInstance, receiptVoucherInstance, fieldsToReturn)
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
		''' <param name="receiptVoucherInstance">Instance of ReceiptVoucher which is used as a filter element</param>
		Private Function CreateFilterUsingForeignKeys(ByVal accountInstance As IEntity, ByVal receiptVoucherInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			Dim filter As IPredicateExpression = New PredicateExpression()
			If accountInstance IsNot Nothing Then
				' 4 and 1 are positions in ReceiptVoucherDetail's field list, so reordering the
				' entity's fields changes which column is compared. DirectCast throws
				' InvalidCastException if an instance is not the expected entity type.
				filter.Add(New FieldCompareValuePredicate(fieldsToReturn(4), ComparisonOperator.Equal, DirectCast(accountInstance, AccountEntity).StrAccountId))
			End If
			If receiptVoucherInstance IsNot Nothing Then
				filter.Add(New FieldCompareValuePredicate(fieldsToReturn(1), ComparisonOperator.Equal, DirectCast(receiptVoucherInstance, ReceiptVoucherEntity).StrReceiptVoucherId))
			End If
			Return filter
		End Function


#End Region

	End Class
End Namespace
