Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace DaoClasses
	Partial Public Class CurrencyDAO
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase

#Region "Custom DAO code (not generated code, you can write your own code here)"



#End Region

#Region "Included Code"


#Region "Generic Fetch method Inclusion"

		''' <summary>Retrieves in the calling CurrencyCollection object the CurrencyEntity objects which are related through 'CustomerPaymentVoucher' to the passed in BankAccountEntity</summary>
		''' <param name="containingTransaction">The containing transaction for a new entity.</param>
		''' <param name="collectionToFill">Collection to be filled.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items that should be returned</param>
		''' <param name="bankAccountInstance">BankAccountEntity instance which is related to the fetched entity, to construct the filter for this field.</param>
		''' <param name="sortClauses">Sort clauses to sort the resultset before it is limited by the maxNumberOfItemsToReturn parameter. Can be Nothing.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the entity objects.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use. Can be Nothing</param>
		Public Function GetMultiUsingBankAccountCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim fieldsToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relationsToUse As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' This relation runs from Currency to CustomerPaymentVoucher, and the alias names the
			' voucher side of the join. The next relation starts from the same alias, so both
			' joins go through one voucher table instance. If the two aliases differed, the bank
			' account join would not attach to the voucher rows joined here.
			relationsToUse.Add(CurrencyEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId, "CustomerPaymentVoucher_")
			' The bank account side is joined without an alias because the filter field taken from
			' bankAccountInstance carries no alias. If this side had an alias, the predicate would
			' point at a table name the query does not contain. JoinHint.None keeps the default
			' inner join, so only currencies with at least one customer payment voucher on the
			' given bank account are returned.
			relationsToUse.Add(CustomerPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerPaymentVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' No compare value is passed, so the predicate uses the current value of the
			' StrBankAccountId field on bankAccountInstance, read when this line runs. The
			' instance must already hold its key. A Nothing instance fails here on the Fields
			' access, before any query is sent.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(bankAccountInstance.Fields(BankAccountFieldIndex.StrBankAccountId), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' The join yields one row per matching voucher, so a currency used by several vouchers
			' of the same bank account matches more than once. This overload takes a prefetch path
			' and no paging; the other overloads with the same name pair it the other way round.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToUse, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling CurrencyCollection object the CurrencyEntity objects which are related through 'MiscellaneousPayment' to the passed in BankAccountEntity</summary>
		''' <param name="containingTransaction">The containing transaction for a new entity.</param>
		''' <param name="collectionToFill">Collection to be filled.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items that should be returned</param>
		''' <param name="bankAccountInstance">BankAccountEntity instance which is related to the fetched entity, to construct the filter for this field.</param>
		''' <param name="pageSize">The maximum number of elements to retrieve</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="sortClauses">Sort clauses to sort the resultset before it is limited by the maxNumberOfItemsToReturn parameter. Can be Nothing.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the entity objects.</param>
		Public Function GetMultiUsingBankAccountCollectionViaMiscellaneousPayment(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relationsToUse As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' Same alias scheme as the customer payment voucher lookup. This alias and the start
			' alias of the next relation must stay identical, or the bank account is joined to a
			' different MiscellaneousPayment instance.
			relationsToUse.Add(CurrencyEntityBase.Relations.MiscellaneousPaymentEntityUsingStrCurrencyId, "MiscellaneousPayment_")
			' This joins MiscellaneousPayment to BankAccount on StrBankAccountId. The cash account
			' lookup through MiscellaneousPayment joins the same table on StrCashAccountId
			' instead, so one payment row can satisfy both lookups.
			relationsToUse.Add(MiscellaneousPaymentEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousPayment_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The value comes from the current StrBankAccountId of bankAccountInstance. The end
			' side is joined with an empty alias so this unaliased field resolves to it.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(bankAccountInstance.Fields(BankAccountFieldIndex.StrBankAccountId), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' pageNumber and pageSize go to GetMulti together with maxNumberOfItemsToReturn. When
			' sortClauses is Nothing, the rows on a page follow whatever order the database
			' returns, so consecutive pages are not guaranteed to be disjoint. No prefetch path is
			' passed in this overload.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToUse, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling CurrencyCollection object the CurrencyEntity objects which are related through 'MiscellaneousPayment' to the passed in BankAccountEntity</summary>
		''' <param name="containingTransaction">The containing transaction for a new entity.</param>
		''' <param name="collectionToFill">Collection to be filled.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items that should be returned</param>
		''' <param name="bankAccountInstance">BankAccountEntity instance which is related to the fetched entity, to construct the filter for this field.</param>
		''' <param name="sortClauses">Sort clauses to sort the resultset before it is limited by the maxNumberOfItemsToReturn parameter. Can be Nothing.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the entity objects.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use. Can be Nothing</param>
		Public Function GetMultiUsingBankAccountCollectionViaMiscellaneousPayment(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal bankAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim fieldsToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relationsToUse As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' Same join chain as the paged overload above. Both must stay in step so that a paged
			' fetch and a prefetched fetch return the same set of currencies.
			relationsToUse.Add(CurrencyEntityBase.Relations.MiscellaneousPaymentEntityUsingStrCurrencyId, "MiscellaneousPayment_")
			relationsToUse.Add(MiscellaneousPaymentEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousPayment_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Same filter as the paged overload: the current StrBankAccountId of
			' bankAccountInstance, compared for equality.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(bankAccountInstance.Fields(BankAccountFieldIndex.StrBankAccountId), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the prefetch variant of the MiscellaneousPayment lookup by bank account; it
			' does no paging.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToUse, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling CurrencyCollection object the CurrencyEntity objects which are related through 'EmployeeBenefitsCalculation' to the passed in BenefitTypeEntity</summary>
		''' <param name="containingTransaction">The containing transaction for a new entity.</param>
		''' <param name="collectionToFill">Collection to be filled.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items that should be returned</param>
		''' <param name="benefitTypeInstance">BenefitTypeEntity instance which is related to the fetched entity, to construct the filter for this field.</param>
		''' <param name="pageSize">The maximum number of elements to retrieve</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="sortClauses">Sort clauses to sort the resultset before it is limited by the maxNumberOfItemsToReturn parameter. Can be Nothing.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the entity objects.</param>
		Public Function GetMultiUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal benefitTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relationsToUse As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' The alias names the EmployeeBenefitsCalculation side of the join and is reused as
			' the start alias of the benefit type relation below.
			relationsToUse.Add(CurrencyEntityBase.Relations.EmployeeBenefitsCalculationEntityUsingStrCurrencyId, "EmployeeBenefitsCalculation_")
			' Unlike the account lookups, this join goes over the integer key IntBenefitTypeId.
			' The benefit type side has no alias, so the filter field from benefitTypeInstance can
			' resolve to it.
			relationsToUse.Add(EmployeeBenefitsCalculationEntityBase.Relations.BenefitTypeEntityUsingIntBenefitTypeId, "EmployeeBenefitsCalculation_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The compare value is the current IntBenefitTypeId of benefitTypeInstance. The
			' instance must carry that key before the call.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(benefitTypeInstance.Fields(BenefitTypeFieldIndex.IntBenefitTypeId), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the paged variant. The inner join drops currencies with no benefit
			' calculation for this benefit type, so a page can hold fewer than pageSize rows, or
			' none.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToUse, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling CurrencyCollection object the CurrencyEntity objects which are related through 'EmployeeBenefitsCalculation' to the passed in BenefitTypeEntity</summary>
		''' <param name="containingTransaction">The containing transaction for a new entity.</param>
		''' <param name="collectionToFill">Collection to be filled.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items that should be returned</param>
		''' <param name="benefitTypeInstance">BenefitTypeEntity instance which is related to the fetched entity, to construct the filter for this field.</param>
		''' <param name="sortClauses">Sort clauses to sort the resultset before it is limited by the maxNumberOfItemsToReturn parameter. Can be Nothing.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the entity objects.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use. Can be Nothing</param>
		Public Function GetMultiUsingBenefitTypeCollectionViaEmployeeBenefitsCalculation(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal benefitTypeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim fieldsToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relationsToUse As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' Same two-step join as the paged benefit type lookup, through one
			' EmployeeBenefitsCalculation instance named by this alias.
			relationsToUse.Add(CurrencyEntityBase.Relations.EmployeeBenefitsCalculationEntityUsingStrCurrencyId, "EmployeeBenefitsCalculation_")
			relationsToUse.Add(EmployeeBenefitsCalculationEntityBase.Relations.BenefitTypeEntityUsingIntBenefitTypeId, "EmployeeBenefitsCalculation_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The filter is on the current IntBenefitTypeId of benefitTypeInstance.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(benefitTypeInstance.Fields(BenefitTypeFieldIndex.IntBenefitTypeId), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the prefetch variant; it does no paging.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToUse, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling CurrencyCollection object the CurrencyEntity objects which are related through 'EmployeePaymentVoucher' to the passed in CashAccountEntity</summary>
		''' <param name="containingTransaction">The containing transaction for a new entity.</param>
		''' <param name="collectionToFill">Collection to be filled.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items that should be returned</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance which is related to the fetched entity, to construct the filter for this field.</param>
		''' <param name="pageSize">The maximum number of elements to retrieve</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="sortClauses">Sort clauses to sort the resultset before it is limited by the maxNumberOfItemsToReturn parameter. Can be Nothing.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the entity objects.</param>
		Public Function GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relationsToUse As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' The chain runs Currency, then EmployeePaymentVoucher, then CashAccount. The alias
			' ties both relations to one voucher instance.
			relationsToUse.Add(CurrencyEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId, "EmployeePaymentVoucher_")
			' The cash account side is joined without an alias to match the unaliased filter field
			' below. The inner join keeps only currencies used by at least one employee payment
			' voucher on this cash account.
			relationsToUse.Add(EmployeePaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeePaymentVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The compare value is the current StrCashAccountId of cashAccountInstance.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(cashAccountInstance.Fields(CashAccountFieldIndex.StrCashAccountId), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the paged variant. Each matching voucher yields its own row, so one currency
			' can match several times for the same cash account.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToUse, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling CurrencyCollection object the CurrencyEntity objects which are related through 'EmployeePaymentVoucher' to the passed in CashAccountEntity</summary>
		''' <param name="containingTransaction">The containing transaction for a new entity.</param>
		''' <param name="collectionToFill">Collection to be filled.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items that should be returned</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance which is related to the fetched entity, to construct the filter for this field.</param>
		''' <param name="sortClauses">Sort clauses to sort the resultset before it is limited by the maxNumberOfItemsToReturn parameter. Can be Nothing.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the entity objects.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use. Can be Nothing</param>
		Public Function GetMultiUsingCashAccountCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim fieldsToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relationsToUse As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' Same join chain as the paged employee payment voucher lookup; the two overloads must
			' join identically.
			relationsToUse.Add(CurrencyEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId, "EmployeePaymentVoucher_")
			relationsToUse.Add(EmployeePaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeePaymentVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The filter is on the current StrCashAccountId of cashAccountInstance.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(cashAccountInstance.Fields(CashAccountFieldIndex.StrCashAccountId), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the prefetch variant; it does no paging.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToUse, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling CurrencyCollection object the CurrencyEntity objects which are related through 'EmployeeReceiptVoucher' to the passed in CashAccountEntity</summary>
		''' <param name="containingTransaction">The containing transaction for a new entity.</param>
		''' <param name="collectionToFill">Collection to be filled.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items that should be returned</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance which is related to the fetched entity, to construct the filter for this field.</param>
		''' <param name="pageSize">The maximum number of elements to retrieve</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="sortClauses">Sort clauses to sort the resultset before it is limited by the maxNumberOfItemsToReturn parameter. Can be Nothing.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the entity objects.</param>
		Public Function GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relationsToUse As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' The chain runs Currency, then EmployeeReceiptVoucher, then CashAccount, with this
			' alias shared by both relations.
			relationsToUse.Add(CurrencyEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_")
			' The cash account side has no alias, so the unaliased filter field resolves to it.
			' JoinHint.None keeps an inner join, so only currencies that appear on a receipt
			' voucher for this cash account are returned.
			relationsToUse.Add(EmployeeReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The compare value is the current StrCashAccountId of cashAccountInstance.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(cashAccountInstance.Fields(CashAccountFieldIndex.StrCashAccountId), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the paged variant of the receipt voucher lookup.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToUse, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling CurrencyCollection object the CurrencyEntity objects which are related through 'EmployeeReceiptVoucher' to the passed in CashAccountEntity</summary>
		''' <param name="containingTransaction">The containing transaction for a new entity.</param>
		''' <param name="collectionToFill">Collection to be filled.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items that should be returned</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance which is related to the fetched entity, to construct the filter for this field.</param>
		''' <param name="sortClauses">Sort clauses to sort the resultset before it is limited by the maxNumberOfItemsToReturn parameter. Can be Nothing.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the entity objects.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use. Can be Nothing</param>
		Public Function GetMultiUsingCashAccountCollectionViaEmployeeReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim fieldsToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relationsToUse As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' Same join chain as the paged receipt voucher lookup.
			relationsToUse.Add(CurrencyEntityBase.Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_")
			relationsToUse.Add(EmployeeReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The filter is on the current StrCashAccountId of cashAccountInstance.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(cashAccountInstance.Fields(CashAccountFieldIndex.StrCashAccountId), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the prefetch variant; it does no paging.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToUse, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling CurrencyCollection object the CurrencyEntity objects which are related through 'MiscellaneousPayment' to the passed in CashAccountEntity</summary>
		''' <param name="containingTransaction">The containing transaction for a new entity.</param>
		''' <param name="collectionToFill">Collection to be filled.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items that should be returned</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance which is related to the fetched entity, to construct the filter for this field.</param>
		''' <param name="pageSize">The maximum number of elements to retrieve</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="sortClauses">Sort clauses to sort the resultset before it is limited by the maxNumberOfItemsToReturn parameter. Can be Nothing.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the entity objects.</param>
		Public Function GetMultiUsingCashAccountCollectionViaMiscellaneousPayment(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relationsToUse As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' MiscellaneousPayment is joined under the same alias as in the bank account lookup.
			' Each method builds its own RelationCollection, so the two queries do not share join
			' state.
			relationsToUse.Add(CurrencyEntityBase.Relations.MiscellaneousPaymentEntityUsingStrCurrencyId, "MiscellaneousPayment_")
			' This joins on StrCashAccountId, not StrBankAccountId. That is the only difference
			' from the MiscellaneousPayment lookup by bank account, and it decides which account a
			' payment is matched against.
			relationsToUse.Add(MiscellaneousPaymentEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousPayment_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The compare value is the current StrCashAccountId of cashAccountInstance.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(cashAccountInstance.Fields(CashAccountFieldIndex.StrCashAccountId), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the paged variant. Without sortClauses, page contents depend on the order
			' the database returns.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToUse, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling CurrencyCollection object the CurrencyEntity objects which are related through 'MiscellaneousPayment' to the passed in CashAccountEntity</summary>
		''' <param name="containingTransaction">The containing transaction for a new entity.</param>
		''' <param name="collectionToFill">Collection to be filled.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items that should be returned</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance which is related to the fetched entity, to construct the filter for this field.</param>
		''' <param name="sortClauses">Sort clauses to sort the resultset before it is limited by the maxNumberOfItemsToReturn parameter. Can be Nothing.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the entity objects.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use. Can be Nothing</param>
		Public Function GetMultiUsingCashAccountCollectionViaMiscellaneousPayment(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim fieldsToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relationsToUse As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' Same join chain as the paged MiscellaneousPayment lookup by cash account.
			relationsToUse.Add(CurrencyEntityBase.Relations.MiscellaneousPaymentEntityUsingStrCurrencyId, "MiscellaneousPayment_")
			' The join is over StrCashAccountId, with the cash account side unaliased to match the
			' filter field.
			relationsToUse.Add(MiscellaneousPaymentEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousPayment_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The filter is on the current StrCashAccountId of cashAccountInstance.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(cashAccountInstance.Fields(CashAccountFieldIndex.StrCashAccountId), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the prefetch variant; it does no paging.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToUse, prefetchPathToUse)
		End Function

		''' <summary>Retrieves in the calling CurrencyCollection object the CurrencyEntity objects which are related through 'EmployeeSalaryDetail' to the passed in CashAccountEntity</summary>
		''' <param name="containingTransaction">The containing transaction for a new entity.</param>
		''' <param name="collectionToFill">Collection to be filled.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items that should be returned</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance which is related to the fetched entity, to construct the filter for this field.</param>
		''' <param name="pageSize">The maximum number of elements to retrieve</param>
		''' <param name="pageNumber">The page to retrieve</param>
		''' <param name="sortClauses">Sort clauses to sort the resultset before it is limited by the maxNumberOfItemsToReturn parameter. Can be Nothing.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the entity objects.</param>
		Public Function GetMultiUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim fieldsToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relationsToUse As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' The chain runs Currency, then EmployeeSalaryDetail, then CashAccount. The alias ties
			' both relations to one salary detail instance.
			relationsToUse.Add(CurrencyEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId, "EmployeeSalaryDetail_")
			' The cash account side has no alias, so the unaliased filter field resolves to it.
			' The inner join keeps only currencies that appear on a salary detail for this cash
			' account.
			relationsToUse.Add(EmployeeSalaryDetailEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeSalaryDetail_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The compare value is the current StrCashAccountId of cashAccountInstance.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(cashAccountInstance.Fields(CashAccountFieldIndex.StrCashAccountId), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the paged variant. Each salary detail row for the account yields its own
			' joined row for its currency.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToUse, pageNumber, pageSize)
		End Function

		''' <summary>Retrieves in the calling CurrencyCollection object the CurrencyEntity objects which are related through 'EmployeeSalaryDetail' to the passed in CashAccountEntity</summary>
		''' <param name="containingTransaction">The containing transaction for a new entity.</param>
		''' <param name="collectionToFill">Collection to be filled.</param>
		''' <param name="maxNumberOfItemsToReturn">Maximum number of items that should be returned</param>
		''' <param name="cashAccountInstance">CashAccountEntity instance which is related to the fetched entity, to construct the filter for this field.</param>
		''' <param name="sortClauses">Sort clauses to sort the resultset before it is limited by the maxNumberOfItemsToReturn parameter. Can be Nothing.</param>
		''' <param name="entityFactoryToUse">The entity factory to use when creating the entity objects.</param>
		''' <param name="prefetchPathToUse">Prefetch path to use. Can be Nothing</param>
		Public Function GetMultiUsingCashAccountCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal cashAccountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim fieldsToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)
			Dim relationsToUse As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' Same join chain as the paged salary detail lookup.
			relationsToUse.Add(CurrencyEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId, "EmployeeSalaryDetail_")
			relationsToUse.Add(EmployeeSalaryDetailEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeSalaryDetail_", String.Empty, SD.LLBLGen.Pro.ORMSupportClasses.JoinHint.None)
			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' The filter is on the current StrCashAccountId of cashAccountInstance.
			filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(cashAccountInstance.Fields(CashAccountFieldIndex.StrCashAccountId), SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal))
			' This is the prefetch variant; it does no paging.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relationsToUse, prefetchPathToUse)
		End Function
#End Region

#End Region

	End Class
End Namespace
