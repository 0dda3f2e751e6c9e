Imports System.Data.SqlTypes

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace DaoClasses
	Partial Public Class CashAccountDAO
		Inherits DaoBase

#Region "Class Member Declarations"
#End Region

		''' <summary> Retrieves in an EntityCollection objects of Type CashAccount using a relation the CashAccountEntity has with MiscellaneousRevenueEntity
		''' and using a relation of type 'm:n' on field(s) in this relation</summary>
		''' <param name="containingTransaction"> The transaction the retrieve operation should participate in. If no transaction is desired, assign nothing.</param>
		''' <param name="collectionToFill"> Collection to fill with the entity objects retrieved. Can't be nothing</param>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieve query has to return.</param>
		''' <param name="sortClauses"> A sort expression which will replace the default sort set in the preset sort expression of the collectionToFill parameter.
		''' There will only be a sort operation performed if the value of this parameter is not nothing and contains a sort specification. </param>
		''' <param name="entityFactoryToUse"> A specific entity factory to be used for creating the entity objects to fill the collection with.
		''' This can be important for retrieving entities in inheritance hierarchies. </param>
		''' <param name="bankInstance"> The related bank type instance(s) to use for the filter.</param>
		''' <param name="pageNumber">Page number to load</param>
		''' <param name="pageSize"> Page Size of the page to load</param>
		''' <returns>True if succeeded, False otherwise</returns>
		Public Function GetMultiUsingBankCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fieldsInResultSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Kept before the bank join, which starts from the revenue alias introduced here. The
			' path runs cash account to revenue to bank, so a cash account with no revenue for the
			' bank is not returned.
			relations.Add(CashAccountEntity.Relations.MiscellaneousRevenueEntityUsingStrCashAccountId, "MiscellaneousRevenue_")
			' The start alias must match "MiscellaneousRevenue_" from the join above exactly, so
			' this join leaves from that same revenue instance rather than one no earlier join
			' introduces. Bank stays unaliased (String.Empty) so the filter field taken from
			' bankInstance, which carries no alias, applies to this joined bank. JoinHint.None
			' leaves the default join type.
			relations.Add(MiscellaneousRevenueEntity.Relations.BankEntityUsingStrBankId, "MiscellaneousRevenue_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The index is a position in the bank entity's field list, so reordering that entity's
			' fields silently changes which column is filtered. The compared value is whatever
			' bankInstance holds in that field at call time, and a Nothing bankInstance throws
			' NullReferenceException here.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' MyBase pins the DaoBase overload that takes page number and size, skipping any
			' same-signature overload in this partial class. No prefetch path applies on this
			' route. A cash account linked to the bank by several revenues meets the join once per
			' revenue row.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary> Retrieves in an EntityCollection objects of Type CashAccount using a relation the CashAccountEntity has with MiscellaneousRevenueEntity
		''' and using a relation of type 'm:n' on field(s) in this relation</summary>
		''' <param name="containingTransaction"> The transaction the retrieve operation should participate in. If no transaction is desired, assign nothing.</param>
		''' <param name="collectionToFill"> Collection to fill with the entity objects retrieved. Can't be nothing</param>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieve query has to return.</param>
		''' <param name="sortClauses"> A sort expression which will replace the default sort set in the preset sort expression of the collectionToFill parameter.
		''' There will only be a sort operation performed if the value of this parameter is not nothing and contains a sort specification. </param>
		''' <param name="bankInstance"> The related bank type instance(s) to use for the filter.</param>
		''' <param name="entityFactoryToUse"> A specific entity factory to be used for creating the entity objects to fill the collection with.
		''' This can be important for retrieving entities in inheritance hierarchies. </param>
		''' <param name="prefetchPathToUse">The PrefetchPath to use to prefetch the information specified in the PrefetchPath object.</param>
		''' <returns>True if succeeded, False otherwise</returns>
		Public Function GetMultiUsingBankCollectionViaMiscellaneousRevenue(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsInResultSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(CashAccountEntity.Relations.MiscellaneousRevenueEntityUsingStrCashAccountId, "MiscellaneousRevenue_")
			' Alias must match the one in the join above, and Bank stays unaliased so the
			' alias-free filter field binds to it.
			relations.Add(MiscellaneousRevenueEntity.Relations.BankEntityUsingStrBankId, "MiscellaneousRevenue_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Same positional index as the paged overload. Both overloads must name the same field
			' or they return different cash accounts for one bank. The value is read from
			' bankInstance when the call is made.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' The unqualified call lets an overload declared in this class take precedence over
			' DaoBase. No paging applies here, so the row count is capped only by
			' maxNumberOfItemsToReturn.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in an EntityCollection objects of Type CashAccount using a relation the CashAccountEntity has with CustomerReceiptVoucherEntity
		''' and using a relation of type 'm:n' on field(s) in this relation</summary>
		''' <param name="containingTransaction"> The transaction the retrieve operation should participate in. If no transaction is desired, assign nothing.</param>
		''' <param name="collectionToFill"> Collection to fill with the entity objects retrieved. Can't be nothing</param>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieve query has to return.</param>
		''' <param name="sortClauses"> A sort expression which will replace the default sort set in the preset sort expression of the collectionToFill parameter.
		''' There will only be a sort operation performed if the value of this parameter is not nothing and contains a sort specification. </param>
		''' <param name="entityFactoryToUse"> A specific entity factory to be used for creating the entity objects to fill the collection with.
		''' This can be important for retrieving entities in inheritance hierarchies. </param>
		''' <param name="bankInstance"> The related bank type instance(s) to use for the filter.</param>
		''' <param name="pageNumber">Page number to load</param>
		''' <param name="pageSize"> Page Size of the page to load</param>
		''' <returns>True if succeeded, False otherwise</returns>
		Public Function GetMultiUsingBankCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fieldsInResultSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Kept before the bank join, which starts from this voucher alias. Cash accounts with
			' no customer receipt voucher for the bank are not returned.
			relations.Add(CashAccountEntity.Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId, "CustomerReceiptVoucher_")
			' Start alias matches "CustomerReceiptVoucher_" above so this join leaves from the
			' same voucher instance. Bank is left without an alias so the filter field from
			' bankInstance binds to it.
			relations.Add(CustomerReceiptVoucherEntity.Relations.BankEntityUsingStrBankId, "CustomerReceiptVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Index 3 is positional in the bank entity's fields, so a change to that entity's
			' field order moves the filter to another column. A Nothing bankInstance fails here.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' MyBase pins the paged DaoBase overload. A cash account linked by several vouchers
			' meets the join once per voucher row.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary> Retrieves in an EntityCollection objects of Type CashAccount using a relation the CashAccountEntity has with CustomerReceiptVoucherEntity
		''' and using a relation of type 'm:n' on field(s) in this relation</summary>
		''' <param name="containingTransaction"> The transaction the retrieve operation should participate in. If no transaction is desired, assign nothing.</param>
		''' <param name="collectionToFill"> Collection to fill with the entity objects retrieved. Can't be nothing</param>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieve query has to return.</param>
		''' <param name="sortClauses"> A sort expression which will replace the default sort set in the preset sort expression of the collectionToFill parameter.
		''' There will only be a sort operation performed if the value of this parameter is not nothing and contains a sort specification. </param>
		''' <param name="bankInstance"> The related bank type instance(s) to use for the filter.</param>
		''' <param name="entityFactoryToUse"> A specific entity factory to be used for creating the entity objects to fill the collection with.
		''' This can be important for retrieving entities in inheritance hierarchies. </param>
		''' <param name="prefetchPathToUse">The PrefetchPath to use to prefetch the information specified in the PrefetchPath object.</param>
		''' <returns>True if succeeded, False otherwise</returns>
		Public Function GetMultiUsingBankCollectionViaCustomerReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsInResultSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(CashAccountEntity.Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId, "CustomerReceiptVoucher_")
			' Alias must match the voucher join above, and Bank stays unaliased for the filter.
			relations.Add(CustomerReceiptVoucherEntity.Relations.BankEntityUsingStrBankId, "CustomerReceiptVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Keep this index equal to the paged customer receipt query so both overloads filter
			' on the same bank column.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' No paging applies, so only maxNumberOfItemsToReturn caps the rows. Related data
			' comes from prefetchPathToUse.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in an EntityCollection objects of Type CashAccount using a relation the CashAccountEntity has with VendorReceiptVoucherEntity
		''' and using a relation of type 'm:n' on field(s) in this relation</summary>
		''' <param name="containingTransaction"> The transaction the retrieve operation should participate in. If no transaction is desired, assign nothing.</param>
		''' <param name="collectionToFill"> Collection to fill with the entity objects retrieved. Can't be nothing</param>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieve query has to return.</param>
		''' <param name="sortClauses"> A sort expression which will replace the default sort set in the preset sort expression of the collectionToFill parameter.
		''' There will only be a sort operation performed if the value of this parameter is not nothing and contains a sort specification. </param>
		''' <param name="entityFactoryToUse"> A specific entity factory to be used for creating the entity objects to fill the collection with.
		''' This can be important for retrieving entities in inheritance hierarchies. </param>
		''' <param name="bankInstance"> The related bank type instance(s) to use for the filter.</param>
		''' <param name="pageNumber">Page number to load</param>
		''' <param name="pageSize"> Page Size of the page to load</param>
		''' <returns>True if succeeded, False otherwise</returns>
		Public Function GetMultiUsingBankCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fieldsInResultSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Must precede the bank join, which starts from this alias.
			relations.Add(CashAccountEntity.Relations.VendorReceiptVoucherEntityUsingStrCashAccountId, "VendorReceiptVoucher_")
			' Start alias must equal "VendorReceiptVoucher_" above, and Bank stays unaliased so
			' the filter field from bankInstance binds to it.
			relations.Add(VendorReceiptVoucherEntity.Relations.BankEntityUsingStrBankId, "VendorReceiptVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Positional index into the bank's fields, shared with every bank-based query in this
			' class. The value compared is the one bankInstance holds when the call is made.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' Paged DaoBase overload, with no prefetch path.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary> Retrieves in an EntityCollection objects of Type CashAccount using a relation the CashAccountEntity has with VendorReceiptVoucherEntity
		''' and using a relation of type 'm:n' on field(s) in this relation</summary>
		''' <param name="containingTransaction"> The transaction the retrieve operation should participate in. If no transaction is desired, assign nothing.</param>
		''' <param name="collectionToFill"> Collection to fill with the entity objects retrieved. Can't be nothing</param>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieve query has to return.</param>
		''' <param name="sortClauses"> A sort expression which will replace the default sort set in the preset sort expression of the collectionToFill parameter.
		''' There will only be a sort operation performed if the value of this parameter is not nothing and contains a sort specification. </param>
		''' <param name="bankInstance"> The related bank type instance(s) to use for the filter.</param>
		''' <param name="entityFactoryToUse"> A specific entity factory to be used for creating the entity objects to fill the collection with.
		''' This can be important for retrieving entities in inheritance hierarchies. </param>
		''' <param name="prefetchPathToUse">The PrefetchPath to use to prefetch the information specified in the PrefetchPath object.</param>
		''' <returns>True if succeeded, False otherwise</returns>
		Public Function GetMultiUsingBankCollectionViaVendorReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsInResultSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(CashAccountEntity.Relations.VendorReceiptVoucherEntityUsingStrCashAccountId, "VendorReceiptVoucher_")
			' Alias must match the voucher join above, and Bank stays unaliased for the filter.
			relations.Add(VendorReceiptVoucherEntity.Relations.BankEntityUsingStrBankId, "VendorReceiptVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Must match the paged vendor receipt query's index, or the two overloads disagree on
			' which bank column is matched.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' Unpaged, so only maxNumberOfItemsToReturn caps the rows.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in an EntityCollection objects of Type CashAccount using a relation the CashAccountEntity has with VendorPaymentVoucherEntity
		''' and using a relation of type 'm:n' on field(s) in this relation</summary>
		''' <param name="containingTransaction"> The transaction the retrieve operation should participate in. If no transaction is desired, assign nothing.</param>
		''' <param name="collectionToFill"> Collection to fill with the entity objects retrieved. Can't be nothing</param>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieve query has to return.</param>
		''' <param name="sortClauses"> A sort expression which will replace the default sort set in the preset sort expression of the collectionToFill parameter.
		''' There will only be a sort operation performed if the value of this parameter is not nothing and contains a sort specification. </param>
		''' <param name="entityFactoryToUse"> A specific entity factory to be used for creating the entity objects to fill the collection with.
		''' This can be important for retrieving entities in inheritance hierarchies. </param>
		''' <param name="bankInstance"> The related bank type instance(s) to use for the filter.</param>
		''' <param name="pageNumber">Page number to load</param>
		''' <param name="pageSize"> Page Size of the page to load</param>
		''' <returns>True if succeeded, False otherwise</returns>
		Public Function GetMultiUsingBankCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fieldsInResultSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Must precede the bank join, which starts from this alias.
			relations.Add(CashAccountEntity.Relations.VendorPaymentVoucherEntityUsingStrCashAccountId, "VendorPaymentVoucher_")
			' Start alias must equal "VendorPaymentVoucher_" above, and Bank stays unaliased so
			' the filter field applies to it.
			relations.Add(VendorPaymentVoucherEntity.Relations.BankEntityUsingStrBankId, "VendorPaymentVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Positional bank field index, the same 3 used by every bank-based query here. A
			' Nothing bankInstance throws before any query runs.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' Paged DaoBase overload, with no prefetch path.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary> Retrieves in an EntityCollection objects of Type CashAccount using a relation the CashAccountEntity has with VendorPaymentVoucherEntity
		''' and using a relation of type 'm:n' on field(s) in this relation</summary>
		''' <param name="containingTransaction"> The transaction the retrieve operation should participate in. If no transaction is desired, assign nothing.</param>
		''' <param name="collectionToFill"> Collection to fill with the entity objects retrieved. Can't be nothing</param>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieve query has to return.</param>
		''' <param name="sortClauses"> A sort expression which will replace the default sort set in the preset sort expression of the collectionToFill parameter.
		''' There will only be a sort operation performed if the value of this parameter is not nothing and contains a sort specification. </param>
		''' <param name="bankInstance"> The related bank type instance(s) to use for the filter.</param>
		''' <param name="entityFactoryToUse"> A specific entity factory to be used for creating the entity objects to fill the collection with.
		''' This can be important for retrieving entities in inheritance hierarchies. </param>
		''' <param name="prefetchPathToUse">The PrefetchPath to use to prefetch the information specified in the PrefetchPath object.</param>
		''' <returns>True if succeeded, False otherwise</returns>
		Public Function GetMultiUsingBankCollectionViaVendorPaymentVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsInResultSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(CashAccountEntity.Relations.VendorPaymentVoucherEntityUsingStrCashAccountId, "VendorPaymentVoucher_")
			' Alias must match the voucher join above, and Bank stays unaliased for the filter.
			relations.Add(VendorPaymentVoucherEntity.Relations.BankEntityUsingStrBankId, "VendorPaymentVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Keep in step with the paged vendor payment query's index.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' Unpaged, so only maxNumberOfItemsToReturn caps the rows.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in an EntityCollection objects of Type CashAccount using a relation the CashAccountEntity has with EmployeeReceiptVoucherEntity
		''' and using a relation of type 'm:n' on field(s) in this relation</summary>
		''' <param name="containingTransaction"> The transaction the retrieve operation should participate in. If no transaction is desired, assign nothing.</param>
		''' <param name="collectionToFill"> Collection to fill with the entity objects retrieved. Can't be nothing</param>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieve query has to return.</param>
		''' <param name="sortClauses"> A sort expression which will replace the default sort set in the preset sort expression of the collectionToFill parameter.
		''' There will only be a sort operation performed if the value of this parameter is not nothing and contains a sort specification. </param>
		''' <param name="entityFactoryToUse"> A specific entity factory to be used for creating the entity objects to fill the collection with.
		''' This can be important for retrieving entities in inheritance hierarchies. </param>
		''' <param name="bankInstance"> The related bank type instance(s) to use for the filter.</param>
		''' <param name="pageNumber">Page number to load</param>
		''' <param name="pageSize"> Page Size of the page to load</param>
		''' <returns>True if succeeded, False otherwise</returns>
		Public Function GetMultiUsingBankCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fieldsInResultSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Must precede the bank join, which starts from this alias.
			relations.Add(CashAccountEntity.Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_")
			' Start alias must equal "EmployeeReceiptVoucher_" above, and Bank stays unaliased so
			' the filter field applies to it.
			relations.Add(EmployeeReceiptVoucherEntity.Relations.BankEntityUsingStrBankId, "EmployeeReceiptVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Positional bank field index, shared with the other bank-based queries. The value
			' compared is the one bankInstance holds at call time.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' Paged DaoBase overload, with no prefetch path.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary> Retrieves in an EntityCollection objects of Type CashAccount using a relation the CashAccountEntity has with EmployeeReceiptVoucherEntity
		''' and using a relation of type 'm:n' on field(s) in this relation</summary>
		''' <param name="containingTransaction"> The transaction the retrieve operation should participate in. If no transaction is desired, assign nothing.</param>
		''' <param name="collectionToFill"> Collection to fill with the entity objects retrieved. Can't be nothing</param>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieve query has to return.</param>
		''' <param name="sortClauses"> A sort expression which will replace the default sort set in the preset sort expression of the collectionToFill parameter.
		''' There will only be a sort operation performed if the value of this parameter is not nothing and contains a sort specification. </param>
		''' <param name="bankInstance"> The related bank type instance(s) to use for the filter.</param>
		''' <param name="entityFactoryToUse"> A specific entity factory to be used for creating the entity objects to fill the collection with.
		''' This can be important for retrieving entities in inheritance hierarchies. </param>
		''' <param name="prefetchPathToUse">The PrefetchPath to use to prefetch the information specified in the PrefetchPath object.</param>
		''' <returns>True if succeeded, False otherwise</returns>
		Public Function GetMultiUsingBankCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsInResultSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(CashAccountEntity.Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_")
			' Alias must match the voucher join above, and Bank stays unaliased for the filter.
			relations.Add(EmployeeReceiptVoucherEntity.Relations.BankEntityUsingStrBankId, "EmployeeReceiptVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Must match the paged employee receipt query's index.
			filter.Add(New FieldCompareValuePredicate(bankInstance.Fields(3), ComparisonOperator.Equal))

			' Unpaged, so only maxNumberOfItemsToReturn caps the rows.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in an EntityCollection objects of Type CashAccount using a relation the CashAccountEntity has with EmployeeSalaryDetailEntity
		''' and using a relation of type 'm:n' on field(s) in this relation</summary>
		''' <param name="containingTransaction"> The transaction the retrieve operation should participate in. If no transaction is desired, assign nothing.</param>
		''' <param name="collectionToFill"> Collection to fill with the entity objects retrieved. Can't be nothing</param>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieve query has to return.</param>
		''' <param name="sortClauses"> A sort expression which will replace the default sort set in the preset sort expression of the collectionToFill parameter.
		''' There will only be a sort operation performed if the value of this parameter is not nothing and contains a sort specification. </param>
		''' <param name="entityFactoryToUse"> A specific entity factory to be used for creating the entity objects to fill the collection with.
		''' This can be important for retrieving entities in inheritance hierarchies. </param>
		''' <param name="bankAccountInstance"> The related bankAccount type instance(s) to use for the filter.</param>
		''' <param name="pageNumber">Page number to load</param>
		''' <param name="pageSize"> Page Size of the page to load</param>
		''' <returns>True if succeeded, False otherwise</returns>
		Public Function GetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fieldsInResultSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Must precede the bank account join, which starts from this alias. Only cash accounts
			' that have a salary detail row pointing at the account are returned.
			relations.Add(CashAccountEntity.Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId, "EmployeeSalaryDetail_")
			' Start alias must equal "EmployeeSalaryDetail_" above. BankAccount stays unaliased so
			' the filter field from bankAccountInstance, which has no alias, binds to it.
			relations.Add(EmployeeSalaryDetailEntity.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeSalaryDetail_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Bank account queries use index 2, not the 3 used for banks, because the position is
			' taken from the bank account entity's own field list. Reordering that list changes
			' the filtered column, and a Nothing bankAccountInstance throws here.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			' Paged DaoBase overload. A cash account paid through several salary details meets the
			' join once per detail row.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


		''' <summary> Retrieves in an EntityCollection objects of Type CashAccount using a relation the CashAccountEntity has with EmployeeSalaryDetailEntity
		''' and using a relation of type 'm:n' on field(s) in this relation</summary>
		''' <param name="containingTransaction"> The transaction the retrieve operation should participate in. If no transaction is desired, assign nothing.</param>
		''' <param name="collectionToFill"> Collection to fill with the entity objects retrieved. Can't be nothing</param>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieve query has to return.</param>
		''' <param name="sortClauses"> A sort expression which will replace the default sort set in the preset sort expression of the collectionToFill parameter.
		''' There will only be a sort operation performed if the value of this parameter is not nothing and contains a sort specification. </param>
		''' <param name="bankAccountInstance"> The related bankAccount type instance(s) to use for the filter.</param>
		''' <param name="entityFactoryToUse"> A specific entity factory to be used for creating the entity objects to fill the collection with.
		''' This can be important for retrieving entities in inheritance hierarchies. </param>
		''' <param name="prefetchPathToUse">The PrefetchPath to use to prefetch the information specified in the PrefetchPath object.</param>
		''' <returns>True if succeeded, False otherwise</returns>
		Public Function GetMultiUsingBankAccountCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean

			Dim fieldsInResultSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			relations.Add(CashAccountEntity.Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId, "EmployeeSalaryDetail_")
			' Alias must match the salary detail join above, and BankAccount stays unaliased for
			' the filter.
			relations.Add(EmployeeSalaryDetailEntity.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeSalaryDetail_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Index 2 of the bank account fields, kept equal to the paged salary detail query so
			' both overloads match the same account column.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			' Unpaged, so only maxNumberOfItemsToReturn caps the rows.
			Return GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		''' <summary> Retrieves in an EntityCollection objects of Type CashAccount using a relation the CashAccountEntity has with BankDepositCashEntity
		''' and using a relation of type 'm:n' on field(s) in this relation</summary>
		''' <param name="containingTransaction"> The transaction the retrieve operation should participate in. If no transaction is desired, assign nothing.</param>
		''' <param name="collectionToFill"> Collection to fill with the entity objects retrieved. Can't be nothing</param>
		''' <param name="maxNumberOfItemsToReturn"> The maximum number of items the retrieve query has to return.</param>
		''' <param name="sortClauses"> A sort expression which will replace the default sort set in the preset sort expression of the collectionToFill parameter.
		''' There will only be a sort operation performed if the value of this parameter is not nothing and contains a sort specification. </param>
		''' <param name="entityFactoryToUse"> A specific entity factory to be used for creating the entity objects to fill the collection with.
		''' This can be important for retrieving entities in inheritance hierarchies. </param>
		''' <param name="bankAccountInstance"> The related bankAccount type instance(s) to use for the filter.</param>
		''' <param name="pageNumber">Page number to load</param>
		''' <param name="pageSize"> Page Size of the page to load</param>
		''' <returns>True if succeeded, False otherwise</returns>
		Public Overloads Function GetMultiUsingBankAccountCollectionViaBankDepositCash(ByVal containingTransaction As ITransaction, ByVal collectionToFill As IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal entityFactoryToUse As IEntityFactory, ByVal bankAccountInstance As IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean

			Dim fieldsInResultSet As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CashAccountEntity)
			Dim relations As RelationCollection = New RelationCollection()
			' Must precede the bank account join, which starts from this alias. Only cash accounts
			' that have a deposit row for the account are returned.
			relations.Add(CashAccountEntity.Relations.BankDepositCashEntityUsingStrCashAccountId, "BankDepositCash_")
			' Start alias must equal "BankDepositCash_" above. BankAccount stays unaliased so the
			' filter field from bankAccountInstance binds to it.
			relations.Add(BankDepositCashEntity.Relations.BankAccountEntityUsingStrBankAccountId, "BankDepositCash_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Index 2 of the bank account fields, the same position the salary detail queries use.
			filter.Add(New FieldCompareValuePredicate(bankAccountInstance.Fields(2), ComparisonOperator.Equal))

			' Paged DaoBase overload. A cash account with several deposits to the account meets
			' the join once per deposit row.
			Return MyBase.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function


#Region "Custom DAO code"

#End Region

	End Class
End Namespace
