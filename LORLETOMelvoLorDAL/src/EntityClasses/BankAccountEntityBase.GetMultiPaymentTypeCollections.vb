Imports System
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Xml.Serialization

Namespace EntityClasses
	Partial Public MustInherit Class BankAccountEntityBase
		Inherits CommonEntityBase

#Region "Methods"

#Region "Custom Methods"
#Region "Custom Methods - ZZStandard"

#Region "Collection Getters - Related entities of type 'PaymentTypeEntity' using relation 'PaymentTypeCollectionViaWithdrawal'"

		''' <summary> Retrieves in a multi-shot way the related entities of type 'PaymentTypeEntity' which are related to this entity using relation 'PaymentTypeCollectionViaWithdrawal'. Uses the member collection 'PaymentTypeCollectionViaWithdrawal' to store the fetched entities in.</summary>
		''' <remarks>If 'forceFetch' is set to true, a refetch is done, making sure any previous obsolete entities in the collection are removed</remarks>
		Public Function GetMultiPaymentTypeCollectionViaWithdrawal(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Passes the collection's own factory, so this overload never changes which factory
			' builds the entities.
			Return GetMultiPaymentTypeCollectionViaWithdrawal(forceFetch, _paymentTypeCollectionViaWithdrawal.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a multi-shot way the related entities of type 'PaymentTypeEntity' which are related to this entity using relation 'PaymentTypeCollectionViaWithdrawal'. Uses the member collection 'PaymentTypeCollectionViaWithdrawal' to store the fetched entities in.</summary>
		''' <param name="forceFetch">Forced to refetch the collection stored in this entity. If the collection is not dirty it will not be re-fetched, otherwise it will be re-fetched.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use when creating the entities which will be active in the collection after this method completes</param>
		Public Overridable Function GetMultiPaymentTypeCollectionViaWithdrawal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Fetch on first use, on forceFetch, or every time when the always-fetch flag is set.
			' Never during serialization or deserialization, so reading the collection while the
			' entity is being written or rebuilt cannot start a query. Never in design mode, where
			' no database is expected.
			If ( Not _alreadyFetchedPaymentTypeCollectionViaWithdrawal Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaWithdrawal) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' Enlist the collection in this entity's transaction so the fetch runs on the same
				' connection and sees uncommitted changes. The ParticipatesInTransaction check
				' keeps it from being added a second time on refetch.
				If Me.ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaWithdrawal.ParticipatesInTransaction Then
					Me.Transaction.Add(_paymentTypeCollectionViaWithdrawal)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The predicate selects this bank account's row under the alias
				' "BankAccountEntity__". It has to match the alias the relation set gives the bank
				' account side of the join, or the filter will not line up with the joined tables.
				' The payment types are reached through the withdrawal rows linking them to the
				' account.
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))

				' Not forcing leaves clearing suppressed, so fetched rows are merged into what the
				' collection already holds, including entities added by hand. Forcing lets
				' GetMulti clear the collection first, so only rows now in the database remain.
				Me._paymentTypeCollectionViaWithdrawal.SuppressClearInGetMulti = Not forceFetch
				' A Nothing factory keeps the collection's current factory; a non-Nothing one
				' stays set for later fetches too.
				If entityFactoryToUse IsNot Nothing Then
					Me._paymentTypeCollectionViaWithdrawal.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._paymentTypeCollectionViaWithdrawal.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaWithdrawal"))
				' Restore normal clearing so later direct GetMulti calls on this collection are
				' not left in merge mode. If GetMulti throws, this line and the next are skipped:
				' the suppress flag keeps its value and the next call retries the fetch.
				Me._paymentTypeCollectionViaWithdrawal.SuppressClearInGetMulti = False
				' Set only after GetMulti returns, and set even when it returned no rows. An empty
				' result is therefore cached too, and later calls skip the database until
				' forceFetch or the always-fetch flag is set.
				Me._alreadyFetchedPaymentTypeCollectionViaWithdrawal = True
			End If
			' Returns the same member instance on every call, fetched or not, so callers share one
			' collection per entity.
			Return _paymentTypeCollectionViaWithdrawal
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PaymentTypeCollectionViaWithdrawal'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaWithdrawal is requested or GetMultiPaymentTypeCollectionViaWithdrawal is called.</summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaWithdrawal(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Only stored on the collection; no query runs here. If the collection was already
			' fetched, the new sort and limit apply only after a call with forceFetch or with the
			' always-fetch flag set.
			_paymentTypeCollectionViaWithdrawal.SortClauses = sortClauses
			_paymentTypeCollectionViaWithdrawal.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
#End Region
#Region "Collection Getters - Related entities of type 'PaymentTypeEntity' using relation 'PaymentTypeCollectionViaVendorReceiptVoucher'"

		''' <summary> Retrieves in a multi-shot way the related entities of type 'PaymentTypeEntity' which are related to this entity using relation 'PaymentTypeCollectionViaVendorReceiptVoucher'. Uses the member collection 'PaymentTypeCollectionViaVendorReceiptVoucher' to store the fetched entities in.</summary>
		''' <remarks>If 'forceFetch' is set to true, a refetch is done, making sure any previous obsolete entities in the collection are removed</remarks>
		Public Function GetMultiPaymentTypeCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Return GetMultiPaymentTypeCollectionViaVendorReceiptVoucher(forceFetch, _paymentTypeCollectionViaVendorReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a multi-shot way the related entities of type 'PaymentTypeEntity' which are related to this entity using relation 'PaymentTypeCollectionViaVendorReceiptVoucher'. Uses the member collection 'PaymentTypeCollectionViaVendorReceiptVoucher' to store the fetched entities in.</summary>
		''' <param name="forceFetch">Forced to refetch the collection stored in this entity. If the collection is not dirty it will not be re-fetched, otherwise it will be re-fetched.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use when creating the entities which will be active in the collection after this method completes</param>
		Public Overridable Function GetMultiPaymentTypeCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Same guard as the other relations: fetch once unless forced or always-fetch is set,
			' and never while serializing, deserializing or in design mode.
			If ( Not _alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaVendorReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_paymentTypeCollectionViaVendorReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Filters on this account's id under the alias "BankAccountEntity__", joined
				' through the vendor receipt voucher rows.
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))

				' Same merge-or-clear rule as the withdrawal relation: without forceFetch the
				' results are added to the existing contents rather than replacing them.
				Me._paymentTypeCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._paymentTypeCollectionViaVendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._paymentTypeCollectionViaVendorReceiptVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaVendorReceiptVoucher"))
				Me._paymentTypeCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = False
				' Set only after a fetch that returned without error, empty results included;
				' further calls use the cached contents.
				Me._alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = True
			End If
			Return _paymentTypeCollectionViaVendorReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PaymentTypeCollectionViaVendorReceiptVoucher'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaVendorReceiptVoucher is requested or GetMultiPaymentTypeCollectionViaVendorReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaVendorReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Stored only; takes effect on the next fetch, which needs forceFetch if the
			' collection was already loaded.
			_paymentTypeCollectionViaVendorReceiptVoucher.SortClauses = sortClauses
			_paymentTypeCollectionViaVendorReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
#End Region
#Region "Collection Getters - Related entities of type 'PaymentTypeEntity' using relation 'PaymentTypeCollectionViaMiscellaneousPayment'"

		''' <summary> Retrieves in a multi-shot way the related entities of type 'PaymentTypeEntity' which are related to this entity using relation 'PaymentTypeCollectionViaMiscellaneousPayment'. Uses the member collection 'PaymentTypeCollectionViaMiscellaneousPayment' to store the fetched entities in.</summary>
		''' <remarks>If 'forceFetch' is set to true, a refetch is done, making sure any previous obsolete entities in the collection are removed</remarks>
		Public Function GetMultiPaymentTypeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Return GetMultiPaymentTypeCollectionViaMiscellaneousPayment(forceFetch, _paymentTypeCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a multi-shot way the related entities of type 'PaymentTypeEntity' which are related to this entity using relation 'PaymentTypeCollectionViaMiscellaneousPayment'. Uses the member collection 'PaymentTypeCollectionViaMiscellaneousPayment' to store the fetched entities in.</summary>
		''' <param name="forceFetch">Forced to refetch the collection stored in this entity. If the collection is not dirty it will not be re-fetched, otherwise it will be re-fetched.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use when creating the entities which will be active in the collection after this method completes</param>
		Public Overridable Function GetMultiPaymentTypeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			If ( Not _alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
					Me.Transaction.Add(_paymentTypeCollectionViaMiscellaneousPayment)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Selects payment types reached through the miscellaneous payment rows of this
				' account, matched on its id under the shared alias.
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))

				' Without forceFetch the fetched rows merge into the existing contents; with it
				' the collection is cleared first.
				Me._paymentTypeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._paymentTypeCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._paymentTypeCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaMiscellaneousPayment"))
				' Restores normal clearing for any later direct GetMulti call; skipped if GetMulti
				' throws.
				Me._paymentTypeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = False
				' Caches the result, empty or not, until a forced or always-fetch call.
				Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = True
			End If
			Return _paymentTypeCollectionViaMiscellaneousPayment
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PaymentTypeCollectionViaMiscellaneousPayment'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaMiscellaneousPayment is requested or GetMultiPaymentTypeCollectionViaMiscellaneousPayment is called.</summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Stored only; takes effect on the next fetch, which needs forceFetch if the
			' collection was already loaded.
			_paymentTypeCollectionViaMiscellaneousPayment.SortClauses = sortClauses
			_paymentTypeCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
#End Region
#Region "Collection Getters - Related entities of type 'PaymentTypeEntity' using relation 'PaymentTypeCollectionViaEmployeePaymentVoucher'"

		''' <summary> Retrieves in a multi-shot way the related entities of type 'PaymentTypeEntity' which are related to this entity using relation 'PaymentTypeCollectionViaEmployeePaymentVoucher'. Uses the member collection 'PaymentTypeCollectionViaEmployeePaymentVoucher' to store the fetched entities in.</summary>
		''' <remarks>If 'forceFetch' is set to true, a refetch is done, making sure any previous obsolete entities in the collection are removed</remarks>
		Public Function GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Return GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(forceFetch, _paymentTypeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a multi-shot way the related entities of type 'PaymentTypeEntity' which are related to this entity using relation 'PaymentTypeCollectionViaEmployeePaymentVoucher'. Uses the member collection 'PaymentTypeCollectionViaEmployeePaymentVoucher' to store the fetched entities in.</summary>
		''' <param name="forceFetch">Forced to refetch the collection stored in this entity. If the collection is not dirty it will not be re-fetched, otherwise it will be re-fetched.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use when creating the entities which will be active in the collection after this method completes</param>
		Public Overridable Function GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			If ( Not _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_paymentTypeCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Joins through the employee payment voucher rows, filtered to this account's id
				' under the alias the relation set expects.
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))

				' Merge on a normal fetch, replace on a forced one, as for the other payment type
				' relations.
				Me._paymentTypeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._paymentTypeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._paymentTypeCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaEmployeePaymentVoucher"))
				Me._paymentTypeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
				' Reached only when GetMulti returns; an exception leaves the flag False, so the
				' next call tries again.
				Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = True
			End If
			Return _paymentTypeCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PaymentTypeCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaEmployeePaymentVoucher is requested or GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Stored only; takes effect on the next fetch, which needs forceFetch if the
			' collection was already loaded.
			_paymentTypeCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			_paymentTypeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
#End Region
#Region "Collection Getters - Related entities of type 'PaymentTypeEntity' using relation 'PaymentTypeCollectionViaEmployeeSalaryDetail'"

		''' <summary> Retrieves in a multi-shot way the related entities of type 'PaymentTypeEntity' which are related to this entity using relation 'PaymentTypeCollectionViaEmployeeSalaryDetail'. Uses the member collection 'PaymentTypeCollectionViaEmployeeSalaryDetail' to store the fetched entities in.</summary>
		''' <remarks>If 'forceFetch' is set to true, a refetch is done, making sure any previous obsolete entities in the collection are removed</remarks>
		Public Function GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Return GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(forceFetch, _paymentTypeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a multi-shot way the related entities of type 'PaymentTypeEntity' which are related to this entity using relation 'PaymentTypeCollectionViaEmployeeSalaryDetail'. Uses the member collection 'PaymentTypeCollectionViaEmployeeSalaryDetail' to store the fetched entities in.</summary>
		''' <param name="forceFetch">Forced to refetch the collection stored in this entity. If the collection is not dirty it will not be re-fetched, otherwise it will be re-fetched.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use when creating the entities which will be active in the collection after this method completes</param>
		Public Overridable Function GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			If ( Not _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(_paymentTypeCollectionViaEmployeeSalaryDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Joins through the employee salary detail rows, filtered to this account's id.
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))

				' Merge on a normal fetch, clear first on forceFetch.
				Me._paymentTypeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._paymentTypeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._paymentTypeCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaEmployeeSalaryDetail"))
				Me._paymentTypeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
				' Caches the result, empty or not; later calls return it without a query unless
				' forced.
				Me._alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = True
			End If
			Return _paymentTypeCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PaymentTypeCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaEmployeeSalaryDetail is requested or GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Stored only; takes effect on the next fetch, which needs forceFetch if the
			' collection was already loaded.
			_paymentTypeCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
			_paymentTypeCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
#End Region
#Region "Collection Getters - Related entities of type 'PaymentTypeEntity' using relation 'PaymentTypeCollectionViaMiscellaneousRevenue'"

		''' <summary> Retrieves in a multi-shot way the related entities of type 'PaymentTypeEntity' which are related to this entity using relation 'PaymentTypeCollectionViaMiscellaneousRevenue'. Uses the member collection 'PaymentTypeCollectionViaMiscellaneousRevenue' to store the fetched entities in.</summary>
		''' <remarks>If 'forceFetch' is set to true, a refetch is done, making sure any previous obsolete entities in the collection are removed</remarks>
		Public Function GetMultiPaymentTypeCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Return GetMultiPaymentTypeCollectionViaMiscellaneousRevenue(forceFetch, _paymentTypeCollectionViaMiscellaneousRevenue.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a multi-shot way the related entities of type 'PaymentTypeEntity' which are related to this entity using relation 'PaymentTypeCollectionViaMiscellaneousRevenue'. Uses the member collection 'PaymentTypeCollectionViaMiscellaneousRevenue' to store the fetched entities in.</summary>
		''' <param name="forceFetch">Forced to refetch the collection stored in this entity. If the collection is not dirty it will not be re-fetched, otherwise it will be re-fetched.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use when creating the entities which will be active in the collection after this method completes</param>
		Public Overridable Function GetMultiPaymentTypeCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			If ( Not _alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaMiscellaneousRevenue.ParticipatesInTransaction Then
					Me.Transaction.Add(_paymentTypeCollectionViaMiscellaneousRevenue)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Joins through the miscellaneous revenue rows, filtered to this account's id.
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))

				' Merge on a normal fetch, clear first on forceFetch.
				Me._paymentTypeCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._paymentTypeCollectionViaMiscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._paymentTypeCollectionViaMiscellaneousRevenue.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaMiscellaneousRevenue"))
				Me._paymentTypeCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = False
				' Caches the result, empty or not, for later calls.
				Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = True
			End If
			Return _paymentTypeCollectionViaMiscellaneousRevenue
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PaymentTypeCollectionViaMiscellaneousRevenue'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaMiscellaneousRevenue is requested or GetMultiPaymentTypeCollectionViaMiscellaneousRevenue is called.</summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaMiscellaneousRevenue(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Stored only; takes effect on the next fetch, which needs forceFetch if the
			' collection was already loaded.
			_paymentTypeCollectionViaMiscellaneousRevenue.SortClauses = sortClauses
			_paymentTypeCollectionViaMiscellaneousRevenue.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
#End Region
#Region "Collection Getters - Related entities of type 'PaymentTypeEntity' using relation 'PaymentTypeCollectionViaVendorPaymentVoucher'"

		''' <summary> Retrieves in a multi-shot way the related entities of type 'PaymentTypeEntity' which are related to this entity using relation 'PaymentTypeCollectionViaVendorPaymentVoucher'. Uses the member collection 'PaymentTypeCollectionViaVendorPaymentVoucher' to store the fetched entities in.</summary>
		''' <remarks>If 'forceFetch' is set to true, a refetch is done, making sure any previous obsolete entities in the collection are removed</remarks>
		Public Function GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Return GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(forceFetch, _paymentTypeCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a multi-shot way the related entities of type 'PaymentTypeEntity' which are related to this entity using relation 'PaymentTypeCollectionViaVendorPaymentVoucher'. Uses the member collection 'PaymentTypeCollectionViaVendorPaymentVoucher' to store the fetched entities in.</summary>
		''' <param name="forceFetch">Forced to refetch the collection stored in this entity. If the collection is not dirty it will not be re-fetched, otherwise it will be re-fetched.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use when creating the entities which will be active in the collection after this method completes</param>
		Public Overridable Function GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			If ( Not _alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_paymentTypeCollectionViaVendorPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Joins through the vendor payment voucher rows, filtered to this account's id.
				' The vendor collection below uses the same intermediate table but keeps its own
				' cache and flags.
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))

				' Merge on a normal fetch, clear first on forceFetch.
				Me._paymentTypeCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._paymentTypeCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._paymentTypeCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaVendorPaymentVoucher"))
				Me._paymentTypeCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = False
				' Caches the result, empty or not, for later calls.
				Me._alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = True
			End If
			Return _paymentTypeCollectionViaVendorPaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PaymentTypeCollectionViaVendorPaymentVoucher'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaVendorPaymentVoucher is requested or GetMultiPaymentTypeCollectionViaVendorPaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Stored only; takes effect on the next fetch, which needs forceFetch if the
			' collection was already loaded.
			_paymentTypeCollectionViaVendorPaymentVoucher.SortClauses = sortClauses
			_paymentTypeCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
#End Region
#Region "Collection Getters - Related entities of type 'PaymentTypeEntity' using relation 'PaymentTypeCollectionViaEmployeeReceiptVoucher'"

		''' <summary> Retrieves in a multi-shot way the related entities of type 'PaymentTypeEntity' which are related to this entity using relation 'PaymentTypeCollectionViaEmployeeReceiptVoucher'. Uses the member collection 'PaymentTypeCollectionViaEmployeeReceiptVoucher' to store the fetched entities in.</summary>
		''' <remarks>If 'forceFetch' is set to true, a refetch is done, making sure any previous obsolete entities in the collection are removed</remarks>
		Public Function GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Return GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(forceFetch, _paymentTypeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a multi-shot way the related entities of type 'PaymentTypeEntity' which are related to this entity using relation 'PaymentTypeCollectionViaEmployeeReceiptVoucher'. Uses the member collection 'PaymentTypeCollectionViaEmployeeReceiptVoucher' to store the fetched entities in.</summary>
		''' <param name="forceFetch">Forced to refetch the collection stored in this entity. If the collection is not dirty it will not be re-fetched, otherwise it will be re-fetched.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use when creating the entities which will be active in the collection after this method completes</param>
		Public Overridable Function GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			If ( Not _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_paymentTypeCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Joins through the employee receipt voucher rows, filtered to this account's id.
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))

				' Merge on a normal fetch, clear first on forceFetch.
				Me._paymentTypeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._paymentTypeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._paymentTypeCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaEmployeeReceiptVoucher"))
				Me._paymentTypeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
				' Caches the result, empty or not, for later calls.
				Me._alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = True
			End If
			Return _paymentTypeCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PaymentTypeCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaEmployeeReceiptVoucher is requested or GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Stored only; takes effect on the next fetch, which needs forceFetch if the
			' collection was already loaded.
			_paymentTypeCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
			_paymentTypeCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
#End Region
#Region "Collection Getters - Related entities of type 'PaymentTypeEntity' using relation 'PaymentTypeCollectionViaCustomerReceiptVoucher'"

		''' <summary> Retrieves in a multi-shot way the related entities of type 'PaymentTypeEntity' which are related to this entity using relation 'PaymentTypeCollectionViaCustomerReceiptVoucher'. Uses the member collection 'PaymentTypeCollectionViaCustomerReceiptVoucher' to store the fetched entities in.</summary>
		''' <remarks>If 'forceFetch' is set to true, a refetch is done, making sure any previous obsolete entities in the collection are removed</remarks>
		Public Function GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Return GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher(forceFetch, _paymentTypeCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a multi-shot way the related entities of type 'PaymentTypeEntity' which are related to this entity using relation 'PaymentTypeCollectionViaCustomerReceiptVoucher'. Uses the member collection 'PaymentTypeCollectionViaCustomerReceiptVoucher' to store the fetched entities in.</summary>
		''' <param name="forceFetch">Forced to refetch the collection stored in this entity. If the collection is not dirty it will not be re-fetched, otherwise it will be re-fetched.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use when creating the entities which will be active in the collection after this method completes</param>
		Public Overridable Function GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			If ( Not _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_paymentTypeCollectionViaCustomerReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Joins through the customer receipt voucher rows, filtered to this account's id.
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))

				' Merge on a normal fetch, clear first on forceFetch.
				Me._paymentTypeCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._paymentTypeCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._paymentTypeCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaCustomerReceiptVoucher"))
				Me._paymentTypeCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = False
				' Caches the result, empty or not, for later calls.
				Me._alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = True
			End If
			Return _paymentTypeCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PaymentTypeCollectionViaCustomerReceiptVoucher'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaCustomerReceiptVoucher is requested or GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Stored only; takes effect on the next fetch, which needs forceFetch if the
			' collection was already loaded.
			_paymentTypeCollectionViaCustomerReceiptVoucher.SortClauses = sortClauses
			_paymentTypeCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub
#End Region
#Region "Collection Getters - Related entities of type 'VendorEntity' using relation 'VendorCollectionViaVendorPaymentVoucher'"

		''' <summary> Retrieves in a multi-shot way the related entities of type 'VendorEntity' which are related to this entity using relation 'VendorCollectionViaVendorPaymentVoucher'. Uses the member collection 'VendorCollectionViaVendorPaymentVoucher' to store the fetched entities in.</summary>
		''' <remarks>If 'forceFetch' is set to true, a refetch is done, making sure any previous obsolete entities in the collection are removed</remarks>
		Public Function GetMultiVendorCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			' Passes the vendor collection's own factory, so this overload leaves the factory
			' unchanged.
			Return GetMultiVendorCollectionViaVendorPaymentVoucher(forceFetch, _vendorCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a multi-shot way the related entities of type 'VendorEntity' which are related to this entity using relation 'VendorCollectionViaVendorPaymentVoucher'. Uses the member collection 'VendorCollectionViaVendorPaymentVoucher' to store the fetched entities in.</summary>
		''' <param name="forceFetch">Forced to refetch the collection stored in this entity. If the collection is not dirty it will not be re-fetched, otherwise it will be re-fetched.</param>
		''' <param name="entityFactoryToUse">The Entity Factory to use when creating the entities which will be active in the collection after this method completes</param>
		Public Overridable Function GetMultiVendorCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			' Loads vendors rather than payment types, with the same guard: fetch once unless
			' forced or always-fetch is set, and never while serializing, deserializing or in
			' design mode.
			If ( Not _alreadyFetchedVendorCollectionViaVendorPaymentVoucher Or forceFetch Or _alwaysFetchVendorCollectionViaVendorPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _vendorCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_vendorCollectionViaVendorPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Selects vendors paid through vendor payment voucher rows of this account,
				' matched on its id under the alias "BankAccountEntity__".
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, Me.StrBankAccountId, "BankAccountEntity__"))

				' Without forceFetch the vendors fetched are merged into the existing contents;
				' with it stale vendors are cleared first.
				Me._vendorCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._vendorCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._vendorCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("VendorCollectionViaVendorPaymentVoucher"))
				' Restores normal clearing for later direct GetMulti calls; skipped if GetMulti
				' throws.
				Me._vendorCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = False
				' Caches the vendor list, empty or not, until a forced or always-fetch call.
				Me._alreadyFetchedVendorCollectionViaVendorPaymentVoucher = True
			End If
			Return _vendorCollectionViaVendorPaymentVoucher
		End Function

#End Region

#End Region

#End Region
#End Region
	End Class
End Namespace
