Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Data.Common
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.DatabaseSpecific
Imports LORLETO.MelvoLor.DAL.EntityClasses


Namespace DaoClasses
    ''' <summary>
    ''' Implements the generic Data Access logic for the entity's table for the CustomerReceiptVoucherEntity object
    ''' </summary>
	Public Class CustomerReceiptVoucherDAO
		Inherits DaoBase

		''' <summary>CTor</summary>
		Public Sub New()
			' The entity name string and the factory must both name CustomerReceiptVoucherEntity.
			' InheritanceHierarchyType.None places the entity in no inheritance hierarchy.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), New DynamicQueryEngine(), InheritanceHierarchyType.None, "CustomerReceiptVoucherEntity", New FactoryClasses.CustomerReceiptVoucherEntityFactory() )
		End Sub

		''' <summary>CTor</summary>
		''' <remarks>Allows descendee DAOs to specify a different inheritanceInfoProvider, inheritance hierarchy type and typename</remarks>
		Friend Sub New(ByVal inheritanceInfoProviderToUse As IInheritanceInfoProvider, ByVal dqeToUse As DynamicQueryEngineBase, ByVal typeOfInheritance As InheritanceHierarchyType, ByVal entityName As String, ByVal entityFactory As IEntityFactory)
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory )
		End Sub
		
#Region "Generated DAO code: GetMulti()"

		''' <summary>Retrieves all entities directly or indirectly related to the passed in parameters via a foreign key relation</summary>
		''' <param name="containingTransaction">Transaction object isolating all actions inside.</param>
		''' <param name="collectionToFill">Collection to fill with the fetched entities.</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset.</param>
		''' <param name="entityFactoryToUse">the factory to use to produce the entity objects to add to the collection</param>
		''' <param name="filter">Extra filter to limit the resultset.</param>
		''' <param name="bankInstance">The bankInstance which has to be related to the resultset which will be returned by this method</param>
		''' <param name="bankAccountInstance">The bankAccountInstance which has to be related to the resultset which will be returned by this method</param>
		''' <param name="cashAccountInstance">The cashAccountInstance which has to be related to the resultset which will be returned by this method</param>
		''' <param name="currencyInstance">The currencyInstance which has to be related to the resultset which will be returned by this method</param>
		''' <param name="customerInstance">The customerInstance which has to be related to the resultset which will be returned by this method</param>
		''' <param name="paymentTypeInstance">The paymentTypeInstance which has to be related to the resultset which will be returned by this method</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Overloads Function GetMulti(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal filter As IPredicateExpression, ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal customerInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The factory is stored on this DAO instance, so it stays in effect for later calls on
			' the same instance, not only for this fetch.
			Me.EntityFactoryToUse = entityFactoryToUse
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerReceiptVoucherEntity)
			' The foreign-key tests are built first so the caller's filter can be appended to
			' them. The fields object only supplies the field definitions the predicates compare
			' against.
			Dim filterToUse As IPredicateExpression = CreateFilterUsingForeignKeys(bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, customerInstance, paymentTypeInstance, fields)

			' The extra filter is joined with AND, so it can only narrow the foreign-key match,
			' never widen it.
			If filter IsNot Nothing Then filterToUse.AddWithAnd(filter)

			Return MyBase.PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, filterToUse, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in an aggregate way all entities which match the filter specified</summary>
		''' <param name="selectFilter">The filter to apply.</param>
    Public Overridable Overloads Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression, ByVal selectFilter As IPredicate, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
      ' No foreign-key filter is added here. selectFilter and relations alone decide which rows
      ' fill the table.
      Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations,pageNumber, pageSize)
		End Function

#End Region

#Region "Generated DAO code: DeleteMulti()"

		''' <summary>Deletes all entities directly or indirectly related to the passed in parameters via a foreign key relation from the persistent storage</summary>
		Public Overloads Function DeleteMulti(ByVal containingTransaction As ITransaction, ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal customerInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Integer
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerReceiptVoucherEntity)
			' With all six instances Nothing the filter is empty, so the delete is not limited by
			' any foreign key.
			Dim filter As IPredicateExpression = CreateFilterUsingForeignKeys(bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, customerInstance, paymentTypeInstance, fields)

			Return MyBase.DeleteMulti(containingTransaction,filter)
		End Function

#End Region

#Region "Generated DAO code: UpdateMulti()"

		''' <summary>Updates entities directly or indirectly related to the passed in parameters via a foreign key relation which match the filter (if any) in the persistent storage. Using fields set in fields.</summary>
		Public Overloads Function UpdateMulti(ByVal entityWithNewValues As IEntity, ByVal containingTransaction As ITransaction, ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal customerInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Integer
			Dim fields As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerReceiptVoucherEntity)
			' Same rule as the delete: with all instances Nothing no foreign-key test limits which
			' rows receive the values from entityWithNewValues.
			Dim filter As IPredicateExpression = CreateFilterUsingForeignKeys(bankInstance, bankAccountInstance, cashAccountInstance, currencyInstance, customerInstance, paymentTypeInstance, fields)

			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filter)
		End Function

#End Region

#Region "Included Code"

#End Region

		''' <summary>Determines what the enum value is for the datasource used by this DAO</summary>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As IDbConnection
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a new DataAdapter instance</summary>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter
		End Function

		''' <summary>Creates the filter (predicateexpression) to use for an action based on a foreign key in the entity.</summary>
		Private Function CreateFilterUsingForeignKeys(ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal customerInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			Dim toReturn As IPredicateExpression = New PredicateExpression()

			' Each instance that is not Nothing adds an equality test on its key, and Add joins
			' the tests with AND. Passing a bank and a customer therefore matches only vouchers
			' for both. DirectCast throws InvalidCastException if the instance is not a BankEntity
			' or a type derived from it. The same holds for each line below with its own entity
			' type.
			If bankInstance IsNot Nothing Then	toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(CustomerReceiptVoucherFieldIndex.StrBankId), ComparisonOperator.Equal, DirectCast(bankInstance, BankEntity).StrBankId))
			If bankAccountInstance IsNot Nothing Then	toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(CustomerReceiptVoucherFieldIndex.StrBankAccountId), ComparisonOperator.Equal, DirectCast(bankAccountInstance, BankAccountEntity).StrBankAccountId))
			If cashAccountInstance IsNot Nothing Then	toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(CustomerReceiptVoucherFieldIndex.StrCashAccountId), ComparisonOperator.Equal, DirectCast(cashAccountInstance, CashAccountEntity).StrCashAccountId))
			If currencyInstance IsNot Nothing Then	toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(CustomerReceiptVoucherFieldIndex.StrCurrencyId), ComparisonOperator.Equal, DirectCast(currencyInstance, CurrencyEntity).StrCurrencyId))
			If customerInstance IsNot Nothing Then	toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(CustomerReceiptVoucherFieldIndex.StrCustomerId), ComparisonOperator.Equal, DirectCast(customerInstance, CustomerEntity).StrCustomerId))
			' Payment type is matched on an integer key, unlike the string keys above.
			If paymentTypeInstance IsNot Nothing Then	toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(CustomerReceiptVoucherFieldIndex.IntPaymentTypeId), ComparisonOperator.Equal, DirectCast(paymentTypeInstance, PaymentTypeEntity).IntPaymentTypeId))

			' If every instance is Nothing the expression is empty and restricts nothing.
			Return toReturn
		End Function
	End Class
End Namespace
