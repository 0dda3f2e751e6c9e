Imports System
Imports System.Xml.XPath

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	Partial Public MustInherit Class CustomerEntityBase
		Inherits LORLETO.MelvoLor.DAL.EntityClasses.CommonEntityBase

#Region " Methods of the Entity"


		''' <summary> Retrieves in a memory efficient way the related PosCollection for this CustomerEntity object.</summary>
		''' <param name="forceFetch">Non-default value of this parameter will discard all changed made to this entity and will override sub classed versions with 
		''' the default code and enforce the datafetch. Therefore, only pass TRUE to this parameter if you explicitly want to discard changes.</param>
		''' <param name="entityFactoryToUse">Specify to override the entity factory used to construct entity instances (e.g. if you want to use derived entities). 
		'''	</param>
		''' <param name="Filter">Extra filter to limit the contents of the related entity collection</param>
		''' <returns>The live (in memory) related entities ontop of this CustomerEntity object.</returns>
		Public Overridable Function GetMultiPos(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As PosCollection
			' A fetch runs when the collection has not been loaded yet, when the caller forces it,
			' or when the always-fetch flag is set. Otherwise the collection already held is
			' returned as is, even if it is empty. No fetch runs while the entity is being
			' serialized or deserialized, or in design mode, so those paths never reach the
			' database and may see an unloaded collection.
			If (Not (_alreadyFetchedPos) Or forceFetch Or _alwaysFetchPos) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection joins the entity's transaction so its query runs on the same
				' connection and sees the entity's uncommitted work. The ParticipatesInTransaction
				' check stops it being added twice when the fetch repeats.
				If Me.ParticipatesInTransaction AndAlso Not _pos.ParticipatesInTransaction Then
					Me.Transaction.Add(_pos)
				End If
				' Without forceFetch the collection is not cleared before loading, so rows already
				' in memory, including unsaved changes, stay and fetched rows are added to them.
				' With forceFetch it is cleared first and those changes are lost.
				_pos.SuppressClearInGetMulti = Not forceFetch
				' A Nothing factory leaves the current factory in place. A factory that is set
				' stays on the collection for every later fetch, not only this one.
				If entityFactoryToUse IsNot Nothing Then
					_pos.EntityFactoryToUse = entityFactoryToUse
				End If
				' Rows are matched to this customer through the many-to-one relation. Filter only
				' narrows that set further.
				_pos.GetMultiManyToOne(Me, Nothing, Filter)
				' The flag is reset right after the fetch, so a GetMulti called directly on the
				' collection elsewhere clears it as usual.
				_pos.SuppressClearInGetMulti = False
				' This is set only after GetMulti returns. If the fetch throws, the flag stays
				' False and the next call tries again.
				_alreadyFetchedPos = True
			End If
			' The same collection instance is returned on every call, so all callers share it and
			' see each other's changes.
			Return _pos
		End Function

		''' <summary> This function sets the member variables which control Paging.</summary>
		''' <param name="maxNumberOfItemsToReturn">specify the maximum number of items to return with the next FetchRelatedEntitiesCollection() call. Specify 0 (zero) to disable 
		''' paging</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database when executing a FetchRelatedEntitiesCollection() call. 
		''' Specify null to set no sort order. For more details see the SortClauses class.</param>
		''' <remarks>See also FetchRelatedEntitiesCollection()</remarks>
		Public Overridable Sub SetCollectionParametersPos(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Sort order and row limit are only stored on the collection, and no query runs here.
			' They take effect at the next fetch, which for a collection already loaded happens
			' only with forceFetch or the always-fetch flag. A limit of 0 returns all rows. Both
			' values stay in force for every later fetch until they are set again.
			_pos.SortClauses = sortClauses
			_pos.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves in a memory efficient way the related AccountChequeCollection for this CustomerEntity object, 
		''' which were joined using the CustomerPaymentVoucherEntity using a RelationPredicateBucket object</summary>
		''' <param name="forceFetch">Non-default value of this parameter will discard all changed made to this entity and will override sub classed versions with 
		''' the default code and enforce the datafetch. Therefore, only pass TRUE to this parameter if you explicitly want to discard changes.</param>
		''' <returns>The live (in memory) related entities ontop of this CustomerEntity object.</returns>
		Public Function GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As AccountChequeCollection
			' Passing the collection's own factory keeps whatever factory is already in use, so
			' this overload never changes it.
			Return GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(forceFetch, _accountChequeCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a memory efficient way the related AccountChequeCollection for this CustomerEntity object, 
		''' which were joined using the CustomerPaymentVoucherEntity using a RelationPredicateBucket object</summary>
		''' <param name="forceFetch">Non-default value of this parameter will discard all changed made to this entity and will override sub classed versions with 
		''' the default code and enforce the datafetch. Therefore, only pass TRUE to this parameter if you explicitly want to discard changes.</param>
		''' <param name="entityFactoryToUse">Specify to override the entity factory used to construct entity instances (e.g. if you want to use derived entities). 
		'''	</param>
		''' <returns>The live (in memory) related entities ontop of this CustomerEntity object.</returns>
		Public Overridable Function GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountChequeCollection
			' The fetch rule is the same as in GetMultiPos: first access, a forced fetch, or the
			' always-fetch flag, and never during serialization, deserialization or design mode.
			If (Not (_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher) Or forceFetch Or _alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection is enlisted once so the join query runs inside the entity's
				' transaction.
				If Me.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_accountChequeCollectionViaCustomerPaymentVoucher)
				End If
				' Cheques have no direct link to the customer here, so the filter selects the
				' customer row and the relations for this field join through
				' CustomerPaymentVoucher to the cheques.
				Dim filter As New PredicateExpression
				' The value compared is this entity's current StrCustomerId. The alias
				' "CustomerEntity__" must equal the alias under which the relations from
				' GetRelationsForField join the customer, or the predicate does not refer to that
				' join.
				filter.Add(New FieldCompareValuePredicate(CustomerFields.StrCustomerId, ComparisonOperator.Equal, StrCustomerId, "CustomerEntity__"))
				' As in GetMultiPos, without forceFetch the rows already loaded are kept and new
				' ones are added, while forceFetch clears them first.
				_accountChequeCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_accountChequeCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The string key picks the join path for this collection. It has to match the
				' field name that GetRelationsForField knows, letter for letter.
				_accountChequeCollectionViaCustomerPaymentVoucher.GetMulti(filter, GetRelationsForField("AccountChequeCollectionViaCustomerPaymentVoucher"))
				' The flag is reset so that direct GetMulti calls on this collection clear it
				' again.
				_accountChequeCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
				' This is reached only when GetMulti returns, so a failed fetch is retried on the
				' next call.
				_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = True
			End If
			Return _accountChequeCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary> This function sets the member variables which control Paging.</summary>
		''' <param name="maxNumberOfItemsToReturn">specify the maximum number of items to return with the next FetchRelatedEntitiesCollection() call. Specify 0 (zero) to disable 
		''' paging</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database when executing a FetchRelatedEntitiesCollection() call. 
		''' Specify null to set no sort order. For more details see the SortClauses class.</param>
		''' <remarks>See also FetchRelatedEntitiesCollection()</remarks>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' As with the point-of-sale collection, these values only apply from the next fetch of
			' this collection, and 0 removes the row limit.
			_accountChequeCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
			_accountChequeCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves in a memory efficient way the related BankCollection for this CustomerEntity object, 
		''' which were joined using the CustomerReceiptVoucherEntity using a RelationPredicateBucket object</summary>
		''' <param name="forceFetch">Non-default value of this parameter will discard all changed made to this entity and will override sub classed versions with 
		''' the default code and enforce the datafetch. Therefore, only pass TRUE to this parameter if you explicitly want to discard changes.</param>
		''' <returns>The live (in memory) related entities ontop of this CustomerEntity object.</returns>
		Public Function GetMultiBankCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As BankCollection
			' The collection's current factory is passed through, so a factory set earlier is
			' kept.
			Return GetMultiBankCollectionViaCustomerReceiptVoucher(forceFetch, _bankCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a memory efficient way the related BankCollection for this CustomerEntity object, 
		''' which were joined using the CustomerReceiptVoucherEntity using a RelationPredicateBucket object</summary>
		''' <param name="forceFetch">Non-default value of this parameter will discard all changed made to this entity and will override sub classed versions with 
		''' the default code and enforce the datafetch. Therefore, only pass TRUE to this parameter if you explicitly want to discard changes.</param>
		''' <param name="entityFactoryToUse">Specify to override the entity factory used to construct entity instances (e.g. if you want to use derived entities). 
		'''	</param>
		''' <returns>The live (in memory) related entities ontop of this CustomerEntity object.</returns>
		Public Overridable Function GetMultiBankCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankCollection
			' The fetch rule is the same as for the other collections: first access, forced, or
			' always-fetch, and never while serializing, deserializing or in design mode.
			If (Not (_alreadyFetchedBankCollectionViaCustomerReceiptVoucher) Or forceFetch Or _alwaysFetchBankCollectionViaCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _bankCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankCollectionViaCustomerReceiptVoucher)
				End If
				Dim filter As New PredicateExpression
				' The join runs through CustomerReceiptVoucher to Bank. The alias has to match the
				' customer alias in the relations for "BankCollectionViaCustomerReceiptVoucher".
				filter.Add(New FieldCompareValuePredicate(CustomerFields.StrCustomerId, ComparisonOperator.Equal, StrCustomerId, "CustomerEntity__"))
				' Without forceFetch, loaded rows and their changes are kept; forceFetch clears
				' them first.
				_bankCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_bankCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("BankCollectionViaCustomerReceiptVoucher"))
				_bankCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = False
				' This is set only after a successful fetch.
				_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = True
			End If
			Return _bankCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary> This function sets the member variables which control Paging.</summary>
		''' <param name="maxNumberOfItemsToReturn">specify the maximum number of items to return with the next FetchRelatedEntitiesCollection() call. Specify 0 (zero) to disable 
		''' paging</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database when executing a FetchRelatedEntitiesCollection() call. 
		''' Specify null to set no sort order. For more details see the SortClauses class.</param>
		''' <remarks>See also FetchRelatedEntitiesCollection()</remarks>
		Public Overridable Sub SetCollectionParametersBankCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Stored only; it applies at the next fetch of the bank collection, and 0 means no row
			' limit.
			_bankCollectionViaCustomerReceiptVoucher.SortClauses = sortClauses
			_bankCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves in a memory efficient way the related BankAccountCollection for this CustomerEntity object, 
		''' which were joined using the CustomerReceiptVoucherEntity using a RelationPredicateBucket object</summary>
		''' <param name="forceFetch">Non-default value of this parameter will discard all changed made to this entity and will override sub classed versions with 
		''' the default code and enforce the datafetch. Therefore, only pass TRUE to this parameter if you explicitly want to discard changes.</param>
		''' <returns>The live (in memory) related entities ontop of this CustomerEntity object.</returns>
		Public Function GetMultiBankAccountCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As BankAccountCollection
			' The current factory is passed through unchanged.
			Return GetMultiBankAccountCollectionViaCustomerReceiptVoucher(forceFetch, _bankAccountCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a memory efficient way the related BankAccountCollection for this CustomerEntity object, 
		''' which were joined using the CustomerReceiptVoucherEntity using a RelationPredicateBucket object</summary>
		''' <param name="forceFetch">Non-default value of this parameter will discard all changed made to this entity and will override sub classed versions with 
		''' the default code and enforce the datafetch. Therefore, only pass TRUE to this parameter if you explicitly want to discard changes.</param>
		''' <param name="entityFactoryToUse">Specify to override the entity factory used to construct entity instances (e.g. if you want to use derived entities). 
		'''	</param>
		''' <returns>The live (in memory) related entities ontop of this CustomerEntity object.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankAccountCollection
			' Bank accounts reached through receipt vouchers are held in their own collection,
			' separate from those reached through payment vouchers. Each has its own fetched flag,
			' factory, sort order and limit, so loading one never loads the other.
			If (Not (_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher) Or forceFetch Or _alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankAccountCollectionViaCustomerReceiptVoucher)
				End If
				Dim filter As New PredicateExpression
				' The customer filter is the same as in the other join fetches. Only the relation
				' set named at the GetMulti call below changes the path.
				filter.Add(New FieldCompareValuePredicate(CustomerFields.StrCustomerId, ComparisonOperator.Equal, StrCustomerId, "CustomerEntity__"))
				' Without forceFetch, existing rows are kept; forceFetch clears them first.
				_bankAccountCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_bankAccountCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankAccountCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaCustomerReceiptVoucher"))
				_bankAccountCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = False
				' This is set only after a successful fetch, so a failed one is retried.
				_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = True
			End If
			Return _bankAccountCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary> This function sets the member variables which control Paging.</summary>
		''' <param name="maxNumberOfItemsToReturn">specify the maximum number of items to return with the next FetchRelatedEntitiesCollection() call. Specify 0 (zero) to disable 
		''' paging</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database when executing a FetchRelatedEntitiesCollection() call. 
		''' Specify null to set no sort order. For more details see the SortClauses class.</param>
		''' <remarks>See also FetchRelatedEntitiesCollection()</remarks>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Applies only to the receipt-voucher bank account collection and only from its next
			' fetch.
			_bankAccountCollectionViaCustomerReceiptVoucher.SortClauses = sortClauses
			_bankAccountCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves in a memory efficient way the related BankAccountCollection for this CustomerEntity object, 
		''' which were joined using the CustomerPaymentVoucherEntity using a RelationPredicateBucket object</summary>
		''' <param name="forceFetch">Non-default value of this parameter will discard all changed made to this entity and will override sub classed versions with 
		''' the default code and enforce the datafetch. Therefore, only pass TRUE to this parameter if you explicitly want to discard changes.</param>
		''' <returns>The live (in memory) related entities ontop of this CustomerEntity object.</returns>
		Public Function GetMultiBankAccountCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As BankAccountCollection
			' The current factory is passed through unchanged.
			Return GetMultiBankAccountCollectionViaCustomerPaymentVoucher(forceFetch, _bankAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a memory efficient way the related BankAccountCollection for this CustomerEntity object, 
		''' which were joined using the CustomerPaymentVoucherEntity using a RelationPredicateBucket object</summary>
		''' <param name="forceFetch">Non-default value of this parameter will discard all changed made to this entity and will override sub classed versions with 
		''' the default code and enforce the datafetch. Therefore, only pass TRUE to this parameter if you explicitly want to discard changes.</param>
		''' <param name="entityFactoryToUse">Specify to override the entity factory used to construct entity instances (e.g. if you want to use derived entities). 
		'''	</param>
		''' <returns>The live (in memory) related entities ontop of this CustomerEntity object.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankAccountCollection
			' This is the payment-voucher path to bank accounts. Its fetched flag is separate from
			' the receipt-voucher one, so the same account can sit in both collections as
			' different instances.
			If (Not (_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher) Or forceFetch Or _alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankAccountCollectionViaCustomerPaymentVoucher)
				End If
				Dim filter As New PredicateExpression
				' The join runs through CustomerPaymentVoucher. The alias has to match the
				' customer alias in the relations for this field.
				filter.Add(New FieldCompareValuePredicate(CustomerFields.StrCustomerId, ComparisonOperator.Equal, StrCustomerId, "CustomerEntity__"))
				' Without forceFetch, existing rows are kept; forceFetch clears them first.
				_bankAccountCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_bankAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankAccountCollectionViaCustomerPaymentVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaCustomerPaymentVoucher"))
				_bankAccountCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
				' This is set only after a successful fetch.
				_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = True
			End If
			Return _bankAccountCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary> This function sets the member variables which control Paging.</summary>
		''' <param name="maxNumberOfItemsToReturn">specify the maximum number of items to return with the next FetchRelatedEntitiesCollection() call. Specify 0 (zero) to disable 
		''' paging</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database when executing a FetchRelatedEntitiesCollection() call. 
		''' Specify null to set no sort order. For more details see the SortClauses class.</param>
		''' <remarks>See also FetchRelatedEntitiesCollection()</remarks>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Applies only to the payment-voucher bank account collection and only from its next
			' fetch.
			_bankAccountCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
			_bankAccountCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves in a memory efficient way the related CashAccountCollection for this CustomerEntity object, 
		''' which were joined using the CustomerAssetSaleEntity using a RelationPredicateBucket object</summary>
		''' <param name="forceFetch">Non-default value of this parameter will discard all changed made to this entity and will override sub classed versions with 
		''' the default code and enforce the datafetch. Therefore, only pass TRUE to this parameter if you explicitly want to discard changes.</param>
		''' <returns>The live (in memory) related entities ontop of this CustomerEntity object.</returns>
		Public Function GetMultiCashAccountCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean) As CashAccountCollection
			' The current factory is passed through unchanged.
			Return GetMultiCashAccountCollectionViaCustomerAssetSale(forceFetch, _cashAccountCollectionViaCustomerAssetSale.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a memory efficient way the related CashAccountCollection for this CustomerEntity object, 
		''' which were joined using the CustomerAssetSaleEntity using a RelationPredicateBucket object</summary>
		''' <param name="forceFetch">Non-default value of this parameter will discard all changed made to this entity and will override sub classed versions with 
		''' the default code and enforce the datafetch. Therefore, only pass TRUE to this parameter if you explicitly want to discard changes.</param>
		''' <param name="entityFactoryToUse">Specify to override the entity factory used to construct entity instances (e.g. if you want to use derived entities). 
		'''	</param>
		''' <returns>The live (in memory) related entities ontop of this CustomerEntity object.</returns>
		Public Overridable Function GetMultiCashAccountCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
			' Cash accounts are reached through four separate paths: asset sales, service sales,
			' sales, receipt vouchers and payment vouchers each have their own collection. Every
			' collection keeps its own fetched flag and settings, and the same cash account can
			' appear in several of them.
			If (Not (_alreadyFetchedCashAccountCollectionViaCustomerAssetSale) Or forceFetch Or _alwaysFetchCashAccountCollectionViaCustomerAssetSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaCustomerAssetSale.ParticipatesInTransaction Then
					Me.Transaction.Add(_cashAccountCollectionViaCustomerAssetSale)
				End If
				Dim filter As New PredicateExpression
				' The join runs through CustomerAssetSale. The alias has to match the customer
				' alias in the relations for this field.
				filter.Add(New FieldCompareValuePredicate(CustomerFields.StrCustomerId, ComparisonOperator.Equal, StrCustomerId, "CustomerEntity__"))
				' Without forceFetch, existing rows are kept; forceFetch clears them first.
				_cashAccountCollectionViaCustomerAssetSale.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_cashAccountCollectionViaCustomerAssetSale.EntityFactoryToUse = entityFactoryToUse
				End If
				_cashAccountCollectionViaCustomerAssetSale.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaCustomerAssetSale"))
				_cashAccountCollectionViaCustomerAssetSale.SuppressClearInGetMulti = False
				' This is set only after a successful fetch.
				_alreadyFetchedCashAccountCollectionViaCustomerAssetSale = True
			End If
			Return _cashAccountCollectionViaCustomerAssetSale
		End Function

		''' <summary> This function sets the member variables which control Paging.</summary>
		''' <param name="maxNumberOfItemsToReturn">specify the maximum number of items to return with the next FetchRelatedEntitiesCollection() call. Specify 0 (zero) to disable 
		''' paging</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database when executing a FetchRelatedEntitiesCollection() call. 
		''' Specify null to set no sort order. For more details see the SortClauses class.</param>
		''' <remarks>See also FetchRelatedEntitiesCollection()</remarks>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaCustomerAssetSale(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Applies only to the asset-sale cash account collection and only from its next fetch.
			_cashAccountCollectionViaCustomerAssetSale.SortClauses = sortClauses
			_cashAccountCollectionViaCustomerAssetSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves in a memory efficient way the related CashAccountCollection for this CustomerEntity object, 
		''' which were joined using the CustomerServiceSaleEntity using a RelationPredicateBucket object</summary>
		''' <param name="forceFetch">Non-default value of this parameter will discard all changed made to this entity and will override sub classed versions with 
		''' the default code and enforce the datafetch. Therefore, only pass TRUE to this parameter if you explicitly want to discard changes.</param>
		''' <returns>The live (in memory) related entities ontop of this CustomerEntity object.</returns>
		Public Function GetMultiCashAccountCollectionViaCustomerServiceSale(ByVal forceFetch As Boolean) As CashAccountCollection
			' The current factory is passed through unchanged.
			Return GetMultiCashAccountCollectionViaCustomerServiceSale(forceFetch, _cashAccountCollectionViaCustomerServiceSale.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a memory efficient way the related CashAccountCollection for this CustomerEntity object, 
		''' which were joined using the CustomerServiceSaleEntity using a RelationPredicateBucket object</summary>
		''' <param name="forceFetch">Non-default value of this parameter will discard all changed made to this entity and will override sub classed versions with 
		''' the default code and enforce the datafetch. Therefore, only pass TRUE to this parameter if you explicitly want to discard changes.</param>
		''' <param name="entityFactoryToUse">Specify to override the entity factory used to construct entity instances (e.g. if you want to use derived entities). 
		'''	</param>
		''' <returns>The live (in memory) related entities ontop of this CustomerEntity object.</returns>
		Public Overridable Function GetMultiCashAccountCollectionViaCustomerServiceSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
			' The fetch rule is the same as for the other collections; this one follows
			' CustomerServiceSale.
			If (Not (_alreadyFetchedCashAccountCollectionViaCustomerServiceSale) Or forceFetch Or _alwaysFetchCashAccountCollectionViaCustomerServiceSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaCustomerServiceSale.ParticipatesInTransaction Then
					Me.Transaction.Add(_cashAccountCollectionViaCustomerServiceSale)
				End If
				Dim filter As New PredicateExpression
				' The alias has to match the customer alias in the relations for
				' "CashAccountCollectionViaCustomerServiceSale".
				filter.Add(New FieldCompareValuePredicate(CustomerFields.StrCustomerId, ComparisonOperator.Equal, StrCustomerId, "CustomerEntity__"))
				' Without forceFetch, existing rows are kept; forceFetch clears them first.
				_cashAccountCollectionViaCustomerServiceSale.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_cashAccountCollectionViaCustomerServiceSale.EntityFactoryToUse = entityFactoryToUse
				End If
				_cashAccountCollectionViaCustomerServiceSale.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaCustomerServiceSale"))
				_cashAccountCollectionViaCustomerServiceSale.SuppressClearInGetMulti = False
				' This is set only after a successful fetch.
				_alreadyFetchedCashAccountCollectionViaCustomerServiceSale = True
			End If
			Return _cashAccountCollectionViaCustomerServiceSale
		End Function

		''' <summary> This function sets the member variables which control Paging.</summary>
		''' <param name="maxNumberOfItemsToReturn">specify the maximum number of items to return with the next FetchRelatedEntitiesCollection() call. Specify 0 (zero) to disable 
		''' paging</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database when executing a FetchRelatedEntitiesCollection() call. 
		''' Specify null to set no sort order. For more details see the SortClauses class.</param>
		''' <remarks>See also FetchRelatedEntitiesCollection()</remarks>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaCustomerServiceSale(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Applies only to the service-sale cash account collection and only from its next
			' fetch.
			_cashAccountCollectionViaCustomerServiceSale.SortClauses = sortClauses
			_cashAccountCollectionViaCustomerServiceSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves in a memory efficient way the related CashAccountCollection for this CustomerEntity object, 
		''' which were joined using the CustomerReceiptVoucherEntity using a RelationPredicateBucket object</summary>
		''' <param name="forceFetch">Non-default value of this parameter will discard all changed made to this entity and will override sub classed versions with 
		''' the default code and enforce the datafetch. Therefore, only pass TRUE to this parameter if you explicitly want to discard changes.</param>
		''' <returns>The live (in memory) related entities ontop of this CustomerEntity object.</returns>
		Public Function GetMultiCashAccountCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As CashAccountCollection
			' The current factory is passed through unchanged.
			Return GetMultiCashAccountCollectionViaCustomerReceiptVoucher(forceFetch, _cashAccountCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a memory efficient way the related CashAccountCollection for this CustomerEntity object, 
		''' which were joined using the CustomerReceiptVoucherEntity using a RelationPredicateBucket object</summary>
		''' <param name="forceFetch">Non-default value of this parameter will discard all changed made to this entity and will override sub classed versions with 
		''' the default code and enforce the datafetch. Therefore, only pass TRUE to this parameter if you explicitly want to discard changes.</param>
		''' <param name="entityFactoryToUse">Specify to override the entity factory used to construct entity instances (e.g. if you want to use derived entities). 
		'''	</param>
		''' <returns>The live (in memory) related entities ontop of this CustomerEntity object.</returns>
		Public Overridable Function GetMultiCashAccountCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
			' The fetch rule is the same as for the other collections; this one follows
			' CustomerReceiptVoucher.
			If (Not (_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher) Or forceFetch Or _alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_cashAccountCollectionViaCustomerReceiptVoucher)
				End If
				Dim filter As New PredicateExpression
				' The alias has to match the customer alias in the relations for
				' "CashAccountCollectionViaCustomerReceiptVoucher".
				filter.Add(New FieldCompareValuePredicate(CustomerFields.StrCustomerId, ComparisonOperator.Equal, StrCustomerId, "CustomerEntity__"))
				' Without forceFetch, existing rows are kept; forceFetch clears them first.
				_cashAccountCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_cashAccountCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_cashAccountCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaCustomerReceiptVoucher"))
				_cashAccountCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = False
				' This is set only after a successful fetch.
				_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = True
			End If
			Return _cashAccountCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary> This function sets the member variables which control Paging.</summary>
		''' <param name="maxNumberOfItemsToReturn">specify the maximum number of items to return with the next FetchRelatedEntitiesCollection() call. Specify 0 (zero) to disable 
		''' paging</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database when executing a FetchRelatedEntitiesCollection() call. 
		''' Specify null to set no sort order. For more details see the SortClauses class.</param>
		''' <remarks>See also FetchRelatedEntitiesCollection()</remarks>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Applies only to the receipt-voucher cash account collection and only from its next
			' fetch.
			_cashAccountCollectionViaCustomerReceiptVoucher.SortClauses = sortClauses
			_cashAccountCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves in a memory efficient way the related CashAccountCollection for this CustomerEntity object, 
		''' which were joined using the CustomerSaleEntity using a RelationPredicateBucket object</summary>
		''' <param name="forceFetch">Non-default value of this parameter will discard all changed made to this entity and will override sub classed versions with 
		''' the default code and enforce the datafetch. Therefore, only pass TRUE to this parameter if you explicitly want to discard changes.</param>
		''' <returns>The live (in memory) related entities ontop of this CustomerEntity object.</returns>
		Public Function GetMultiCashAccountCollectionViaCustomerSale(ByVal forceFetch As Boolean) As CashAccountCollection
			' The current factory is passed through unchanged.
			Return GetMultiCashAccountCollectionViaCustomerSale(forceFetch, _cashAccountCollectionViaCustomerSale.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a memory efficient way the related CashAccountCollection for this CustomerEntity object, 
		''' which were joined using the CustomerSaleEntity using a RelationPredicateBucket object</summary>
		''' <param name="forceFetch">Non-default value of this parameter will discard all changed made to this entity and will override sub classed versions with 
		''' the default code and enforce the datafetch. Therefore, only pass TRUE to this parameter if you explicitly want to discard changes.</param>
		''' <param name="entityFactoryToUse">Specify to override the entity factory used to construct entity instances (e.g. if you want to use derived entities). 
		'''	</param>
		''' <returns>The live (in memory) related entities ontop of this CustomerEntity object.</returns>
		Public Overridable Function GetMultiCashAccountCollectionViaCustomerSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
			' The fetch rule is the same as for the other collections; this one follows
			' CustomerSale, which is a different join from the asset-sale and service-sale paths.
			If (Not (_alreadyFetchedCashAccountCollectionViaCustomerSale) Or forceFetch Or _alwaysFetchCashAccountCollectionViaCustomerSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaCustomerSale.ParticipatesInTransaction Then
					Me.Transaction.Add(_cashAccountCollectionViaCustomerSale)
				End If
				Dim filter As New PredicateExpression
				' The alias has to match the customer alias in the relations for
				' "CashAccountCollectionViaCustomerSale".
				filter.Add(New FieldCompareValuePredicate(CustomerFields.StrCustomerId, ComparisonOperator.Equal, StrCustomerId, "CustomerEntity__"))
				' Without forceFetch, existing rows are kept; forceFetch clears them first.
				_cashAccountCollectionViaCustomerSale.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_cashAccountCollectionViaCustomerSale.EntityFactoryToUse = entityFactoryToUse
				End If
				_cashAccountCollectionViaCustomerSale.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaCustomerSale"))
				_cashAccountCollectionViaCustomerSale.SuppressClearInGetMulti = False
				' This is set only after a successful fetch.
				_alreadyFetchedCashAccountCollectionViaCustomerSale = True
			End If
			Return _cashAccountCollectionViaCustomerSale
		End Function

		''' <summary> This function sets the member variables which control Paging.</summary>
		''' <param name="maxNumberOfItemsToReturn">specify the maximum number of items to return with the next FetchRelatedEntitiesCollection() call. Specify 0 (zero) to disable 
		''' paging</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database when executing a FetchRelatedEntitiesCollection() call. 
		''' Specify null to set no sort order. For more details see the SortClauses class.</param>
		''' <remarks>See also FetchRelatedEntitiesCollection()</remarks>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaCustomerSale(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Applies only to the sale cash account collection and only from its next fetch.
			_cashAccountCollectionViaCustomerSale.SortClauses = sortClauses
			_cashAccountCollectionViaCustomerSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves in a memory efficient way the related CashAccountCollection for this CustomerEntity object, 
		''' which were joined using the CustomerPaymentVoucherEntity using a RelationPredicateBucket object</summary>
		''' <param name="forceFetch">Non-default value of this parameter will discard all changed made to this entity and will override sub classed versions with 
		''' the default code and enforce the datafetch. Therefore, only pass TRUE to this parameter if you explicitly want to discard changes.</param>
		''' <returns>The live (in memory) related entities ontop of this CustomerEntity object.</returns>
		Public Function GetMultiCashAccountCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As CashAccountCollection
			' The current factory is passed through unchanged.
			Return GetMultiCashAccountCollectionViaCustomerPaymentVoucher(forceFetch, _cashAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a memory efficient way the related CashAccountCollection for this CustomerEntity object, 
		''' which were joined using the CustomerPaymentVoucherEntity using a RelationPredicateBucket object</summary>
		''' <param name="forceFetch">Non-default value of this parameter will discard all changed made to this entity and will override sub classed versions with 
		''' the default code and enforce the datafetch. Therefore, only pass TRUE to this parameter if you explicitly want to discard changes.</param>
		''' <param name="entityFactoryToUse">Specify to override the entity factory used to construct entity instances (e.g. if you want to use derived entities). 
		'''	</param>
		''' <returns>The live (in memory) related entities ontop of this CustomerEntity object.</returns>
		Public Overridable Function GetMultiCashAccountCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
			' The fetch rule is the same as for the other collections; this one follows
			' CustomerPaymentVoucher.
			If (Not (_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher) Or forceFetch Or _alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_cashAccountCollectionViaCustomerPaymentVoucher)
				End If
				Dim filter As New PredicateExpression
				' The alias has to match the customer alias in the relations for
				' "CashAccountCollectionViaCustomerPaymentVoucher".
				filter.Add(New FieldCompareValuePredicate(CustomerFields.StrCustomerId, ComparisonOperator.Equal, StrCustomerId, "CustomerEntity__"))
				' Without forceFetch, existing rows are kept; forceFetch clears them first.
				_cashAccountCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_cashAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_cashAccountCollectionViaCustomerPaymentVoucher.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaCustomerPaymentVoucher"))
				_cashAccountCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
				' This is set only after a successful fetch.
				_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = True
			End If
			Return _cashAccountCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary> This function sets the member variables which control Paging.</summary>
		''' <param name="maxNumberOfItemsToReturn">specify the maximum number of items to return with the next FetchRelatedEntitiesCollection() call. Specify 0 (zero) to disable 
		''' paging</param>
		''' <param name="sortClauses">Specifies the sort order of the items returned from the database when executing a FetchRelatedEntitiesCollection() call. 
		''' Specify null to set no sort order. For more details see the SortClauses class.</param>
		''' <remarks>See also FetchRelatedEntitiesCollection()</remarks>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Applies only to the payment-voucher cash account collection and only from its next
			' fetch.
			_cashAccountCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
			_cashAccountCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves in a memory efficient way the related CreditMemoPurposeCollection for this CustomerEntity object, 
		''' which were joined using the CustomerCreditMemoEntity using a RelationPredicateBucket object</summary>
		''' <param name="forceFetch">Non-default value of this parameter will discard all changed made to this entity and will override sub classed versions with 
		''' the default code and enforce the datafetch. Therefore, only pass TRUE to this parameter if you explicitly want to discard changes.</param>
		''' <returns>The live (in memory) related entities ontop of this CustomerEntity object.</returns>
		Public Function GetMultiCreditMemoPurposeCollectionViaCustomerCreditMemo(ByVal forceFetch As Boolean) As CreditMemoPurposeCollection
			' The collection's current factory is passed through, so calling this overload never
			' replaces a factory set earlier.
			Return GetMultiCreditMemoPurposeCollectionViaCustomerCreditMemo(forceFetch, _creditMemoPurposeCollectionViaCustomerCreditMemo.EntityFactoryToUse)
		End Function

#End Region


	End Class
End Namespace
