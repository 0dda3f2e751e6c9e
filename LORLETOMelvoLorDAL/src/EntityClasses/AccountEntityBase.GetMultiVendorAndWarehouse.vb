' Lazily loads and caches the collections of entities related to an account: directly related
' collections (receipt voucher details, vendors and four warehouse collections) and collections
' reached through a relation path (banks, cost centers and currencies). Each full getter fetches
' only when its collection has not been fetched yet, when the caller forces it or when its
' always-fetch flag is set, and never while the entity is serializing, deserializing or in design
' mode. Before a fetch it enlists the collection in the entity's transaction, and afterwards it
' marks the collection as fetched and returns that same instance on later calls. The
' SetCollectionParameters methods change sorting and row limits on those cached instances, so they
' only affect the next fetch that actually runs.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	Partial Public MustInherit Class AccountEntityBase
		Inherits CommonEntityBase

		''' <summary>
		''' Full getter for the receipt voucher details of this account; the collection is a field,
		''' so every call returns the same instance, refilled only when the condition below holds.
		''' </summary>
		Public Overridable Function GetMultiReceiptVoucherDetail(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression) As ReceiptVoucherDetailCollection
			' Fetch when not yet loaded, when forceFetch is True or when the always-fetch flag is
			' set; e.g. already fetched, forceFetch False and always-fetch False returns the
			' cached collection with no database call. The serialization and design-mode checks
			' keep a fetch from starting while the entity is being rebuilt or edited in a
			' designer.
			If (Not _alreadyFetchedReceiptVoucherDetail Or forceFetch Or _alwaysFetchReceiptVoucherDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' Enlist the collection only when this entity is in a transaction and the
				' collection is not yet, so the fetch reads inside the same transaction and is not
				' added twice.
				If MyBase.ParticipatesInTransaction AndAlso Not _receiptVoucherDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_receiptVoucherDetail)
				End If
				' A non-forced fetch tells the collection not to clear itself first; a forced
				' fetch lets it clear, so the result then holds only what the database returns.
				_receiptVoucherDetail.SuppressClearInGetMulti = Not forceFetch
				' A Nothing factory leaves the collection's current factory in place, which is why
				' the shorter overloads pass the collection's own factory.
				If Not entityFactoryToUse Is Nothing Then
					_receiptVoucherDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Fetches the rows whose reference points at this account, narrowed further by
				' Filter when one is given; Nothing as the second argument leaves the other
				' reference unconstrained.
				_receiptVoucherDetail.GetMultiManyToOne(Me, Nothing, Filter)
				' Reset right after the fetch so later direct fetches on this collection clear as
				' usual. If the fetch throws, neither this line nor the next runs, so the
				' collection counts as not fetched and the next call tries again.
				_receiptVoucherDetail.SuppressClearInGetMulti = False
				' From here on, calls without forceFetch or the always-fetch flag return this
				' cached content.
				_alreadyFetchedReceiptVoucherDetail = True
			End If
			Return _receiptVoucherDetail
		End Function

		''' <summary>
		''' Sets sort and row limit on the cached collection; it does not reset the fetched flag, so
		''' an already loaded collection only reflects these values after a call with forceFetch
		''' True.
		''' </summary>
		Public Overridable Sub SetCollectionParametersReceiptVoucherDetail(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_receiptVoucherDetail.SortClauses = sortClauses
			_receiptVoucherDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Delegates with the collection's own factory and no filter, so the full overload changes
		''' neither.
		''' </summary>
		Public Function GetMultiVendor(forceFetch As Boolean) As VendorCollection
			Return GetMultiVendor(forceFetch, _vendor.EntityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiVendor(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As VendorCollection
			Return GetMultiVendor(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' A filter passed here is applied on each fetch that runs, but a cached result is returned
		''' unchanged unless forceFetch is True.
		''' </summary>
		Public Function GetMultiVendor(forceFetch As Boolean, Filter As IPredicateExpression) As VendorCollection
			Return GetMultiVendor(forceFetch, _vendor.EntityFactoryToUse, Filter)
		End Function

		''' <summary>
		''' Same load-once pattern as the receipt voucher details getter, applied to the vendors of
		''' this account.
		''' </summary>
		Public Overridable Function GetMultiVendor(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression) As VendorCollection
			If (Not _alreadyFetchedVendor Or forceFetch Or _alwaysFetchVendor) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _vendor.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_vendor)
				End If
				' Without forceFetch the collection is not cleared, so fetched vendors are added
				' to what it already holds.
				_vendor.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_vendor.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is the only reference argument, so the vendors returned are those that refer
				' to this account, limited by Filter if given.
				_vendor.GetMultiManyToOne(Me, Nothing, Filter)
				_vendor.SuppressClearInGetMulti = False
				_alreadyFetchedVendor = True
			End If
			Return _vendor
		End Function

		''' <summary>
		''' Sort and limit are stored on the collection and used by the next fetch that runs, not
		''' applied to content already loaded.
		''' </summary>
		Public Overridable Sub SetCollectionParametersVendor(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_vendor.SortClauses = sortClauses
			_vendor.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Shorthand for the full overload with the collection's current factory and no filter.
		''' </summary>
		Public Function GetMultiWarehouse__(forceFetch As Boolean) As WarehouseCollection
			Return GetMultiWarehouse__(forceFetch, _warehouse__.EntityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiWarehouse__(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As WarehouseCollection
			Return GetMultiWarehouse__(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiWarehouse__(forceFetch As Boolean, Filter As IPredicateExpression) As WarehouseCollection
			Return GetMultiWarehouse__(forceFetch, _warehouse__.EntityFactoryToUse, Filter)
		End Function

		''' <summary>
		''' The four warehouse getters share one collection type and one fetch call; they differ
		''' only in which of the four leading arguments of GetMultiManyToOne receives Me.
		''' </summary>
		Public Overridable Function GetMultiWarehouse__(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression) As WarehouseCollection
			If (Not _alreadyFetchedWarehouse__ Or forceFetch Or _alwaysFetchWarehouse__) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _warehouse__.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_warehouse__)
				End If
				_warehouse__.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_warehouse__.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is in the first of the four reference slots, with the others Nothing, so this
				' collection holds warehouses tied to the account through that first reference
				' only.
				_warehouse__.GetMultiManyToOne(Me, Nothing, Nothing, Nothing, Filter)
				_warehouse__.SuppressClearInGetMulti = False
				_alreadyFetchedWarehouse__ = True
			End If
			Return _warehouse__
		End Function

		Public Overridable Sub SetCollectionParametersWarehouse__(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_warehouse__.SortClauses = sortClauses
			_warehouse__.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Each warehouse getter has its own field and fetched flag, so loading one warehouse
		''' collection does not load or refresh the other three.
		''' </summary>
		Public Function GetMultiWarehouse___(forceFetch As Boolean) As WarehouseCollection
			Return GetMultiWarehouse___(forceFetch, _warehouse___.EntityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiWarehouse___(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As WarehouseCollection
			Return GetMultiWarehouse___(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiWarehouse___(forceFetch As Boolean, Filter As IPredicateExpression) As WarehouseCollection
			Return GetMultiWarehouse___(forceFetch, _warehouse___.EntityFactoryToUse, Filter)
		End Function

		Public Overridable Function GetMultiWarehouse___(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression) As WarehouseCollection
			If (Not _alreadyFetchedWarehouse___ Or forceFetch Or _alwaysFetchWarehouse___) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _warehouse___.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_warehouse___)
				End If
				_warehouse___.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_warehouse___.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is in the second reference slot here, so the result differs from the
				' first-slot collection even for the same account.
				_warehouse___.GetMultiManyToOne(Nothing, Me, Nothing, Nothing, Filter)
				_warehouse___.SuppressClearInGetMulti = False
				_alreadyFetchedWarehouse___ = True
			End If
			Return _warehouse___
		End Function

		Public Overridable Sub SetCollectionParametersWarehouse___(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_warehouse___.SortClauses = sortClauses
			_warehouse___.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Uses the collection's own factory, which the null check in the full overload then keeps.
		''' </summary>
		Public Function GetMultiWarehouse(forceFetch As Boolean) As WarehouseCollection
			Return GetMultiWarehouse(forceFetch, _warehouse.EntityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiWarehouse(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As WarehouseCollection
			Return GetMultiWarehouse(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiWarehouse(forceFetch As Boolean, Filter As IPredicateExpression) As WarehouseCollection
			Return GetMultiWarehouse(forceFetch, _warehouse.EntityFactoryToUse, Filter)
		End Function

		Public Overridable Function GetMultiWarehouse(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression) As WarehouseCollection
			If (Not _alreadyFetchedWarehouse Or forceFetch Or _alwaysFetchWarehouse) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _warehouse.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_warehouse)
				End If
				_warehouse.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_warehouse.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is in the third reference slot; moving it to another slot would load a
				' different set of warehouses into this collection.
				_warehouse.GetMultiManyToOne(Nothing, Nothing, Me, Nothing, Filter)
				_warehouse.SuppressClearInGetMulti = False
				_alreadyFetchedWarehouse = True
			End If
			Return _warehouse
		End Function

		Public Overridable Sub SetCollectionParametersWarehouse(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_warehouse.SortClauses = sortClauses
			_warehouse.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Delegates to the full overload for the fourth-slot warehouse collection with no filter.
		''' </summary>
		Public Function GetMultiWarehouse_(forceFetch As Boolean) As WarehouseCollection
			Return GetMultiWarehouse_(forceFetch, _warehouse_.EntityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiWarehouse_(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As WarehouseCollection
			Return GetMultiWarehouse_(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiWarehouse_(forceFetch As Boolean, Filter As IPredicateExpression) As WarehouseCollection
			Return GetMultiWarehouse_(forceFetch, _warehouse_.EntityFactoryToUse, Filter)
		End Function

		Public Overridable Function GetMultiWarehouse_(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression) As WarehouseCollection
			If (Not _alreadyFetchedWarehouse_ Or forceFetch Or _alwaysFetchWarehouse_) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _warehouse_.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_warehouse_)
				End If
				_warehouse_.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_warehouse_.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is in the fourth reference slot, the last of the four variants.
				_warehouse_.GetMultiManyToOne(Nothing, Nothing, Nothing, Me, Filter)
				_warehouse_.SuppressClearInGetMulti = False
				_alreadyFetchedWarehouse_ = True
			End If
			Return _warehouse_
		End Function

		''' <summary>
		''' Sort and limit are set on the fourth-slot warehouse collection only; the other three
		''' keep their own settings.
		''' </summary>
		Public Overridable Sub SetCollectionParametersWarehouse_(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_warehouse_.SortClauses = sortClauses
			_warehouse_.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Shorthand with the collection's own factory; the relation-path getters take no filter
		''' argument.
		''' </summary>
		Public Function GetMultiBankCollectionViaReceiptVoucher(forceFetch As Boolean) As BankCollection
			Return GetMultiBankCollectionViaReceiptVoucher(forceFetch, _bankCollectionViaReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Loads banks linked to this account through a relation path. Unlike the direct getters it
		''' builds its own predicate on the account key and fetches with an explicit relation set.
		''' </summary>
		Public Overridable Function GetMultiBankCollectionViaReceiptVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As BankCollection
			If (Not _alreadyFetchedBankCollectionViaReceiptVoucher Or forceFetch Or _alwaysFetchBankCollectionViaReceiptVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _bankCollectionViaReceiptVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_bankCollectionViaReceiptVoucher)
				End If
				' The predicate is built anew on each fetch, so a forced fetch uses the account
				' key as it is at that moment.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Matches the account key field against this entity's StrAccountId. The alias
				' "AccountEntity__" names the account side within the relation set passed to
				' GetMulti, so the comparison targets that joined account.
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, Me.StrAccountId, "AccountEntity__"))
				_bankCollectionViaReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_bankCollectionViaReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' GetRelationsForField supplies the joins for the named field; the string must
				' name the field this collection belongs to, or the filter is applied through a
				' different path.
				_bankCollectionViaReceiptVoucher.GetMulti(filter, GetRelationsForField("BankCollectionViaReceiptVoucher"))
				_bankCollectionViaReceiptVoucher.SuppressClearInGetMulti = False
				' Same reset order as the direct getters: a throw in GetMulti leaves the flag
				' False, and the next call fetches again.
				_alreadyFetchedBankCollectionViaReceiptVoucher = True
			End If
			Return _bankCollectionViaReceiptVoucher
		End Function

		''' <summary>
		''' Stored for the next fetch that runs; as elsewhere, forceFetch is needed to re-sort
		''' content already loaded.
		''' </summary>
		Public Overridable Sub SetCollectionParametersBankCollectionViaReceiptVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_bankCollectionViaReceiptVoucher.SortClauses = sortClauses
			_bankCollectionViaReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Delegates with the collection's factory so an existing factory is not replaced by
		''' Nothing.
		''' </summary>
		Public Function GetMultiBankCollectionViaPaymentVoucher(forceFetch As Boolean) As BankCollection
			Return GetMultiBankCollectionViaPaymentVoucher(forceFetch, _bankCollectionViaPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Same relation-path pattern as the receipt voucher bank getter, but with its own field,
		''' flag and relation set, so the two bank collections are cached apart.
		''' </summary>
		Public Overridable Function GetMultiBankCollectionViaPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As BankCollection
			If (Not _alreadyFetchedBankCollectionViaPaymentVoucher Or forceFetch Or _alwaysFetchBankCollectionViaPaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _bankCollectionViaPaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_bankCollectionViaPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, Me.StrAccountId, "AccountEntity__"))
				_bankCollectionViaPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_bankCollectionViaPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankCollectionViaPaymentVoucher.GetMulti(filter, GetRelationsForField("BankCollectionViaPaymentVoucher"))
				_bankCollectionViaPaymentVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedBankCollectionViaPaymentVoucher = True
			End If
			Return _bankCollectionViaPaymentVoucher
		End Function

		Public Overridable Sub SetCollectionParametersBankCollectionViaPaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_bankCollectionViaPaymentVoucher.SortClauses = sortClauses
			_bankCollectionViaPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Shorthand for the bank-account path getter with the collection's current factory.
		''' </summary>
		Public Function GetMultiBankCollectionViaBankAccount(forceFetch As Boolean) As BankCollection
			Return GetMultiBankCollectionViaBankAccount(forceFetch, _bankCollectionViaBankAccount.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Banks reached through bank accounts; the predicate is the same account-key comparison,
		''' and only the relation set named below differs.
		''' </summary>
		Public Overridable Function GetMultiBankCollectionViaBankAccount(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As BankCollection
			If (Not _alreadyFetchedBankCollectionViaBankAccount Or forceFetch Or _alwaysFetchBankCollectionViaBankAccount) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _bankCollectionViaBankAccount.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_bankCollectionViaBankAccount)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, Me.StrAccountId, "AccountEntity__"))
				_bankCollectionViaBankAccount.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_bankCollectionViaBankAccount.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankCollectionViaBankAccount.GetMulti(filter, GetRelationsForField("BankCollectionViaBankAccount"))
				_bankCollectionViaBankAccount.SuppressClearInGetMulti = False
				_alreadyFetchedBankCollectionViaBankAccount = True
			End If
			Return _bankCollectionViaBankAccount
		End Function

		Public Overridable Sub SetCollectionParametersBankCollectionViaBankAccount(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_bankCollectionViaBankAccount.SortClauses = sortClauses
			_bankCollectionViaBankAccount.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Delegates with the collection's factory for the cost-center allocation path.
		''' </summary>
		Public Function GetMultiCostCenterCollectionViaCostCenterAllocation(forceFetch As Boolean) As CostCenterCollection
			Return GetMultiCostCenterCollectionViaCostCenterAllocation(forceFetch, _costCenterCollectionViaCostCenterAllocation.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Cost centers reached through cost center allocations; an account linked through several
		''' allocations to one cost center depends on the query built from the relation set, not on
		''' this code, for duplicate handling.
		''' </summary>
		Public Overridable Function GetMultiCostCenterCollectionViaCostCenterAllocation(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As CostCenterCollection
			If (Not _alreadyFetchedCostCenterCollectionViaCostCenterAllocation Or forceFetch Or _alwaysFetchCostCenterCollectionViaCostCenterAllocation) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _costCenterCollectionViaCostCenterAllocation.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_costCenterCollectionViaCostCenterAllocation)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, Me.StrAccountId, "AccountEntity__"))
				_costCenterCollectionViaCostCenterAllocation.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_costCenterCollectionViaCostCenterAllocation.EntityFactoryToUse = entityFactoryToUse
				End If
				_costCenterCollectionViaCostCenterAllocation.GetMulti(filter, GetRelationsForField("CostCenterCollectionViaCostCenterAllocation"))
				_costCenterCollectionViaCostCenterAllocation.SuppressClearInGetMulti = False
				_alreadyFetchedCostCenterCollectionViaCostCenterAllocation = True
			End If
			Return _costCenterCollectionViaCostCenterAllocation
		End Function

		Public Overridable Sub SetCollectionParametersCostCenterCollectionViaCostCenterAllocation(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_costCenterCollectionViaCostCenterAllocation.SortClauses = sortClauses
			_costCenterCollectionViaCostCenterAllocation.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Delegates with the collection's factory for the vendor path to currencies.
		''' </summary>
		Public Function GetMultiCurrencyCollectionViaVendor(forceFetch As Boolean) As CurrencyCollection
			Return GetMultiCurrencyCollectionViaVendor(forceFetch, _currencyCollectionViaVendor.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Currencies reached through vendors, built the same way as the other relation-path
		''' getters with the field name "CurrencyCollectionViaVendor".
		''' </summary>
		Public Overridable Function GetMultiCurrencyCollectionViaVendor(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As CurrencyCollection
			If (Not _alreadyFetchedCurrencyCollectionViaVendor Or forceFetch Or _alwaysFetchCurrencyCollectionViaVendor) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaVendor.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_currencyCollectionViaVendor)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountFields.StrAccountId, ComparisonOperator.Equal, Me.StrAccountId, "AccountEntity__"))
				_currencyCollectionViaVendor.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_currencyCollectionViaVendor.EntityFactoryToUse = entityFactoryToUse
				End If
				_currencyCollectionViaVendor.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaVendor"))
				_currencyCollectionViaVendor.SuppressClearInGetMulti = False
				_alreadyFetchedCurrencyCollectionViaVendor = True
			End If
			Return _currencyCollectionViaVendor
		End Function

		''' <summary>
		''' Sets the sort and limit used by the next currency-via-vendor fetch that runs.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaVendor(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_currencyCollectionViaVendor.SortClauses = sortClauses
			_currencyCollectionViaVendor.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Retrieves in an a multi-step process the related entity 'CurrencyCollectionViaReceiptVoucher', using a relation of type 'm:n'.</summary>
		''' <param name="forceFetch">When set to true, the current related entity collection will be refetched from the persistent storage even though it 
		''' is already loaded.</param>
		''' <returns>A collection with the resultset of entities which are currently in the database in the relation set this collection
		''' represents.</returns>
		Public Function GetMultiCurrencyCollectionViaReceiptVoucher(forceFetch As Boolean) As CurrencyCollection
			' Passes the collection's own factory so the two-argument overload keeps it and
			' applies the same load-once rule.
			Return GetMultiCurrencyCollectionViaReceiptVoucher(forceFetch, _currencyCollectionViaReceiptVoucher.EntityFactoryToUse)
		End Function
	End Class
End Namespace
