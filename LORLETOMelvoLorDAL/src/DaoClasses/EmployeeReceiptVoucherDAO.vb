Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace DaoClasses
	''' <summary>DAO class for the TABLE Employee_Receipt_Voucher</summary>
	Public Class EmployeeReceiptVoucherDAO
		Inherits DaoBase

		''' <summary>CTor</summary>
		Public Sub New()
			' Uses the Access query engine and no inheritance hierarchy, because the entity has no
			' subtypes.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), InheritanceHierarchyType.None, "EmployeeReceiptVoucherEntity", New FactoryClasses.EmployeeReceiptVoucherEntityFactory())
		End Sub


		''' <summary>CTor which will inject an InheritanceInfoProvider instance to the system, so inheritance hierarchies can be read.</summary>
		''' <param name="inheritanceInfoProviderToUse">The inheritance info provider to use.</param>
		''' <remarks>Only useful in inheritance hierarchies</remarks>
		Friend Sub New(inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary>Retrieves in the calling EmployeeReceiptVoucherCollection multiple EmployeeReceiptVoucherEntity objects.</summary>
		''' <param name="containingTransaction">A transaction object if the retrieval has to occur in a transaction. Otherwise null</param>
		''' <param name="collectionToFill">The collection to fill with the retrieved entities.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, pass null for no sorting.</param>
		''' <param name="entityFactoryToUse">The entity factory to use.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function GetMulti(containingTransaction As ITransaction, _
					collectionToFill As IEntityCollection, _
					maxNumberOfItemsToReturn As Long, _
					sortClauses As ISortExpression, _
					entityFactoryToUse As IEntityFactory, _
					Filter As IPredicateExpression, _
					bankInstance As IEntity,  _
					bankAccountInstance As IEntity,  _
					cashAccountInstance As IEntity,  _
					currencyInstance As IEntity,  _
					employeeInstance As IEntity,  _
					employeePurposeInstance As IEntity,  _
					paymentTypeInstance As IEntity,  _
					pageNumber As Integer, _
					pageSize As Integer) As Boolean

			' This sets the factory on the base DAO before the fetch, so the collection is filled
			' with entities from this factory. The setting stays on this DAO instance for later
			' calls.
			MyBase.EntityFactoryToUse = entityFactoryToUse
			' A fresh fields object is created on each call and is used only to build the
			' predicates.
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeReceiptVoucherEntity)
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys(bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeePurposeInstance, paymentTypeInstance, fields)

			If Filter IsNot Nothing Then 
				' The caller's filter is ANDed onto the foreign-key predicates, so it can only
				' narrow the result. filterToUse is never Nothing here because the helper always
				' returns an expression.
				filterToUse.AddWithAnd(Filter)
			End If

			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterToUse, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function


		''' <summary>Retrieves a datatable with the EmployeeReceiptVoucherEntity objects found in the database given the filter specified and using the relations passed to this method.</summary>
		''' <param name="maxNumberOfItemsToReturn">The max rownumber to return</param>
		''' <param name="sortClauses">The sort order (ORDER BY clauses) to apply</param>
		''' <param name="selectFilter">The filter to apply</param>
		''' <param name="relations">The relations object which contains the relations to use to join in the various tables for the filter/orderby clauses. MAY BE EMPTY.</param>
		''' <returns>Datatable with the results if succeeded, Nothing otherwise</returns>
		Public Overridable Function GetMultiAsDataTable(maxNumberOfItemsToReturn As Long, _
					sortClauses As ISortExpression, _
					selectFilter As IPredicate, _
					relations As IRelationCollection, _
					pageNumber As Integer, _
					pageSize As Integer) As DataTable

			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function


		''' <summary>Deletes rows from the database which are targeted by the filter specified. If no filter is specified, all rows are targeted. </summary>
		''' <param name="containingTransaction">A transaction object if the deletion has to occur in a transaction. Otherwise null</param>
		''' <returns>The amount of rows deleted</returns>
		Public Function DeleteMulti(containingTransaction As ITransaction,  _
					bankInstance As IEntity,  _
					bankAccountInstance As IEntity,  _
					cashAccountInstance As IEntity,  _
					currencyInstance As IEntity,  _
					employeeInstance As IEntity,  _
					employeePurposeInstance As IEntity,  _
					paymentTypeInstance As IEntity) As Integer

			Dim filter As IPredicateExpression
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeReceiptVoucherEntity)
			' With no instance given, the filter is empty and the delete targets every row of the
			' table.
			filter = CreateFilterUsingForeignKeys(bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeePurposeInstance, paymentTypeInstance, fields)
			Return MyBase.DeleteMulti(containingTransaction, filter)
		End Function


		''' <summary>Updates entities directly in the persistent storage. It updates rows targeted by the filter specified. </summary>
		''' <param name="containingTransaction">A transaction object if the update has to occur in a transaction. Otherwise null</param>
		''' <param name="entityWithNewValues">The entity which contains the new values. Only changed fields are used for the updates.</param>
		''' <returns>The amount of rows updated in the persistent storage</returns>
		Public Function UpdateMulti(entityWithNewValues As IEntity, containingTransaction As ITransaction, _
					bankInstance As IEntity,  _
					bankAccountInstance As IEntity,  _
					cashAccountInstance As IEntity,  _
					currencyInstance As IEntity,  _
					employeeInstance As IEntity,  _
					employeePurposeInstance As IEntity,  _
					paymentTypeInstance As IEntity) As Integer

			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeReceiptVoucherEntity)
			Dim filter As IPredicateExpression = CreateFilterUsingForeignKeys(bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, employeeInstance, employeePurposeInstance, paymentTypeInstance, fields)
			' Only the fields changed on entityWithNewValues are written, to every row the
			' foreign-key filter matches.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filter)
		End Function

#Region "Custom DAO code"
		
		''' <summary>
		''' Connections come from DbUtils, which is given the transaction, so this DAO shares the
		''' connection setup used by the rest of the data layer.
		''' </summary>
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As ITransaction) As System.Data.IDbConnection
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>
		''' Data adapters also come from DbUtils, keeping adapter creation in one place for every
		''' DAO.
		''' </summary>
		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function

#End Region

#Region "Included code"

		Private Function CreateFilterUsingForeignKeys(bankInstance As IEntity,  _
					bankAccountInstance As IEntity,  _
					cashAccountInstance As IEntity,  _
					currencyInstance As IEntity,  _
					employeeInstance As IEntity,  _
					employeePurposeInstance As IEntity,  _
					paymentTypeInstance As IEntity,   fieldsToReturn As IEntityFields) As IPredicateExpression
			' Builds the foreign-key filter: each instance that is not Nothing adds one equality
			' predicate, and the predicates are combined with AND. If every instance is Nothing
			' the expression stays empty and does not restrict the query, so DeleteMulti and
			' UpdateMulti then target every row.
			Dim toReturn As IPredicateExpression = New PredicateExpression()
			If bankInstance IsNot Nothing Then
				' The numbers passed to fieldsToReturn are fixed positions in the
				' EmployeeReceiptVoucher fields object and must stay in step with its field order.
				' The CType throws InvalidCastException when an entity of another type is passed
				' in this slot.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(14), ComparisonOperator.Equal,  ((CType(bankInstance, BankEntity)).StrBankId)))
			End If
			If bankAccountInstance IsNot Nothing Then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(15), ComparisonOperator.Equal,  ((CType(bankAccountInstance, BankAccountEntity)).StrBankAccountId)))
			End If
			If cashAccountInstance IsNot Nothing Then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(4), ComparisonOperator.Equal,  ((CType(cashAccountInstance, CashAccountEntity)).StrCashAccountId)))
			End If
			If currencyInstance IsNot Nothing Then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(8), ComparisonOperator.Equal,  ((CType(currencyInstance, CurrencyEntity)).StrCurrencyId)))
			End If
			If employeeInstance IsNot Nothing Then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(6), ComparisonOperator.Equal,  ((CType(employeeInstance, EmployeeEntity)).StrEmployeeId)))
			End If
			If employeePurposeInstance IsNot Nothing Then
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(7), ComparisonOperator.Equal,  ((CType(employeePurposeInstance, EmployeePurposeEntity)).StrEmployeePurposeId)))
			End If
			If paymentTypeInstance IsNot Nothing Then
				' Payment type is matched on its integer id, while the other foreign keys are
				' matched on string ids.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(2), ComparisonOperator.Equal,  ((CType(paymentTypeInstance, PaymentTypeEntity)).IntPaymentTypeId)))
			End If
			Return toReturn
		End Function

#End Region

	End Class
End Namespace
