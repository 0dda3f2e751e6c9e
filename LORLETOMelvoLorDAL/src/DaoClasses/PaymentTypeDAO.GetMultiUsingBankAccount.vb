' Fetches PaymentType entities that are linked to one given bank account through an intermediate
' table: withdrawals, employee or customer receipt and payment vouchers, miscellaneous revenue or
' employee salary details. Every method joins PaymentType to the intermediate entity, aliased with
' that entity's name and a trailing underscore, and then joins that alias on to the bank account.
' It filters on the value held in field index 2 of the supplied bank account entity and hands the
' query to the inherited GetMulti. Each path has an overload that takes a prefetch path, and all
' but withdrawals also have one that takes a page number and page size.
Imports System
Imports System.Data.SqlTypes
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace DaoClasses
	''' <summary>DAO Class for the PaymentType entity.</summary>
	Partial Public Class PaymentTypeDAO
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase

		
		''' <summary>
		''' Fills collectionToFill with the payment types used by withdrawals that reference the
		''' given bank account, loading related data through prefetchPathToUse, and returns whatever
		''' the base GetMulti returns.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaWithdrawal(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			

			' Create relation collection
			Dim relations As New RelationCollection()
			' The first hop joins PaymentType to Withdrawal on the withdrawal's type id and gives
			' the Withdrawal side the alias "Withdrawal_". The next relation refers to that alias,
			' so the two strings must stay identical or the join chain no longer connects.
			relations.Add(PaymentTypeEntityBase.Relations.WithdrawalEntityUsingIntWithdrawalTypeId, "Withdrawal_")
			' The second hop starts from the aliased Withdrawal and ends at an unaliased bank
			' account (String.Empty). Because the filter field from bankAccountInstance carries no
			' alias, it binds to this joined bank account.
			relations.Add(WithdrawalEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "Withdrawal_", String.Empty, JoinHint.None)

			' A new predicate expression is built on each call, so no filter state is shared
			' between calls or with other methods of the DAO.
			Dim filterUsedInCollectionFetch As IPredicateExpression = New PredicateExpression()
			' When given only a field and an operator, the predicate compares against that field's
			' current value. The result therefore depends on what is loaded into field index 2 of
			' bankAccountInstance. A Nothing instance fails here before any query runs.
			filterUsedInCollectionFetch.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			' Relations and filter go to the base fetch together. The base call runs inside
			' containingTransaction when one is passed, and it applies the limit, sort and factory
			' arguments unchanged.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsedInCollectionFetch, relations, prefetchPathToUse)
		End Function

		
		''' <summary>
		''' This follows the same pattern as the withdrawal fetch, but the link runs through
		''' employee receipt vouchers, which join on their payment type id rather than a withdrawal
		''' type id.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			

			' Create relation collection
			Dim relations As New RelationCollection()
			' The end alias "EmployeeReceiptVoucher_" must match the start alias of the next
			' relation. Both overloads for this path use the same string.
			relations.Add(PaymentTypeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_")
			' The bank account end is left unaliased so the bank account field in the filter
			' resolves to this join rather than needing an alias of its own.
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filterUsedInCollectionFetch As IPredicateExpression = New PredicateExpression()
			' The bank account is matched only on the current value of its field at index 2, so
			' any other loaded values on bankAccountInstance have no effect on the query.
			filterUsedInCollectionFetch.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			' This overload passes a prefetch path, so related entities can be loaded alongside
			' the payment types in the same fetch operation.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsedInCollectionFetch, relations, prefetchPathToUse)
		End Function

		
		''' <summary>
		''' Paged variant of the employee receipt voucher fetch. Its joins and filter are identical
		''' to the prefetch overload, and only the arguments of the final base call differ.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
			
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			

			' Create relation collection
			Dim relations As New RelationCollection()
			relations.Add(PaymentTypeEntityBase.Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_")
			relations.Add(EmployeeReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filterUsedInCollectionFetch As IPredicateExpression = New PredicateExpression()
			filterUsedInCollectionFetch.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			' pageNumber and pageSize replace the prefetch path here, so this variant loads no
			' related entities. The same filter and relations are applied before paging.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsedInCollectionFetch, relations, pageNumber, pageSize)
		End Function

		
		''' <summary>
		''' Fetches the payment types used by miscellaneous revenue records for the given bank
		''' account, with optional prefetching of related data.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			

			' Create relation collection
			Dim relations As New RelationCollection()
			' MiscellaneousRevenue joins to PaymentType on its payment type id and is aliased
			' "MiscellaneousRevenue_" for use as the start of the next hop.
			relations.Add(PaymentTypeEntityBase.Relations.MiscellaneousRevenueEntityUsingIntPaymentTypeId, "MiscellaneousRevenue_")
			' The chain continues from the aliased revenue entity to the bank account on its bank
			' account id. The empty end alias keeps the bank account side unaliased for the
			' filter.
			relations.Add(MiscellaneousRevenueEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

			Dim filterUsedInCollectionFetch As IPredicateExpression = New PredicateExpression()
			filterUsedInCollectionFetch.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsedInCollectionFetch, relations, prefetchPathToUse)
		End Function

		
		''' <summary>
		''' Paged variant of the miscellaneous revenue fetch. Its joins and filter are the same as
		''' in the prefetch overload above.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaMiscellaneousRevenue(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
			
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			

			' Create relation collection
			Dim relations As New RelationCollection()
			relations.Add(PaymentTypeEntityBase.Relations.MiscellaneousRevenueEntityUsingIntPaymentTypeId, "MiscellaneousRevenue_")
			relations.Add(MiscellaneousRevenueEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)

			Dim filterUsedInCollectionFetch As IPredicateExpression = New PredicateExpression()
			filterUsedInCollectionFetch.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			' The paging arguments are passed straight through to the base GetMulti together with
			' the relation chain and the single bank account predicate.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsedInCollectionFetch, relations, pageNumber, pageSize)
		End Function

		
		''' <summary>
		''' Fetches the payment types referenced by customer payment vouchers that point at the
		''' given bank account, loading related data through the prefetch path.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			

			' Create relation collection
			Dim relations As New RelationCollection()
			' The relation goes from PaymentType to CustomerPaymentVoucher on the voucher's
			' payment type id. The alias set here is the one the following relation starts from.
			relations.Add(PaymentTypeEntityBase.Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_")
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

			Dim filterUsedInCollectionFetch As IPredicateExpression = New PredicateExpression()
			filterUsedInCollectionFetch.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsedInCollectionFetch, relations, prefetchPathToUse)
		End Function

		
		''' <summary>
		''' Paged variant of the customer payment voucher fetch. Apart from the page arguments, its
		''' query is built exactly as in the overload above.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
			
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			

			' Create relation collection
			Dim relations As New RelationCollection()
			relations.Add(PaymentTypeEntityBase.Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_")
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

			Dim filterUsedInCollectionFetch As IPredicateExpression = New PredicateExpression()
			filterUsedInCollectionFetch.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsedInCollectionFetch, relations, pageNumber, pageSize)
		End Function

		
		''' <summary>
		''' Fetches the payment types referenced by employee payment vouchers for the given bank
		''' account, with optional prefetching.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			

			' Create relation collection
			Dim relations As New RelationCollection()
			' "EmployeePaymentVoucher_" names the intermediate voucher table in the join. Changing
			' it here alone would leave the next relation starting from an alias that does not
			' exist.
			relations.Add(PaymentTypeEntityBase.Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_")
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filterUsedInCollectionFetch As IPredicateExpression = New PredicateExpression()
			filterUsedInCollectionFetch.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsedInCollectionFetch, relations, prefetchPathToUse)
		End Function

		
		''' <summary>
		''' Paged variant of the employee payment voucher fetch. The relations and filter match its
		''' prefetch overload.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
			
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			

			' Create relation collection
			Dim relations As New RelationCollection()
			relations.Add(PaymentTypeEntityBase.Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId, "EmployeePaymentVoucher_")
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filterUsedInCollectionFetch As IPredicateExpression = New PredicateExpression()
			filterUsedInCollectionFetch.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsedInCollectionFetch, relations, pageNumber, pageSize)
		End Function

		
		''' <summary>
		''' Fetches the payment types that appear on employee salary details paid from the given
		''' bank account, with optional prefetching of related data.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			

			' Create relation collection
			Dim relations As New RelationCollection()
			' EmployeeSalaryDetail links to PaymentType on its payment type id and is aliased so
			' the bank account join can start from it.
			relations.Add(PaymentTypeEntityBase.Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_")
			relations.Add(EmployeeSalaryDetailEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

			Dim filterUsedInCollectionFetch As IPredicateExpression = New PredicateExpression()
			filterUsedInCollectionFetch.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsedInCollectionFetch, relations, prefetchPathToUse)
		End Function

		
		''' <summary>
		''' Paged variant of the employee salary detail fetch, built the same way as the overload
		''' above.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
			
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			

			' Create relation collection
			Dim relations As New RelationCollection()
			relations.Add(PaymentTypeEntityBase.Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId, "EmployeeSalaryDetail_")
			relations.Add(EmployeeSalaryDetailEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

			Dim filterUsedInCollectionFetch As IPredicateExpression = New PredicateExpression()
			filterUsedInCollectionFetch.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsedInCollectionFetch, relations, pageNumber, pageSize)
		End Function

		
		''' <summary>
		''' Paged fetch of the payment types referenced by customer receipt vouchers for the given
		''' bank account. Here the paged overload comes before the prefetch overload, but both build
		''' the same query.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
			
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			

			' Create relation collection
			Dim relations As New RelationCollection()
			' CustomerReceiptVoucher joins to PaymentType on its payment type id under the alias
			' "CustomerReceiptVoucher_", which both overloads for this path share.
			relations.Add(PaymentTypeEntityBase.Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_")
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filterUsedInCollectionFetch As IPredicateExpression = New PredicateExpression()
			filterUsedInCollectionFetch.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsedInCollectionFetch, relations, pageNumber, pageSize)
		End Function

		
		''' <summary>
		''' Prefetch variant of the customer receipt voucher fetch. It builds the same two-hop join
		''' and the same filter on field index 2 of bankAccountInstance.
		''' </summary>
		Public Function GetMultiUsingBankAccountCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			
			Dim filter As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PaymentTypeEntity)
			

			' Create relation collection
			Dim relations As New RelationCollection()
			relations.Add(PaymentTypeEntityBase.Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_")
			relations.Add(CustomerReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filterUsedInCollectionFetch As IPredicateExpression = New PredicateExpression()
			filterUsedInCollectionFetch.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			' The base fetch receives the customer receipt voucher relation chain together with
			' the prefetch path, and its Boolean result is returned to the caller unchanged.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filterUsedInCollectionFetch, relations, prefetchPathToUse)
		End Function

	End Class

End Namespace
