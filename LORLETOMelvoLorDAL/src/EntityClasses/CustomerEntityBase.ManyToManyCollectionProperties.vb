Namespace EntityClasses
Partial Public MustInherit Class CustomerEntityBase
	Inherits CommonEntityBase

#Region "Class Property Declarations"
	''' <summary>Gets / sets if the multi task related to property (Get)BankCollectionViaCustomerReceiptVoucher() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(false)>
	Public Property AlreadyFetchedBankCollectionViaCustomerReceiptVoucher() As Boolean
		Get
			' Returns only the stored flag. Reading it never touches the database or the
			' collection, and a True flag says nothing about how many items the collection holds.
			Return _alreadyFetchedBankCollectionViaCustomerReceiptVoucher
		End Get
		Set(ByVal value As Boolean)
			' Clears only on a change from True to False, and only when the collection object
			' already exists. Setting False on a flag that is already False, or setting True,
			' leaves the collection untouched. Example: True then False empties it, and a second
			' False does nothing more.
			If _alreadyFetchedBankCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (_bankCollectionViaCustomerReceiptVoucher IsNot Nothing) Then
				' Emptying the held items here means that once the flag is False, no rows from the
				' earlier fetch stay in this field.
				_bankCollectionViaCustomerReceiptVoucher.Clear()
			End If
			' The flag is stored on every path, even when it equals the current value. Setting
			' True loads nothing; it only marks whatever the collection holds now as already
			' fetched, even if that is nothing.
			_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'BankAccountEntity' which have been fetched using the relation 'FK_CustomerReceiptVoucher_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property BankAccountCollectionViaCustomerReceiptVoucher() As CollectionClasses.BankAccountCollection
		Get
			' Always passes False. A caller that needs the other argument must call
			' GetMultiBankAccountCollectionViaCustomerReceiptVoucher directly. The property has no
			' setter, so the collection object cannot be swapped through it.
			Return GetMultiBankAccountCollectionViaCustomerReceiptVoucher(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'BankAccount' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchBankAccountCollectionViaCustomerReceiptVoucher() As Boolean
		Get
			' A plain stored value. Reading it has no side effect, and unlike the collection
			' property it is hidden from designers by the Browsable attribute.
			Return _alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher
		End Get
		Set(ByVal value As Boolean)
			' Storing this flag fetches nothing at once and leaves both the collection and its
			' already-fetched flag unchanged. Turning it on alone does not reload data now.
			_alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)BankAccountCollectionViaCustomerReceiptVoucher() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher() As Boolean
		Get
			' Separate from the receipt voucher bank flag above. Each related collection keeps its
			' own already-fetched state.
			Return _alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher
		End Get
		Set(ByVal value As Boolean)
			' Same rule as the bank flag: it clears only on a True to False change with an
			' existing collection. The payment voucher BankAccount collection is not affected.
			If _alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (_bankAccountCollectionViaCustomerReceiptVoucher IsNot Nothing) Then
				' Clearing drops the held BankAccount items so they cannot be mistaken for a
				' current result while the flag is False.
				_bankAccountCollectionViaCustomerReceiptVoucher.Clear()
			End If
			' Stored after any clear, so the flag reads False only once the collection is already
			' empty.
			_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'BankAccountEntity' which have been fetched using the relation 'FK_CustomerPaymentVoucher_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property BankAccountCollectionViaCustomerPaymentVoucher() As CollectionClasses.BankAccountCollection
		Get
			' Goes through the payment voucher relation, not the receipt voucher one. Both
			' properties return a BankAccountCollection, but each has its own field and flags, so
			' resetting one leaves the other's items in place.
			Return GetMultiBankAccountCollectionViaCustomerPaymentVoucher(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'BankAccount' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchBankAccountCollectionViaCustomerPaymentVoucher() As Boolean
		Get
			Return _alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher
		End Get
		Set(ByVal value As Boolean)
			' Independent of the receipt voucher BankAccount always-fetch flag. Each relation must
			' be switched on by itself.
			_alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)BankAccountCollectionViaCustomerPaymentVoucher() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher() As Boolean
		Get
			Return _alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher
		End Get
		Set(ByVal value As Boolean)
			' Only a True to False change with an existing collection clears it. Repeated False
			' writes are harmless no-ops on the collection.
			If _alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (_bankAccountCollectionViaCustomerPaymentVoucher IsNot Nothing) Then
				_bankAccountCollectionViaCustomerPaymentVoucher.Clear()
			End If
			' Setting True here marks the current contents as the fetched result without querying.
			_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'CashAccountEntity' which have been fetched using the relation 'FK_CustomerAssetSale_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property CashAccountCollectionViaCustomerAssetSale() As CollectionClasses.CashAccountCollection
		Get
			' One of four CashAccount collections, each reached through a different relation:
			' asset sale, service sale, receipt voucher and sale. This one reads only the asset
			' sale path and always passes False.
			Return GetMultiCashAccountCollectionViaCustomerAssetSale(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'CashAccount' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchCashAccountCollectionViaCustomerAssetSale() As Boolean
		Get
			Return _alwaysFetchCashAccountCollectionViaCustomerAssetSale
		End Get
		Set(ByVal value As Boolean)
			' Only stores the value. It does not fetch, clear, or change the already-fetched flag
			' of this collection.
			_alwaysFetchCashAccountCollectionViaCustomerAssetSale = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)CashAccountCollectionViaCustomerAssetSale() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedCashAccountCollectionViaCustomerAssetSale() As Boolean
		Get
			Return _alreadyFetchedCashAccountCollectionViaCustomerAssetSale
		End Get
		Set(ByVal value As Boolean)
			' Clears the asset sale CashAccount items only on a True to False change. The other
			' three CashAccount collections keep their items.
			If _alreadyFetchedCashAccountCollectionViaCustomerAssetSale AndAlso Not value AndAlso (_cashAccountCollectionViaCustomerAssetSale IsNot Nothing) Then
				_cashAccountCollectionViaCustomerAssetSale.Clear()
			End If
			' Written after the clear on every path, so the flag and the collection agree once the
			' setter returns.
			_alreadyFetchedCashAccountCollectionViaCustomerAssetSale = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'CashAccountEntity' which have been fetched using the relation 'FK_CustomerServiceSale_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property CashAccountCollectionViaCustomerServiceSale() As CollectionClasses.CashAccountCollection
		Get
			' Service sale path for CashAccount, with its own field and flags. It always passes
			' False.
			Return GetMultiCashAccountCollectionViaCustomerServiceSale(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'CashAccount' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchCashAccountCollectionViaCustomerServiceSale() As Boolean
		Get
			Return _alwaysFetchCashAccountCollectionViaCustomerServiceSale
		End Get
		Set(ByVal value As Boolean)
			' Plain store with no side effect on the collection.
			_alwaysFetchCashAccountCollectionViaCustomerServiceSale = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)CashAccountCollectionViaCustomerServiceSale() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedCashAccountCollectionViaCustomerServiceSale() As Boolean
		Get
			Return _alreadyFetchedCashAccountCollectionViaCustomerServiceSale
		End Get
		Set(ByVal value As Boolean)
			' Same True to False rule. When the collection was never created, there is nothing to
			' clear and only the flag changes.
			If _alreadyFetchedCashAccountCollectionViaCustomerServiceSale AndAlso Not value AndAlso (_cashAccountCollectionViaCustomerServiceSale IsNot Nothing) Then
				_cashAccountCollectionViaCustomerServiceSale.Clear()
			End If
			' Setting True does not load the service sale CashAccount items. It only stops them
			' from being treated as not yet fetched.
			_alreadyFetchedCashAccountCollectionViaCustomerServiceSale = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'CashAccountEntity' which have been fetched using the relation 'FK_CustomerReceiptVoucher_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property CashAccountCollectionViaCustomerReceiptVoucher() As CollectionClasses.CashAccountCollection
		Get
			' Receipt voucher path for CashAccount, separate from the receipt voucher Bank,
			' BankAccount, Currency and PaymentType collections. Each of these has its own flags.
			Return GetMultiCashAccountCollectionViaCustomerReceiptVoucher(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'CashAccount' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchCashAccountCollectionViaCustomerReceiptVoucher() As Boolean
		Get
			Return _alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher
		End Get
		Set(ByVal value As Boolean)
			' Stores the flag only. Nothing is fetched until the entity is refetched.
			_alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)CashAccountCollectionViaCustomerReceiptVoucher() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher() As Boolean
		Get
			Return _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher
		End Get
		Set(ByVal value As Boolean)
			' Clears this collection alone on a True to False change. The other receipt voucher
			' collections are left as they are.
			If _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (_cashAccountCollectionViaCustomerReceiptVoucher IsNot Nothing) Then
				_cashAccountCollectionViaCustomerReceiptVoucher.Clear()
			End If
			' Stored last, after any clear.
			_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'CashAccountEntity' which have been fetched using the relation 'FK_CustomerSale_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property CashAccountCollectionViaCustomerSale() As CollectionClasses.CashAccountCollection
		Get
			' Sale path for CashAccount. It is distinct from the asset sale and service sale paths
			' even though all three return a CashAccountCollection.
			Return GetMultiCashAccountCollectionViaCustomerSale(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'CashAccount' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchCashAccountCollectionViaCustomerSale() As Boolean
		Get
			Return _alwaysFetchCashAccountCollectionViaCustomerSale
		End Get
		Set(ByVal value As Boolean)
			' Plain store, independent of the other CashAccount always-fetch flags.
			_alwaysFetchCashAccountCollectionViaCustomerSale = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)CashAccountCollectionViaCustomerSale() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedCashAccountCollectionViaCustomerSale() As Boolean
		Get
			Return _alreadyFetchedCashAccountCollectionViaCustomerSale
		End Get
		Set(ByVal value As Boolean)
			' Same True to False rule as the other flags. Setting False twice clears only once.
			If _alreadyFetchedCashAccountCollectionViaCustomerSale AndAlso Not value AndAlso (_cashAccountCollectionViaCustomerSale IsNot Nothing) Then
				_cashAccountCollectionViaCustomerSale.Clear()
			End If
			' Setting True marks whatever is held as already fetched and does not query.
			_alreadyFetchedCashAccountCollectionViaCustomerSale = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'CashAccountEntity' which have been fetched using the relation 'FK_CustomerPaymentVoucher_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property CashAccountCollectionViaCustomerPaymentVoucher() As CollectionClasses.CashAccountCollection
		Get
			' Payment voucher path for CashAccount, the fourth CashAccount collection. It always
			' passes False.
			Return GetMultiCashAccountCollectionViaCustomerPaymentVoucher(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'CashAccount' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchCashAccountCollectionViaCustomerPaymentVoucher() As Boolean
		Get
			Return _alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher
		End Get
		Set(ByVal value As Boolean)
			' Only stores the value.
			_alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)CashAccountCollectionViaCustomerPaymentVoucher() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher() As Boolean
		Get
			Return _alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher
		End Get
		Set(ByVal value As Boolean)
			' Clears the payment voucher CashAccount items only when the flag drops from True to
			' False and the collection exists.
			If _alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (_cashAccountCollectionViaCustomerPaymentVoucher IsNot Nothing) Then
				_cashAccountCollectionViaCustomerPaymentVoucher.Clear()
			End If
			' Stored after any clear on every path.
			_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'CreditMemoPurposeEntity' which have been fetched using the relation 'FK_CustomerCreditMemo_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property CreditMemoPurposeCollectionViaCustomerCreditMemo() As CollectionClasses.CreditMemoPurposeCollection
		Get
			' Credit memo purposes reached through the customer credit memo relation. It always
			' passes False and has no setter.
			Return GetMultiCreditMemoPurposeCollectionViaCustomerCreditMemo(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'CreditMemoPurpose' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchCreditMemoPurposeCollectionViaCustomerCreditMemo() As Boolean
		Get
			Return _alwaysFetchCreditMemoPurposeCollectionViaCustomerCreditMemo
		End Get
		Set(ByVal value As Boolean)
			' Plain store. It does not fetch or reset anything now.
			_alwaysFetchCreditMemoPurposeCollectionViaCustomerCreditMemo = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)CreditMemoPurposeCollectionViaCustomerCreditMemo() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo() As Boolean
		Get
			Return _alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo
		End Get
		Set(ByVal value As Boolean)
			' Same True to False rule. Credit memo Currency items are held separately and are not
			' cleared here.
			If _alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo AndAlso Not value AndAlso (_creditMemoPurposeCollectionViaCustomerCreditMemo IsNot Nothing) Then
				_creditMemoPurposeCollectionViaCustomerCreditMemo.Clear()
			End If
			' Setting True does not fetch the purposes. It only records them as fetched.
			_alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'CurrencyEntity' which have been fetched using the relation 'FK_CustomerReceiptVoucher_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property CurrencyCollectionViaCustomerReceiptVoucher() As CollectionClasses.CurrencyCollection
		Get
			' First of four Currency collections: receipt voucher, credit memo, debit memo and
			' payment voucher. Each has its own field, so the same currency can appear in more
			' than one of them.
			Return GetMultiCurrencyCollectionViaCustomerReceiptVoucher(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'Currency' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchCurrencyCollectionViaCustomerReceiptVoucher() As Boolean
		Get
			Return _alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher
		End Get
		Set(ByVal value As Boolean)
			' Stores the flag only, for the receipt voucher Currency path alone.
			_alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)CurrencyCollectionViaCustomerReceiptVoucher() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher() As Boolean
		Get
			Return _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher
		End Get
		Set(ByVal value As Boolean)
			' Clears the receipt voucher Currency items only on a True to False change. The other
			' three Currency collections keep theirs.
			If _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (_currencyCollectionViaCustomerReceiptVoucher IsNot Nothing) Then
				_currencyCollectionViaCustomerReceiptVoucher.Clear()
			End If
			' Written after any clear, so a False flag never sits beside the items from the
			' earlier fetch.
			_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'CurrencyEntity' which have been fetched using the relation 'FK_CustomerCreditMemo_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property CurrencyCollectionViaCustomerCreditMemo() As CollectionClasses.CurrencyCollection
		Get
			' Credit memo path for Currency, separate from the credit memo purposes collection
			' even though both follow the same relation.
			Return GetMultiCurrencyCollectionViaCustomerCreditMemo(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'Currency' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchCurrencyCollectionViaCustomerCreditMemo() As Boolean
		Get
			Return _alwaysFetchCurrencyCollectionViaCustomerCreditMemo
		End Get
		Set(ByVal value As Boolean)
			' Plain store with no side effect.
			_alwaysFetchCurrencyCollectionViaCustomerCreditMemo = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)CurrencyCollectionViaCustomerCreditMemo() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedCurrencyCollectionViaCustomerCreditMemo() As Boolean
		Get
			Return _alreadyFetchedCurrencyCollectionViaCustomerCreditMemo
		End Get
		Set(ByVal value As Boolean)
			' Same True to False rule. The credit memo purpose collection is not touched.
			If _alreadyFetchedCurrencyCollectionViaCustomerCreditMemo AndAlso Not value AndAlso (_currencyCollectionViaCustomerCreditMemo IsNot Nothing) Then
				_currencyCollectionViaCustomerCreditMemo.Clear()
			End If
			' Setting True marks the current items as fetched without querying.
			_alreadyFetchedCurrencyCollectionViaCustomerCreditMemo = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'CurrencyEntity' which have been fetched using the relation 'FK_CustomerDebitMemo_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property CurrencyCollectionViaCustomerDebitMemo() As CollectionClasses.CurrencyCollection
		Get
			' Debit memo path for Currency. It always passes False.
			Return GetMultiCurrencyCollectionViaCustomerDebitMemo(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'Currency' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchCurrencyCollectionViaCustomerDebitMemo() As Boolean
		Get
			Return _alwaysFetchCurrencyCollectionViaCustomerDebitMemo
		End Get
		Set(ByVal value As Boolean)
			' Only stores the value.
			_alwaysFetchCurrencyCollectionViaCustomerDebitMemo = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)CurrencyCollectionViaCustomerDebitMemo() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedCurrencyCollectionViaCustomerDebitMemo() As Boolean
		Get
			Return _alreadyFetchedCurrencyCollectionViaCustomerDebitMemo
		End Get
		Set(ByVal value As Boolean)
			' Clears the debit memo Currency items only when the flag drops from True to False and
			' the collection exists.
			If _alreadyFetchedCurrencyCollectionViaCustomerDebitMemo AndAlso Not value AndAlso (_currencyCollectionViaCustomerDebitMemo IsNot Nothing) Then
				_currencyCollectionViaCustomerDebitMemo.Clear()
			End If
			' Stored last on every path.
			_alreadyFetchedCurrencyCollectionViaCustomerDebitMemo = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'CurrencyEntity' which have been fetched using the relation 'FK_CustomerPaymentVoucher_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property CurrencyCollectionViaCustomerPaymentVoucher() As CollectionClasses.CurrencyCollection
		Get
			' Payment voucher path for Currency, independent of the receipt voucher Currency
			' collection.
			Return GetMultiCurrencyCollectionViaCustomerPaymentVoucher(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'Currency' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchCurrencyCollectionViaCustomerPaymentVoucher() As Boolean
		Get
			Return _alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher
		End Get
		Set(ByVal value As Boolean)
			' Plain store. Nothing is fetched now.
			_alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)CurrencyCollectionViaCustomerPaymentVoucher() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher() As Boolean
		Get
			Return _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher
		End Get
		Set(ByVal value As Boolean)
			' Same True to False rule, applied to this collection only.
			If _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (_currencyCollectionViaCustomerPaymentVoucher IsNot Nothing) Then
				_currencyCollectionViaCustomerPaymentVoucher.Clear()
			End If
			' Setting True records the current contents as the fetched result.
			_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'DebitMemoPurposeEntity' which have been fetched using the relation 'FK_CustomerDebitMemo_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property DebitMemoPurposeCollectionViaCustomerDebitMemo() As CollectionClasses.DebitMemoPurposeCollection
		Get
			' Debit memo purposes through the customer debit memo relation. The debit memo
			' Currency collection has separate flags.
			Return GetMultiDebitMemoPurposeCollectionViaCustomerDebitMemo(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'DebitMemoPurpose' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchDebitMemoPurposeCollectionViaCustomerDebitMemo() As Boolean
		Get
			Return _alwaysFetchDebitMemoPurposeCollectionViaCustomerDebitMemo
		End Get
		Set(ByVal value As Boolean)
			' Stores the flag only.
			_alwaysFetchDebitMemoPurposeCollectionViaCustomerDebitMemo = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)DebitMemoPurposeCollectionViaCustomerDebitMemo() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo() As Boolean
		Get
			Return _alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo
		End Get
		Set(ByVal value As Boolean)
			' Clears only on a True to False change with an existing collection.
			If _alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo AndAlso Not value AndAlso (_debitMemoPurposeCollectionViaCustomerDebitMemo IsNot Nothing) Then
				_debitMemoPurposeCollectionViaCustomerDebitMemo.Clear()
			End If
			' Written after any clear.
			_alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'EmployeeEntity' which have been fetched using the relation 'FK_CustomerSale_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property EmployeeCollectionViaCustomerSale() As CollectionClasses.EmployeeCollection
		Get
			' First of four Employee collections: sale, service sale, quotation and asset sale.
			' Each has its own field, so an employee linked through several paths can be held in
			' several collections.
			Return GetMultiEmployeeCollectionViaCustomerSale(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'Employee' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchEmployeeCollectionViaCustomerSale() As Boolean
		Get
			Return _alwaysFetchEmployeeCollectionViaCustomerSale
		End Get
		Set(ByVal value As Boolean)
			' Plain store for the sale path only.
			_alwaysFetchEmployeeCollectionViaCustomerSale = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)EmployeeCollectionViaCustomerSale() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedEmployeeCollectionViaCustomerSale() As Boolean
		Get
			Return _alreadyFetchedEmployeeCollectionViaCustomerSale
		End Get
		Set(ByVal value As Boolean)
			' Clears the sale Employee items only on a True to False change. The other Employee
			' collections keep theirs.
			If _alreadyFetchedEmployeeCollectionViaCustomerSale AndAlso Not value AndAlso (_employeeCollectionViaCustomerSale IsNot Nothing) Then
				_employeeCollectionViaCustomerSale.Clear()
			End If
			' Setting True does not load employees. It only marks the held items as fetched.
			_alreadyFetchedEmployeeCollectionViaCustomerSale = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'EmployeeEntity' which have been fetched using the relation 'FK_CustomerServiceSale_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property EmployeeCollectionViaCustomerServiceSale() As CollectionClasses.EmployeeCollection
		Get
			' Service sale path for Employee. It always passes False.
			Return GetMultiEmployeeCollectionViaCustomerServiceSale(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'Employee' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchEmployeeCollectionViaCustomerServiceSale() As Boolean
		Get
			Return _alwaysFetchEmployeeCollectionViaCustomerServiceSale
		End Get
		Set(ByVal value As Boolean)
			' Only stores the value.
			_alwaysFetchEmployeeCollectionViaCustomerServiceSale = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)EmployeeCollectionViaCustomerServiceSale() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedEmployeeCollectionViaCustomerServiceSale() As Boolean
		Get
			Return _alreadyFetchedEmployeeCollectionViaCustomerServiceSale
		End Get
		Set(ByVal value As Boolean)
			' Same True to False rule, and repeated False writes do nothing more.
			If _alreadyFetchedEmployeeCollectionViaCustomerServiceSale AndAlso Not value AndAlso (_employeeCollectionViaCustomerServiceSale IsNot Nothing) Then
				_employeeCollectionViaCustomerServiceSale.Clear()
			End If
			' Stored after any clear on every path.
			_alreadyFetchedEmployeeCollectionViaCustomerServiceSale = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'EmployeeEntity' which have been fetched using the relation 'FK_CustomerQuotation_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property EmployeeCollectionViaCustomerQuotation() As CollectionClasses.EmployeeCollection
		Get
			' Quotation path for Employee, separate from the quotation Warehouse collection.
			Return GetMultiEmployeeCollectionViaCustomerQuotation(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'Employee' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchEmployeeCollectionViaCustomerQuotation() As Boolean
		Get
			Return _alwaysFetchEmployeeCollectionViaCustomerQuotation
		End Get
		Set(ByVal value As Boolean)
			' Plain store with no immediate fetch.
			_alwaysFetchEmployeeCollectionViaCustomerQuotation = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)EmployeeCollectionViaCustomerQuotation() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedEmployeeCollectionViaCustomerQuotation() As Boolean
		Get
			Return _alreadyFetchedEmployeeCollectionViaCustomerQuotation
		End Get
		Set(ByVal value As Boolean)
			' Clears the quotation Employee items only when the flag drops from True to False.
			If _alreadyFetchedEmployeeCollectionViaCustomerQuotation AndAlso Not value AndAlso (_employeeCollectionViaCustomerQuotation IsNot Nothing) Then
				_employeeCollectionViaCustomerQuotation.Clear()
			End If
			' Setting True marks what is held as fetched without querying.
			_alreadyFetchedEmployeeCollectionViaCustomerQuotation = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'EmployeeEntity' which have been fetched using the relation 'FK_CustomerAssetSale_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property EmployeeCollectionViaCustomerAssetSale() As CollectionClasses.EmployeeCollection
		Get
			' Asset sale path for Employee. It is distinct from the asset sale CashAccount and
			' Warehouse collections that follow the same relation.
			Return GetMultiEmployeeCollectionViaCustomerAssetSale(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'Employee' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchEmployeeCollectionViaCustomerAssetSale() As Boolean
		Get
			Return _alwaysFetchEmployeeCollectionViaCustomerAssetSale
		End Get
		Set(ByVal value As Boolean)
			' Stores the flag only.
			_alwaysFetchEmployeeCollectionViaCustomerAssetSale = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)EmployeeCollectionViaCustomerAssetSale() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedEmployeeCollectionViaCustomerAssetSale() As Boolean
		Get
			Return _alreadyFetchedEmployeeCollectionViaCustomerAssetSale
		End Get
		Set(ByVal value As Boolean)
			' Same True to False rule. The asset sale CashAccount and Warehouse items are not
			' cleared.
			If _alreadyFetchedEmployeeCollectionViaCustomerAssetSale AndAlso Not value AndAlso (_employeeCollectionViaCustomerAssetSale IsNot Nothing) Then
				_employeeCollectionViaCustomerAssetSale.Clear()
			End If
			' Written last, after any clear.
			_alreadyFetchedEmployeeCollectionViaCustomerAssetSale = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'PaymentTypeEntity' which have been fetched using the relation 'FK_CustomerReceiptVoucher_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property PaymentTypeCollectionViaCustomerReceiptVoucher() As CollectionClasses.PaymentTypeCollection
		Get
			' Receipt voucher path for PaymentType. It always passes False.
			Return GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'PaymentType' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher() As Boolean
		Get
			Return _alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher
		End Get
		Set(ByVal value As Boolean)
			' Plain store.
			_alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)PaymentTypeCollectionViaCustomerReceiptVoucher() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher() As Boolean
		Get
			Return _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher
		End Get
		Set(ByVal value As Boolean)
			' Clears only on a True to False change with an existing collection.
			If _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (_paymentTypeCollectionViaCustomerReceiptVoucher IsNot Nothing) Then
				_paymentTypeCollectionViaCustomerReceiptVoucher.Clear()
			End If
			' Setting True records the current items as fetched.
			_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'PaymentTypeEntity' which have been fetched using the relation 'FK_CustomerPaymentVoucher_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property PaymentTypeCollectionViaCustomerPaymentVoucher() As CollectionClasses.PaymentTypeCollection
		Get
			' Payment voucher path for PaymentType, with its own field and flags.
			Return GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'PaymentType' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher() As Boolean
		Get
			Return _alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher
		End Get
		Set(ByVal value As Boolean)
			' Only stores the value.
			_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)PaymentTypeCollectionViaCustomerPaymentVoucher() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher() As Boolean
		Get
			Return _alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher
		End Get
		Set(ByVal value As Boolean)
			' Same True to False rule, applied to this collection alone.
			If _alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (_paymentTypeCollectionViaCustomerPaymentVoucher IsNot Nothing) Then
				_paymentTypeCollectionViaCustomerPaymentVoucher.Clear()
			End If
			' Stored after any clear.
			_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'WarehouseEntity' which have been fetched using the relation 'FK_CustomerAssetSale_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property WarehouseCollectionViaCustomerAssetSale() As CollectionClasses.WarehouseCollection
		Get
			' First of six Warehouse collections: asset sale, Pos, sale, return, quotation and
			' delivery note. Each follows a different relation and has its own field.
			Return GetMultiWarehouseCollectionViaCustomerAssetSale(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'Warehouse' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchWarehouseCollectionViaCustomerAssetSale() As Boolean
		Get
			Return _alwaysFetchWarehouseCollectionViaCustomerAssetSale
		End Get
		Set(ByVal value As Boolean)
			' Plain store for the asset sale path only.
			_alwaysFetchWarehouseCollectionViaCustomerAssetSale = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)WarehouseCollectionViaCustomerAssetSale() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedWarehouseCollectionViaCustomerAssetSale() As Boolean
		Get
			Return _alreadyFetchedWarehouseCollectionViaCustomerAssetSale
		End Get
		Set(ByVal value As Boolean)
			' Clears the asset sale Warehouse items only on a True to False change. The other
			' Warehouse collections keep theirs.
			If _alreadyFetchedWarehouseCollectionViaCustomerAssetSale AndAlso Not value AndAlso (_warehouseCollectionViaCustomerAssetSale IsNot Nothing) Then
				_warehouseCollectionViaCustomerAssetSale.Clear()
			End If
			' Setting True does not fetch warehouses. It only marks the held items as fetched.
			_alreadyFetchedWarehouseCollectionViaCustomerAssetSale = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'WarehouseEntity' which have been fetched using the relation 'FK_Pos_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property WarehouseCollectionViaPos() As CollectionClasses.WarehouseCollection
		Get
			' Follows the Pos relation rather than a customer voucher or document relation. It
			' always passes False.
			Return GetMultiWarehouseCollectionViaPos(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type Warehouse when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchWarehouseCollectionViaPos() As Boolean
		Get
			Return _alwaysFetchWarehouseCollectionViaPos
		End Get
		Set(ByVal value As Boolean)
			' Stores the flag only.
			_alwaysFetchWarehouseCollectionViaPos = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)WarehouseCollectionViaPos() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedWarehouseCollectionViaPos() As Boolean
		Get
			Return _alreadyFetchedWarehouseCollectionViaPos
		End Get
		Set(ByVal value As Boolean)
			' Same True to False rule. When the collection was never created, only the flag
			' changes.
			If _alreadyFetchedWarehouseCollectionViaPos AndAlso Not value AndAlso (_warehouseCollectionViaPos IsNot Nothing) Then
				_warehouseCollectionViaPos.Clear()
			End If
			' Written after any clear on every path.
			_alreadyFetchedWarehouseCollectionViaPos = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'WarehouseEntity' which have been fetched using the relation 'FK_CustomerSale_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property WarehouseCollectionViaCustomerSale() As CollectionClasses.WarehouseCollection
		Get
			' Sale path for Warehouse, separate from the sale CashAccount and Employee
			' collections.
			Return GetMultiWarehouseCollectionViaCustomerSale(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'Warehouse' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchWarehouseCollectionViaCustomerSale() As Boolean
		Get
			Return _alwaysFetchWarehouseCollectionViaCustomerSale
		End Get
		Set(ByVal value As Boolean)
			' Plain store with no side effect.
			_alwaysFetchWarehouseCollectionViaCustomerSale = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)WarehouseCollectionViaCustomerSale() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedWarehouseCollectionViaCustomerSale() As Boolean
		Get
			Return _alreadyFetchedWarehouseCollectionViaCustomerSale
		End Get
		Set(ByVal value As Boolean)
			' Clears only when the flag drops from True to False and the collection exists.
			If _alreadyFetchedWarehouseCollectionViaCustomerSale AndAlso Not value AndAlso (_warehouseCollectionViaCustomerSale IsNot Nothing) Then
				_warehouseCollectionViaCustomerSale.Clear()
			End If
			' Setting True marks the current items as fetched without querying.
			_alreadyFetchedWarehouseCollectionViaCustomerSale = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'WarehouseEntity' which have been fetched using the relation 'FK_CustomerReturn_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property WarehouseCollectionViaCustomerReturn() As CollectionClasses.WarehouseCollection
		Get
			' Return path for Warehouse. It always passes False.
			Return GetMultiWarehouseCollectionViaCustomerReturn(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'Warehouse' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchWarehouseCollectionViaCustomerReturn() As Boolean
		Get
			Return _alwaysFetchWarehouseCollectionViaCustomerReturn
		End Get
		Set(ByVal value As Boolean)
			' Only stores the value.
			_alwaysFetchWarehouseCollectionViaCustomerReturn = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)WarehouseCollectionViaCustomerReturn() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedWarehouseCollectionViaCustomerReturn() As Boolean
		Get
			Return _alreadyFetchedWarehouseCollectionViaCustomerReturn
		End Get
		Set(ByVal value As Boolean)
			' Same True to False rule, applied to this collection only.
			If _alreadyFetchedWarehouseCollectionViaCustomerReturn AndAlso Not value AndAlso (_warehouseCollectionViaCustomerReturn IsNot Nothing) Then
				_warehouseCollectionViaCustomerReturn.Clear()
			End If
			' Stored last, after any clear.
			_alreadyFetchedWarehouseCollectionViaCustomerReturn = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'WarehouseEntity' which have been fetched using the relation 'FK_CustomerQuotation_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property WarehouseCollectionViaCustomerQuotation() As CollectionClasses.WarehouseCollection
		Get
			' Quotation path for Warehouse, independent of the quotation Employee collection.
			Return GetMultiWarehouseCollectionViaCustomerQuotation(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'Warehouse' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchWarehouseCollectionViaCustomerQuotation() As Boolean
		Get
			Return _alwaysFetchWarehouseCollectionViaCustomerQuotation
		End Get
		Set(ByVal value As Boolean)
			' Plain store. Nothing is fetched now.
			_alwaysFetchWarehouseCollectionViaCustomerQuotation = value
		End Set
	End Property

	''' <summary>Gets / sets if the multi task related to property (Get)WarehouseCollectionViaCustomerQuotation() has already been performed prior to this call. If so, the subsequent calls will return always the same results and won't perform any actual database action.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlreadyFetchedWarehouseCollectionViaCustomerQuotation() As Boolean
		Get
			Return _alreadyFetchedWarehouseCollectionViaCustomerQuotation
		End Get
		Set(ByVal value As Boolean)
			' Clears the quotation Warehouse items only on a True to False change.
			If _alreadyFetchedWarehouseCollectionViaCustomerQuotation AndAlso Not value AndAlso (_warehouseCollectionViaCustomerQuotation IsNot Nothing) Then
				_warehouseCollectionViaCustomerQuotation.Clear()
			End If
			' Setting True records the held items as fetched.
			_alreadyFetchedWarehouseCollectionViaCustomerQuotation = value
		End Set
	End Property

	''' <summary> Gets the multi page collection of related entities of type 'WarehouseEntity' which have been fetched using the relation 'FK_CustomerDeliveryNote_Customer', with the most recently set filter and pagesize. To add objects, use the IncludeNextXEntitiesOfType method. </summary>
	Public Overridable ReadOnly Property WarehouseCollectionViaCustomerDeliveryNote() As CollectionClasses.WarehouseCollection
		Get
			' Delivery note path for Warehouse. It always passes False and has no setter.
			Return GetMultiWarehouseCollectionViaCustomerDeliveryNote(False)
		End Get
	End Property

	''' <summary>Always fetch related entities of type 'Warehouse' when this entity is refetched. Can only be used when the related entities are fetched in a paged way. Otherwise, this setting has no effect.</summary>
	<System.ComponentModel.Browsable(False)>
	Public Property AlwaysFetchWarehouseCollectionViaCustomerDeliveryNote() As Boolean
		Get
			Return _alwaysFetchWarehouseCollectionViaCustomerDeliveryNote
		End Get
		Set(ByVal value As Boolean)
			' Stores the flag only. It does not fetch or clear the delivery note Warehouse items.
			_alwaysFetchWarehouseCollectionViaCustomerDeliveryNote = value
		End Set
	End Property


#End Region

End Class
End Namespace
