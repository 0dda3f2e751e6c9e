Imports System
Imports System.Data
Imports System.Data.Common
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access

Namespace DaoClasses
	''' <summary>DAO class for the table "VendorPaymentVoucher". Will contain the methods to control persistence for all entities of type 'VendorPaymentVoucherEntity'.</summary>
	Public Class VendorPaymentVoucherDAO
		Inherits DaoBase
	
		''' <summary>CTor</summary>
		Public Sub New()
			' Uses the DynamicQueryEngine from the imported Access DQE namespace and no
			' inheritance hierarchy. The entity name is the EntityType enum member's name.
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance(), new DynamicQueryEngine(), InheritanceHierarchyType.None, EntityType.VendorPaymentVoucherEntity.ToString(), new VendorPaymentVoucherEntityFactory())
		End Sub

		' για contructor injection
		Friend Sub New(inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, typeOfInheritance As InheritanceHierarchyType, entityName As String, entityFactory As IEntityFactory)
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		''' <summary>Retrieves in the calling VendorPaymentVoucherCollection object all VendorPaymentVoucherEntity objects which have an FK relation to specified foreign entity. This method also allows to set a dynamic filter and prefetch paths onto the to be created query.</summary>
		''' <param name="containingTransaction">A transaction object with is currently in progress. NULL if not applicable.</param>
		''' <param name="collectionToFill">Collection to fill with the entity objects</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When used with paging, this value specifies the page size. When 0, the query will return all results</param>
		''' <param name="sortClauses">A SortExpression object holding zero or more sort clauses used to sort the resultset returned by the query.</param>
		''' <param name="entityFactoryToUse">Factory to use to create entity objects out of the resultset rows.</param>
		''' <param name="Filter">Filter to filter out items from the resultset.</param>
		''' <param name="accountChequeInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be returned.</param>
		''' <param name="bankInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be returned.</param>
		''' <param name="bankAccountInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be returned.</param>
		''' <param name="cashAccountInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be returned.</param>
		''' <param name="paymentTypeInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be returned.</param>
		''' <param name="vendorInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be returned.</param>
		''' <param name="pageNumber">The page to load (page numbering starts with 1). Pass 0 for no paging. Non-multiples of PageSize will yield a partial last page using PageSize elements/page.</param>
		''' <param name="pageSize">The page size to use, pass 0 for no paging. Non-multiples of PageSize will yield a partial last page using PageSize elements/page.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function GetMulti(containingTransaction As ITransaction, collectionToFill As IEntityCollection, maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression, accountChequeInstance As IEntity, bankInstance As IEntity, bankAccountInstance As IEntity, cashAccountInstance As IEntity, paymentTypeInstance As IEntity, vendorInstance As IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			' This persists on the DAO instance. Every later fetch through this object uses the
			' factory passed here until another call replaces it.
			me.EntityFactoryToUse = entityFactoryToUse
			' The fields object only supplies column references for the foreign-key predicates.
			' Nothing is read from its values.
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorPaymentVoucherEntity)
			Dim fkFilter As IPredicateExpression = CreateFilterUsingForeignKeys(accountChequeInstance, bankInstance, bankAccountInstance, cashAccountInstance, paymentTypeInstance, vendorInstance, fieldsToReturn)

			' The caller's filter is ANDed onto the foreign-key predicates, so it can only narrow
			' them. If all six instances and the filter are Nothing, only paging and
			' maxNumberOfItemsToReturn limit the result.
			If Filter IsNot Nothing Then
				fkFilter.AddWithAnd(Filter)
			End If

			Return PerformGetMultiAction(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, fkFilter, Nothing, Nothing, Nothing, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves a set of fields which are a projection of the targeted fields of all elements which apply to the filter into a datatable.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query. When used with paging, this value specifies the page size. When 0, the query will return all results</param>
		''' <param name="sortClauses">A SortExpression object holding zero or more sort clauses used to sort the resultset returned by the query.</param>
		''' <param name="selectFilter">Predicate to use as the select filter</param>
		''' <param name="relations">the relations object needed to walk the relations to target</param>
		''' <param name="pageNumber">The page to load (page numbering starts with 1). Pass 0 for no paging. Non-multiples of PageSize will yield a partial last page using PageSize elements/page.</param>
		''' <param name="pageSize">The page size to use, pass 0 for no paging. Non-multiples of PageSize will yield a partial last page using PageSize elements/page.</param>
		''' <returns>a datatable filled with the requested data.</returns>
		Public Overridable Function GetMultiAsDataTable(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression, selectFilter As IPredicate, relations As IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			' No foreign-key filter applies here; selectFilter and relations alone decide the
			' rows. Example: pageNumber 2 with pageSize 50 covers rows 51 to 100. With 70 matching
			' rows, that page returns rows 51 to 70.
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Deletes multiple entities directly from the persistent storage, without first fetching these entities. This method also allows to set a dynamic filter which filter entities to delete.</summary>
		''' <param name="containingTransaction">A transaction object which is currently in progress. NULL if not applicable.</param>
		''' <param name="accountChequeInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be deleted.</param>
		''' <param name="bankInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be deleted.</param>
		''' <param name="bankAccountInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be deleted.</param>
		''' <param name="cashAccountInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be deleted.</param>
		''' <param name="paymentTypeInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be deleted.</param>
		''' <param name="vendorInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be deleted.</param>
		''' <returns>the amount of deleted entities</returns>
		Public Function DeleteMulti(containingTransaction As ITransaction, accountChequeInstance As IEntity, bankInstance As IEntity, bankAccountInstance As IEntity, cashAccountInstance As IEntity, paymentTypeInstance As IEntity, vendorInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorPaymentVoucherEntity)
			' The filter is built exactly as for UpdateMulti, so the same six arguments select the
			' same rows for deletion. If all six are Nothing, no foreign-key predicate restricts
			' the delete.
			Dim fkFilter As IPredicateExpression = CreateFilterUsingForeignKeys(accountChequeInstance, bankInstance, bankAccountInstance, cashAccountInstance, paymentTypeInstance, vendorInstance, fieldsToReturn)
			Return MyBase.DeleteMulti(containingTransaction, fkFilter)
		End Function

		''' <summary>Updates entities directly in the persistent storage, without first fetching these entities. This method also allows to set a dynamic filter which filter entities to update.</summary>
		''' <param name="entityWithNewValues">An entity object of the same type as the type which is used for the update, with one or more new values.</param>
		''' <param name="containingTransaction">A transaction object which is currently in progress. NULL if not applicable.</param>
		''' <param name="accountChequeInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be updated.</param>
		''' <param name="bankInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be updated.</param>
		''' <param name="bankAccountInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be updated.</param>
		''' <param name="cashAccountInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be updated.</param>
		''' <param name="paymentTypeInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be updated.</param>
		''' <param name="vendorInstance">Instance of Related Entity to filter. Only related entities having an FK reference to this instance will be updated.</param>
		''' <returns>the amount of updated entities</returns>
		Public Function UpdateMulti(entityWithNewValues As IEntity, containingTransaction As ITransaction, accountChequeInstance As IEntity, bankInstance As IEntity, bankAccountInstance As IEntity, cashAccountInstance As IEntity, paymentTypeInstance As IEntity, vendorInstance As IEntity) As Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.VendorPaymentVoucherEntity)
			' The filter is built exactly as for DeleteMulti. Each non-Nothing instance adds one
			' more condition the updated rows must meet.
			Dim fkFilter As IPredicateExpression = CreateFilterUsingForeignKeys(accountChequeInstance, bankInstance, bankAccountInstance, cashAccountInstance, paymentTypeInstance, vendorInstance, fieldsToReturn)
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, fkFilter)
		End Function

		''' <summary>Gets the connection to use for the given transaction or the actual connection stored in the DataAccessAdapter in the CoreHelperObjects collection</summary>
		''' <param name="transactionToUse">Transaction to get connection from or Nothing if not present</param>
		''' <returns>Connection instance</returns>
		Protected Overrides Function DetermineConnectionToUse(transactionToUse As ITransaction) As IDbConnection
			' Connection choice is delegated to DbUtils, as in the other DAOs here. A change there
			' applies to all of them.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function

		''' <summary>Creates a new data-adapter object and returns it to the caller.</summary>
		''' <returns>A data-adapter object</returns>
		Protected Overrides Function CreateDataAdapter() As DbDataAdapter
			Return DbUtils.CreateDataAdapter()
		End Function

		''' <summary>Creates the filter predicate usign the foreign key fields of related entity fields.</summary>
		''' <param name="accountChequeInstance">Related entity instance to filter on.</param>
		''' <param name="bankInstance">Related entity instance to filter on.</param>
		''' <param name="bankAccountInstance">Related entity instance to filter on.</param>
		''' <param name="cashAccountInstance">Related entity instance to filter on.</param>
		''' <param name="paymentTypeInstance">Related entity instance to filter on.</param>
		''' <param name="vendorInstance">Related entity instance to filter on.</param>
		''' <param name="fieldsToReturn">EntityFields instance to use to test if the related instance has a PK or FK currently in this targeted entity's fields.</param>
		''' <returns>IPredicateExpression instance to use as a filter.</returns>
		Private Function CreateFilterUsingForeignKeys(accountChequeInstance As IEntity, bankInstance As IEntity, bankAccountInstance As IEntity, cashAccountInstance As IEntity, paymentTypeInstance As IEntity, vendorInstance As IEntity, fieldsToReturn As IEntityFields) As IPredicateExpression
			' Add joins predicates with AND. Passing a bank and a vendor, for example, matches
			' only vouchers carrying both keys.
			Dim toReturn As IPredicateExpression = new PredicateExpression()
			If accountChequeInstance IsNot Nothing
				' Index 9 is the cheque column by position in this entity's field list. It shifts
				' if the field order changes. A non-AccountChequeEntity instance makes CType throw
				' InvalidCastException.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(9), ComparisonOperator.Equal, CType(accountChequeInstance,AccountChequeEntity).StrChequeId))
			End If
			If bankInstance IsNot Nothing
				' The bank column is at index 14 here but at 11 in the receipt voucher. The two
				' classes' indexes are not interchangeable.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(14), ComparisonOperator.Equal, CType(bankInstance,BankEntity).StrBankId))
			End If
			If bankAccountInstance IsNot Nothing
				' Index 12 holds the bank account key, which happens to be the same position as in
				' the receipt voucher.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(12), ComparisonOperator.Equal, CType(bankAccountInstance,BankAccountEntity).StrBankAccountId))
			End If
			If cashAccountInstance IsNot Nothing
				' The cash account column is at index 13 here but at 4 in the receipt voucher.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(13), ComparisonOperator.Equal, CType(cashAccountInstance,CashAccountEntity).StrCashAccountId))
			End If
			If paymentTypeInstance IsNot Nothing
				' This is the only comparison against an integer key (IntPaymentTypeId); every
				' other filter value here is a string ID.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(2), ComparisonOperator.Equal, CType(paymentTypeInstance,PaymentTypeEntity).IntPaymentTypeId))
			End If
			If vendorInstance IsNot Nothing
				' Index 4 holds the vendor key in this entity. The same column is 3 in the debit
				' memo and 6 in the receipt voucher.
				toReturn.Add(New FieldCompareValuePredicate(fieldsToReturn(4), ComparisonOperator.Equal, CType(vendorInstance,VendorEntity).StrVendorId))
			End If

			Return toReturn
		End Function

	End Class
End Namespace
