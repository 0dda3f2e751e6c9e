' Reads Currency rows through the LLBLGen Pro DaoBase, either as a DataTable or by filling an
' entity collection with the currencies linked to one given Account or AccountCheque. Each linked
' lookup builds a two-hop join. The first hop goes from Currency to an intermediate entity such as
' a voucher, vendor, salary detail or payment, and the second from there to the target entity. It
' then filters on one field of the supplied target instance and hands joins and filter to the
' inherited GetMulti. Most lookups come in pairs that differ only in their last arguments: a page
' number and size, or a prefetch path. Nothing is kept between calls; every relation collection
' and predicate is built fresh inside the call that uses it.
Imports System
Imports System.Data
Imports System.Data.Common

Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.Transactions


Namespace DaoClasses

	Partial Public Class CurrencyDAO
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.DaoBase

		''' <summary>
		''' Ties the base DAO to the Currency entity: the shared inheritance info provider, a query
		''' engine from the Access DQE, no inheritance hierarchy, the entity name "CurrencyEntity",
		''' and a factory that creates Currency entities for fetched rows.
		''' </summary>
		Public Sub New()
			MyBase.New(InheritanceInfoProviderSingleton.GetInstance, New SD.LLBLGen.Pro.DQE.Access.DynamicQueryEngine(), SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None, "CurrencyEntity", New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory())

		End Sub

		''' <summary>
		''' Lets code in the same assembly supply each piece the base class needs, such as a
		''' different query engine or factory, in place of the fixed set chosen by the public
		''' constructor; the arguments reach the base unchanged.
		''' </summary>
		Friend Sub New (inheritanceInfoProviderToUse As IInheritanceInfoProvider, dqeToUse As DynamicQueryEngineBase, typeOfInheritance As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType, entityName As String, entityFactory As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			MyBase.New(inheritanceInfoProviderToUse, dqeToUse, typeOfInheritance, entityName, entityFactory)
		End Sub

		#Region "Included Methods"
		''' <summary>
		''' Passes every argument unchanged to the base DataTable fetch. A filter on a related
		''' entity's field therefore works only if the joins it needs are included in relations.
		''' Being Overridable, a subclass can change how the table is produced.
		''' </summary>
		Public Overridable Function GetMultiAsDataTable(ByVal maxNumberOfItemsToReturn As Long, sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, pageNumber As Integer, pageSize As Integer) As DataTable
			Return MyBase.PerformGetMultiAsDataTableAction(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		'integrated UsingAccountCollectionViaReceiptVoucher
		Public Function GetMultiUsingAccountCollectionViaReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' Joins Currency to ReceiptVoucher and ReceiptVoucher to Account, so the filter below
			' can test an Account column while the rows returned are still Currency rows.
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' Gives the voucher end of this join the alias ReceiptVoucher_; the next relation must
			' start from that same alias, or the query would see two unrelated voucher sources.
			relations.Add(CurrencyEntityBase.Relations.ReceiptVoucherEntityUsingStrCurrencyId, "ReceiptVoucher_")
			' Starts at the ReceiptVoucher_ alias and leaves the Account end unaliased (empty
			' string), which lets the unaliased filter field below bind to this Account table;
			' JoinHint.None keeps the relation's default join kind.
			relations.Add(ReceiptVoucherEntityBase.Relations.AccountEntityUsingStrAccountId, "ReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Compares the field at index 1 of the passed account. With no value argument, the
			' comparison value comes from that field object itself, so the instance must already
			' hold the value to match. Passing an entity of another type would put its field, not
			' an Account one, into the filter.
			filter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

			' Runs the query through the paging overload of GetMulti; the Boolean result and the
			' filling of collectionToFill come from the base class, which also applies the row
			' cap, sort and entity factory given here.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		'integrated UsingAccountCollectionViaReceiptVoucher
		Public Function GetMultiUsingAccountCollectionViaReceiptVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' Same two-hop join and alias chain as the paged version above; only the final call
			' differs, so both overloads match the same currencies for a given account.
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(CurrencyEntityBase.Relations.ReceiptVoucherEntityUsingStrCurrencyId, "ReceiptVoucher_")
			relations.Add(ReceiptVoucherEntityBase.Relations.AccountEntityUsingStrAccountId, "ReceiptVoucher_", String.Empty, JoinHint.None)

			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Index 1 of the account instance, as in the paged overload; keep the two in step if
			' the filtered field ever changes.
			filter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

			' Passes a prefetch path in place of page arguments, so entities named in the path are
			' fetched together with the currencies and the result is not split into pages.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		'integrated UsingAccountCollectionViaPaymentVoucher
		Public Function GetMultiUsingAccountCollectionViaPaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' Same pattern through PaymentVoucher: Currency to PaymentVoucher, then PaymentVoucher
			' to Account.
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(CurrencyEntityBase.Relations.PaymentVoucherEntityUsingStrCurrencyId, "PaymentVoucher_")
			' PaymentVoucher_ must match the alias on the previous relation so both joins run
			' through one set of payment voucher rows; the Account end stays unaliased for the
			' filter.
			relations.Add(PaymentVoucherEntityBase.Relations.AccountEntityUsingStrAccountId, "PaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Index 1 again, so one account object can drive the receipt voucher, payment voucher
			' and vendor lookups alike.
			filter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

			' Paged fetch; pageNumber and pageSize go to the base class unchanged.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		'integrated UsingAccountCollectionViaPaymentVoucher
		Public Function GetMultiUsingAccountCollectionViaPaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' Identical join construction to the paged PaymentVoucher overload; the aliases in
			' both must agree.
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(CurrencyEntityBase.Relations.PaymentVoucherEntityUsingStrCurrencyId, "PaymentVoucher_")
			relations.Add(PaymentVoucherEntityBase.Relations.AccountEntityUsingStrAccountId, "PaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Same account field as the paged overload, keeping the two result sets consistent.
			filter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

			' Prefetch variant of the PaymentVoucher lookup, fetching the whole result plus the
			' requested related entities.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		'integrated UsingAccountCollectionViaVendor
		Public Function GetMultiUsingAccountCollectionViaVendor(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' Here the intermediate hop is Vendor rather than a voucher: Currency to Vendor, then
			' Vendor to Account.
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(CurrencyEntityBase.Relations.VendorEntityUsingStrCurrencyId, "Vendor_")
			' Chains from the Vendor_ alias set one line above; renaming either alias alone would
			' detach the Account join from the vendor rows.
			relations.Add(VendorEntityBase.Relations.AccountEntityUsingStrAccountId, "Vendor_", String.Empty, JoinHint.None)

			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Filters on account field index 1, the same field the voucher-based account lookups
			' use.
			filter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

			' Paged fetch of currencies reachable from the account through Vendor rows.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		'integrated UsingAccountCollectionViaVendor
		Public Function GetMultiUsingAccountCollectionViaVendor(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' Same Vendor join as the paged overload, rebuilt locally for this call.
			relations.Add(CurrencyEntityBase.Relations.VendorEntityUsingStrCurrencyId, "Vendor_")
			relations.Add(VendorEntityBase.Relations.AccountEntityUsingStrAccountId, "Vendor_", String.Empty, JoinHint.None)

			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Same account field index as every other account lookup in this class.
			filter.Add(New FieldCompareValuePredicate(accountInstance.Fields(1), ComparisonOperator.Equal))

			' Prefetch-path variant of the Vendor lookup.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		'integrated UsingAccountChequeCollectionViaCustomerPaymentVoucher
		Public Function GetMultiUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' Target switches from Account to AccountCheque: Currency joins
			' CustomerPaymentVoucher, which then joins AccountCheque.
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(CurrencyEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId, "CustomerPaymentVoucher_")
			' Starts from the CustomerPaymentVoucher_ alias and leaves AccountCheque unaliased, so
			' the cheque field in the filter refers to this joined table.
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Cheque lookups filter on field index 2 of the cheque instance, not index 1 as the
			' account lookups do; an Account passed here would contribute a different field to the
			' filter.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

			' Paged fetch; its result depends on the cheque instance already holding the value in
			' field index 2.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		'integrated UsingAccountChequeCollectionViaCustomerPaymentVoucher
		Public Function GetMultiUsingAccountChequeCollectionViaCustomerPaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' Same CustomerPaymentVoucher join chain as the paged overload above.
			relations.Add(CurrencyEntityBase.Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId, "CustomerPaymentVoucher_")
			relations.Add(CustomerPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Index 2, matching the paged cheque overload.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

			' Prefetch variant of the CustomerPaymentVoucher cheque lookup.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		'integrated UsingAccountChequeCollectionViaEmployeeSalaryDetail
		Public Function GetMultiUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' Currency to EmployeeSalaryDetail, then EmployeeSalaryDetail to AccountCheque.
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(CurrencyEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId, "EmployeeSalaryDetail_")
			' Starts at EmployeeSalaryDetail_, the alias given to the salary detail end one line
			' above, so both joins share the same rows.
			relations.Add(EmployeeSalaryDetailEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Cheque field index 2, as in every AccountCheque lookup here.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

			' Paged fetch of currencies linked to the cheque through salary details.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		'integrated UsingAccountChequeCollectionViaEmployeeSalaryDetail
		Public Function GetMultiUsingAccountChequeCollectionViaEmployeeSalaryDetail(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' Same salary-detail join chain, rebuilt for the prefetch overload.
			relations.Add(CurrencyEntityBase.Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId, "EmployeeSalaryDetail_")
			relations.Add(EmployeeSalaryDetailEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeeSalaryDetail_", String.Empty, JoinHint.None)

			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Same cheque field as the paged overload.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

			' Prefetch variant of the EmployeeSalaryDetail lookup.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		'integrated UsingAccountChequeCollectionViaMiscellaneousPayment
		Public Function GetMultiUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' Currency to MiscellaneousPayment, then MiscellaneousPayment to AccountCheque.
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(CurrencyEntityBase.Relations.MiscellaneousPaymentEntityUsingStrCurrencyId, "MiscellaneousPayment_")
			' Shares the MiscellaneousPayment_ alias with the relation above and leaves the cheque
			' end unaliased for the filter.
			relations.Add(MiscellaneousPaymentEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Field index 2 of the cheque instance, compared for equality.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

			' Paged fetch of currencies linked to the cheque through miscellaneous payments.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		'integrated UsingAccountChequeCollectionViaMiscellaneousPayment
		Public Function GetMultiUsingAccountChequeCollectionViaMiscellaneousPayment(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' Same MiscellaneousPayment join chain as the paged overload.
			relations.Add(CurrencyEntityBase.Relations.MiscellaneousPaymentEntityUsingStrCurrencyId, "MiscellaneousPayment_")
			relations.Add(MiscellaneousPaymentEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "MiscellaneousPayment_", String.Empty, JoinHint.None)

			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Same cheque field as the paged overload.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

			' Prefetch variant of the MiscellaneousPayment lookup.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, prefetchPathToUse)
		End Function

		'integrated UsingAccountChequeCollectionViaEmployeePaymentVoucher
		Public Function GetMultiUsingAccountChequeCollectionViaEmployeePaymentVoucher(ByVal containingTransaction As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction, ByVal collectionToFill As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection, ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, accountChequeInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, pageNumber As Integer, pageSize As Integer) As Boolean
			Dim fields As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CurrencyEntity)

			' Currency to EmployeePaymentVoucher, then EmployeePaymentVoucher to AccountCheque.
			Dim relations As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			relations.Add(CurrencyEntityBase.Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId, "EmployeePaymentVoucher_")
			' Continues from the EmployeePaymentVoucher_ alias set on the previous relation; the
			' AccountCheque end is left unaliased.
			relations.Add(EmployeePaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "EmployeePaymentVoucher_", String.Empty, JoinHint.None)

			Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
			' Field index 2 of the cheque instance, as in the other cheque lookups.
			filter.Add(New FieldCompareValuePredicate(accountChequeInstance.Fields(2), ComparisonOperator.Equal))

			' Paged fetch; this EmployeePaymentVoucher lookup is offered only in this paged form.
			Return Me.GetMulti(containingTransaction, collectionToFill, maxNumberOfItemsToReturn, sortClauses, entityFactoryToUse, filter, relations, pageNumber, pageSize)
		End Function

		#End Region

	End Class

End Namespace
