' Reads, deletes and bulk-updates payment voucher detail rows through DaoBase, using LLBLGen's
' Access query engine. GetMulti, DeleteMulti and UpdateMulti all send their optional account and
' payment voucher entities to CreateFilterUsingForeignKeys. That helper ANDs one equality test per
' non-null entity on the matching foreign-key field. GetMulti also lets the caller AND on an extra
' filter and sets the entity factory the base class builds results with. Connections and data
' adapters come from the shared DBUtils helper.
Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace DaoClasses
	Public Class PaymentVoucherDetailDAO
		Inherits DaoBase
#Region "Class Member Declarations"
#End Region
		Public Sub New()
			' Default wiring: the inheritance-info singleton, a new Access query engine, no
			' inheritance hierarchy, and a detail entity factory.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "PaymentVoucherDetailEntity", New PaymentVoucherDetailEntityFactory())
		End Sub
		''' <summary>
		''' Friend constructor that lets code in this assembly inject other collaborators.
		''' </summary>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)

		End Sub
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression, ByVal accountInstance As IEntity, ByVal paymentVoucherInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Stored on the base instance, so this factory also governs later calls on this DAO
			' object.
			MyBase.EntityFactoryToUse = entityFactoryToUse
			Dim fieldsToReturnObject As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentVoucherDetailEntity)
			' With both related entities Nothing, the expression is empty. The caller's filter, if
			' given, is then the only restriction.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, paymentVoucherInstance, fieldsToReturnObject)
			If Filter IsNot Nothing Then
				filterToUse.AddWithAnd(Filter)
			End If
			' The filter, sort, row limit and paging go to the base fetch. The three Nothing
			' arguments add nothing beyond them.
			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterToUse, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function
		Public Overloads Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' Takes a caller-built predicate and relations directly and returns a DataTable. The
			' foreign-key helper is not used.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity, ByVal paymentVoucherInstance As IEntity) As Integer
			Dim fieldsToReturnObject As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentVoucherDetailEntity)
			' A null entity contributes no test. Passing only a voucher limits the delete to that
			' voucher's detail rows.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, paymentVoucherInstance, fieldsToReturnObject)
			' Returns the base class's integer result, running inside containingTransaction when
			' one is supplied.
			Return MyBase.DeleteMulti(containingTransaction, filterToUse)
		End Function

		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal accountInstance As IEntity, ByVal paymentVoucherInstance As IEntity) As Integer
			Dim fieldsToReturnObject As IEntityFields = LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.PaymentVoucherDetailEntity)
			' The same filter decides which detail rows take the values held in
			' entityWithNewValues.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, paymentVoucherInstance, fieldsToReturnObject)
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filterToUse)
		End Function


		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			' Delegates to DBUtils so connection choice matches the other DAOs.
			Return DBUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function

#Region "Included filter functionality"
		''' <summary>
		''' Predicates are ANDed. Given both an account and a voucher, the result is field 4 = the
		''' account id AND field 1 = the voucher id.
		''' </summary>
		Private Function CreateFilterUsingForeignKeys(ByVal accountInstance As IEntity, ByVal paymentVoucherInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			Dim filter As IPredicateExpression = New PredicateExpression()
			If accountInstance IsNot Nothing Then
				' The cast requires an AccountEntity, and any other entity type raises
				' InvalidCastException.
				filter.Add(New FieldCompareValuePredicate(fieldsToReturn.Item(4), ComparisonOperator.Equal, CType(accountInstance, AccountEntity).StrAccountId))
			End If
			If paymentVoucherInstance IsNot Nothing Then
				' The cast requires a PaymentVoucherEntity. Its StrPaymentVoucherId is matched
				' against field 1 of the detail field set.
				filter.Add(New FieldCompareValuePredicate(fieldsToReturn.Item(1), ComparisonOperator.Equal, CType(paymentVoucherInstance, PaymentVoucherEntity).StrPaymentVoucherId))
			End If
			Return filter
		End Function
#End Region
	End Class

End Namespace
