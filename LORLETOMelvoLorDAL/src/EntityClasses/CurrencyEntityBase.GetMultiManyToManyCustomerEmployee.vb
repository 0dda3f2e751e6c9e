Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class CurrencyEntityBase 
		Inherits CommonEntityBase
#Region "Relation related functions"

		''' <summary> Retrieves in a bucket all related entities referenced by this entity through HasCreditMemoPurposeCollectionViaCustomerCreditMemo, as a collection of CreditMemoPurposeEntity objects.</summary>
		''' <param name="forceFetch">When set to true, it will discard any changes currently in the currently loaded related objects and will refetch from the persistent storage.</param>
		Public Function GetMultiCreditMemoPurposeCollectionViaCustomerCreditMemo(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CreditMemoPurposeCollection
			' This passes the collection's own factory, so the factory step in the overload below
			' leaves it unchanged.
			Return GetMultiCreditMemoPurposeCollectionViaCustomerCreditMemo(forceFetch, _creditMemoPurposeCollectionViaCustomerCreditMemo.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a bucket all related entities referenced by this entity through HasCreditMemoPurposeCollectionViaCustomerCreditMemo, as a collection of CreditMemoPurposeEntity objects.</summary>
		''' <param name="forceFetch">When set to true, it will discard any changes currently in the currently loaded related objects and will refetch from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if not an entity factory is already assigned to the collection to load</param>
		Public Overridable Function GetMultiCreditMemoPurposeCollectionViaCustomerCreditMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CreditMemoPurposeCollection
			' A fetch runs when the collection has never been loaded, when the caller forces it,
			' or when the always-fetch flag is set. It is skipped while the entity is being
			' serialized or deserialized, or while it is in design mode. On those paths the caller
			' gets whatever the collection already holds, which may be empty, and the database is
			' not touched.
			If ( Not _alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo Or forceFetch Or _alwaysFetchCreditMemoPurposeCollectionViaCustomerCreditMemo) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' This enlists the collection in the entity's transaction so the read runs on the
				' same connection and transaction. The check keeps the collection from being added
				' twice when it is fetched again.
				If MyBase.ParticipatesInTransaction AndAlso Not _creditMemoPurposeCollectionViaCustomerCreditMemo.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_creditMemoPurposeCollectionViaCustomerCreditMemo)
				End If
				Dim filter as IPredicateExpression = New PredicateExpression()
                ' Only rows linked back to this currency's StrCurrencyId, read at the moment of
                ' the call, are selected. The "CurrencyEntity__" alias names the currency side of
                ' the join, so it has to match the alias used by the relations passed to GetMulti.
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))
				' When the fetch is not forced, GetMulti does not clear the collection first, so
				' objects already in it, including unsaved changes, stay next to the fetched rows.
				' A forced fetch clears it first, and that is how forceFetch discards local
				' changes.
				_creditMemoPurposeCollectionViaCustomerCreditMemo.SuppressClearInGetMulti=not forceFetch
				' A Nothing factory keeps whatever factory the collection already has.
				If (Not entityFactoryToUse Is Nothing) Then
					_creditMemoPurposeCollectionViaCustomerCreditMemo.EntityFactoryToUse = entityFactoryToUse
				End If
				_creditMemoPurposeCollectionViaCustomerCreditMemo.GetMulti(filter, GetRelationsForField("CreditMemoPurposeCollectionViaCustomerCreditMemo"))
				' This is reset straight after the fetch so that a later GetMulti called directly
				' on the collection clears it as usual.
				_creditMemoPurposeCollectionViaCustomerCreditMemo.SuppressClearInGetMulti=false
				' This is set only after GetMulti returns. If the fetch throws, this line and the
				' reset above are skipped, and the next call tries the fetch again.
				_alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo = True
			End If
			' Every call returns the same collection instance, so references that callers already
			' hold see a refetch in place.
			Return _creditMemoPurposeCollectionViaCustomerCreditMemo
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CreditMemoPurposeCollectionViaCustomerCreditMemo'. These settings will be taken into account 
		''' when the property CreditMemoPurposeCollectionViaCustomerCreditMemo is requested or GetMultiCreditMemoPurposeCollectionViaCustomerCreditMemo is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifics to use for sorting, pass Nothing to not use any sort clauses</param>
		Public Overridable Sub SetCollectionParametersCreditMemoPurposeCollectionViaCustomerCreditMemo(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)			
			' These settings are stored on the collection and are used only by the next fetch;
			' setting them does not fetch. Once the collection is marked fetched, a call without
			' forceFetch and with always-fetch off keeps the old rows, so pass forceFetch to apply
			' a new sort or limit.
			_creditMemoPurposeCollectionViaCustomerCreditMemo.SortClauses=sortClauses
			_creditMemoPurposeCollectionViaCustomerCreditMemo.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves in a bucket all related entities referenced by this entity through HasCustomerCollectionViaCustomerReceiptVoucher, as a collection of CustomerEntity objects.</summary>
		''' <param name="forceFetch">When set to true, it will discard any changes currently in the currently loaded related objects and will refetch from the persistent storage.</param>
		Public Function GetMultiCustomerCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			Return GetMultiCustomerCollectionViaCustomerReceiptVoucher(forceFetch, _customerCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a bucket all related entities referenced by this entity through HasCustomerCollectionViaCustomerReceiptVoucher, as a collection of CustomerEntity objects.</summary>
		''' <param name="forceFetch">When set to true, it will discard any changes currently in the currently loaded related objects and will refetch from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if not an entity factory is already assigned to the collection to load</param>
		Public Overridable Function GetMultiCustomerCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			' The fetch rules are the same as for the credit memo purposes above. This collection
			' and its flags are separate from the other customer collections, so loading customers
			' through receipt vouchers does not fill the debit memo, payment voucher or credit
			' memo ones.
			If ( Not _alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerReceiptVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_customerCollectionViaCustomerReceiptVoucher)
				End If
				Dim filter as IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))
				' Without forceFetch, existing items and unsaved changes are kept. With it, the
				' collection is cleared before the fetch.
				_customerCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti=not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_customerCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_customerCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerReceiptVoucher"))
				' This is reset so direct GetMulti calls on the collection clear it again. If the
				' fetch above throws, the fetched flag below stays unset and the next call
				' retries.
				_customerCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti=false
				_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = True
			End If
			Return _customerCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CustomerCollectionViaCustomerReceiptVoucher'. These settings will be taken into account 
		''' when the property CustomerCollectionViaCustomerReceiptVoucher is requested or GetMultiCustomerCollectionViaCustomerReceiptVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifics to use for sorting, pass Nothing to not use any sort clauses</param>
		Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)			
			' These settings take effect at the next fetch only. Already loaded rows stay as they
			' are until a forced or first fetch.
			_customerCollectionViaCustomerReceiptVoucher.SortClauses=sortClauses
			_customerCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves in a bucket all related entities referenced by this entity through HasCustomerCollectionViaCustomerDebitMemo, as a collection of CustomerEntity objects.</summary>
		''' <param name="forceFetch">When set to true, it will discard any changes currently in the currently loaded related objects and will refetch from the persistent storage.</param>
		Public Function GetMultiCustomerCollectionViaCustomerDebitMemo(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			Return GetMultiCustomerCollectionViaCustomerDebitMemo(forceFetch, _customerCollectionViaCustomerDebitMemo.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a bucket all related entities referenced by this entity through HasCustomerCollectionViaCustomerDebitMemo, as a collection of CustomerEntity objects.</summary>
		''' <param name="forceFetch">When set to true, it will discard any changes currently in the currently loaded related objects and will refetch from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if not an entity factory is already assigned to the collection to load</param>
		Public Overridable Function GetMultiCustomerCollectionViaCustomerDebitMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			' The fetch rules are the same as above. Customers reached through debit memos have
			' their own cache and flags, separate from the receipt voucher, payment voucher and
			' credit memo collections.
			If ( Not _alreadyFetchedCustomerCollectionViaCustomerDebitMemo Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerDebitMemo) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerDebitMemo.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_customerCollectionViaCustomerDebitMemo)
				End If
				Dim filter as IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))
				' Without forceFetch, existing items and unsaved changes are kept. With it, the
				' collection is cleared before the fetch.
				_customerCollectionViaCustomerDebitMemo.SuppressClearInGetMulti=not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_customerCollectionViaCustomerDebitMemo.EntityFactoryToUse = entityFactoryToUse
				End If
				_customerCollectionViaCustomerDebitMemo.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerDebitMemo"))
				' This is reset so direct GetMulti calls clear as usual. A throwing fetch leaves
				' the fetched flag unset, so the next call retries.
				_customerCollectionViaCustomerDebitMemo.SuppressClearInGetMulti=false
				_alreadyFetchedCustomerCollectionViaCustomerDebitMemo = True
			End If
			Return _customerCollectionViaCustomerDebitMemo
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CustomerCollectionViaCustomerDebitMemo'. These settings will be taken into account 
		''' when the property CustomerCollectionViaCustomerDebitMemo is requested or GetMultiCustomerCollectionViaCustomerDebitMemo is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifics to use for sorting, pass Nothing to not use any sort clauses</param>
		Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerDebitMemo(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)			
			' These settings are applied by the next fetch only and do not reload rows already
			' held.
			_customerCollectionViaCustomerDebitMemo.SortClauses=sortClauses
			_customerCollectionViaCustomerDebitMemo.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves in a bucket all related entities referenced by this entity through HasCustomerCollectionViaCustomerPaymentVoucher, as a collection of CustomerEntity objects.</summary>
		''' <param name="forceFetch">When set to true, it will discard any changes currently in the currently loaded related objects and will refetch from the persistent storage.</param>
		Public Function GetMultiCustomerCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			Return GetMultiCustomerCollectionViaCustomerPaymentVoucher(forceFetch, _customerCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a bucket all related entities referenced by this entity through HasCustomerCollectionViaCustomerPaymentVoucher, as a collection of CustomerEntity objects.</summary>
		''' <param name="forceFetch">When set to true, it will discard any changes currently in the currently loaded related objects and will refetch from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if not an entity factory is already assigned to the collection to load</param>
		Public Overridable Function GetMultiCustomerCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			' The fetch rules are the same as above. This customer collection, reached through
			' payment vouchers, is cached on its own and does not share flags with the other
			' customer collections.
			If ( Not _alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerPaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_customerCollectionViaCustomerPaymentVoucher)
				End If
				Dim filter as IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))
				' Without forceFetch, existing items and unsaved changes are kept. With it, the
				' collection is cleared before the fetch.
				_customerCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti=not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_customerCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_customerCollectionViaCustomerPaymentVoucher.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerPaymentVoucher"))
				' This is reset so direct GetMulti calls clear as usual. A throwing fetch leaves
				' the fetched flag unset, so the next call retries.
				_customerCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti=false
				_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = True
			End If
			Return _customerCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CustomerCollectionViaCustomerPaymentVoucher'. These settings will be taken into account 
		''' when the property CustomerCollectionViaCustomerPaymentVoucher is requested or GetMultiCustomerCollectionViaCustomerPaymentVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifics to use for sorting, pass Nothing to not use any sort clauses</param>
		Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)			
			' These settings are applied by the next fetch only. Use forceFetch to see them on a
			' collection that is already loaded.
			_customerCollectionViaCustomerPaymentVoucher.SortClauses=sortClauses
			_customerCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves in a bucket all related entities referenced by this entity through HasCustomerCollectionViaCustomerCreditMemo, as a collection of CustomerEntity objects.</summary>
		''' <param name="forceFetch">When set to true, it will discard any changes currently in the currently loaded related objects and will refetch from the persistent storage.</param>
		Public Function GetMultiCustomerCollectionViaCustomerCreditMemo(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			Return GetMultiCustomerCollectionViaCustomerCreditMemo(forceFetch, _customerCollectionViaCustomerCreditMemo.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a bucket all related entities referenced by this entity through HasCustomerCollectionViaCustomerCreditMemo, as a collection of CustomerEntity objects.</summary>
		''' <param name="forceFetch">When set to true, it will discard any changes currently in the currently loaded related objects and will refetch from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if not an entity factory is already assigned to the collection to load</param>
		Public Overridable Function GetMultiCustomerCollectionViaCustomerCreditMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			' The fetch rules are the same as above. Customers reached through credit memos are
			' cached apart from the receipt voucher, debit memo and payment voucher collections.
			If ( Not _alreadyFetchedCustomerCollectionViaCustomerCreditMemo Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerCreditMemo) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerCreditMemo.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_customerCollectionViaCustomerCreditMemo)
				End If
				Dim filter as IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))
				' Without forceFetch, existing items and unsaved changes are kept. With it, the
				' collection is cleared before the fetch.
				_customerCollectionViaCustomerCreditMemo.SuppressClearInGetMulti=not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_customerCollectionViaCustomerCreditMemo.EntityFactoryToUse = entityFactoryToUse
				End If
				_customerCollectionViaCustomerCreditMemo.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerCreditMemo"))
				' This is reset so direct GetMulti calls clear as usual. A throwing fetch leaves
				' the fetched flag unset, so the next call retries.
				_customerCollectionViaCustomerCreditMemo.SuppressClearInGetMulti=false
				_alreadyFetchedCustomerCollectionViaCustomerCreditMemo = True
			End If
			Return _customerCollectionViaCustomerCreditMemo
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CustomerCollectionViaCustomerCreditMemo'. These settings will be taken into account 
		''' when the property CustomerCollectionViaCustomerCreditMemo is requested or GetMultiCustomerCollectionViaCustomerCreditMemo is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifics to use for sorting, pass Nothing to not use any sort clauses</param>
		Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerCreditMemo(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)			
			' These settings are applied by the next fetch only and do not reload rows already
			' held.
			_customerCollectionViaCustomerCreditMemo.SortClauses=sortClauses
			_customerCollectionViaCustomerCreditMemo.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves in a bucket all related entities referenced by this entity through HasDebitMemoPurposeCollectionViaCustomerDebitMemo, as a collection of DebitMemoPurposeEntity objects.</summary>
		''' <param name="forceFetch">When set to true, it will discard any changes currently in the currently loaded related objects and will refetch from the persistent storage.</param>
		Public Function GetMultiDebitMemoPurposeCollectionViaCustomerDebitMemo(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.DebitMemoPurposeCollection
			Return GetMultiDebitMemoPurposeCollectionViaCustomerDebitMemo(forceFetch, _debitMemoPurposeCollectionViaCustomerDebitMemo.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a bucket all related entities referenced by this entity through HasDebitMemoPurposeCollectionViaCustomerDebitMemo, as a collection of DebitMemoPurposeEntity objects.</summary>
		''' <param name="forceFetch">When set to true, it will discard any changes currently in the currently loaded related objects and will refetch from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if not an entity factory is already assigned to the collection to load</param>
		Public Overridable Function GetMultiDebitMemoPurposeCollectionViaCustomerDebitMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.DebitMemoPurposeCollection
			' The fetch rules are the same as above. Debit memo purposes are cached apart from the
			' credit memo purposes, even though both come through customer memos.
			If ( Not _alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo Or forceFetch Or _alwaysFetchDebitMemoPurposeCollectionViaCustomerDebitMemo) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _debitMemoPurposeCollectionViaCustomerDebitMemo.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_debitMemoPurposeCollectionViaCustomerDebitMemo)
				End If
				Dim filter as IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))
				' Without forceFetch, existing items and unsaved changes are kept. With it, the
				' collection is cleared before the fetch.
				_debitMemoPurposeCollectionViaCustomerDebitMemo.SuppressClearInGetMulti=not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_debitMemoPurposeCollectionViaCustomerDebitMemo.EntityFactoryToUse = entityFactoryToUse
				End If
				_debitMemoPurposeCollectionViaCustomerDebitMemo.GetMulti(filter, GetRelationsForField("DebitMemoPurposeCollectionViaCustomerDebitMemo"))
				' This is reset so direct GetMulti calls clear as usual. A throwing fetch leaves
				' the fetched flag unset, so the next call retries.
				_debitMemoPurposeCollectionViaCustomerDebitMemo.SuppressClearInGetMulti=false
				_alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo = True
			End If
			Return _debitMemoPurposeCollectionViaCustomerDebitMemo
		End Function

		''' <summary> Sets the collection parameters for the collection for 'DebitMemoPurposeCollectionViaCustomerDebitMemo'. These settings will be taken into account 
		''' when the property DebitMemoPurposeCollectionViaCustomerDebitMemo is requested or GetMultiDebitMemoPurposeCollectionViaCustomerDebitMemo is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifics to use for sorting, pass Nothing to not use any sort clauses</param>
		Public Overridable Sub SetCollectionParametersDebitMemoPurposeCollectionViaCustomerDebitMemo(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)			
			' These settings are applied by the next fetch only. Use forceFetch to see them on a
			' collection that is already loaded.
			_debitMemoPurposeCollectionViaCustomerDebitMemo.SortClauses=sortClauses
			_debitMemoPurposeCollectionViaCustomerDebitMemo.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves in a bucket all related entities referenced by this entity through HasEmployeeCollectionViaEmployeePaymentVoucher, as a collection of EmployeeEntity objects.</summary>
		''' <param name="forceFetch">When set to true, it will discard any changes currently in the currently loaded related objects and will refetch from the persistent storage.</param>
		Public Function GetMultiEmployeeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeCollectionViaEmployeePaymentVoucher(forceFetch, _employeeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a bucket all related entities referenced by this entity through HasEmployeeCollectionViaEmployeePaymentVoucher, as a collection of EmployeeEntity objects.</summary>
		''' <param name="forceFetch">When set to true, it will discard any changes currently in the currently loaded related objects and will refetch from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if not an entity factory is already assigned to the collection to load</param>
		Public Overridable Function GetMultiEmployeeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			' The fetch rules are the same as above. Employees reached through payment vouchers
			' have their own cache and flags, separate from the salary detail, deduction and
			' receipt voucher collections.
			If ( Not _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher Or forceFetch Or _alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter as IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))
				' Without forceFetch, existing items and unsaved changes are kept. With it, the
				' collection is cleared before the fetch.
				_employeeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti=not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_employeeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_employeeCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeePaymentVoucher"))
				' This is reset so direct GetMulti calls clear as usual. A throwing fetch leaves
				' the fetched flag unset, so the next call retries.
				_employeeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti=false
				_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = True
			End If
			Return _employeeCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'EmployeeCollectionViaEmployeePaymentVoucher'. These settings will be taken into account 
		''' when the property EmployeeCollectionViaEmployeePaymentVoucher is requested or GetMultiEmployeeCollectionViaEmployeePaymentVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifics to use for sorting, pass Nothing to not use any sort clauses</param>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)			
			' These settings are applied by the next fetch only and do not reload rows already
			' held.
			_employeeCollectionViaEmployeePaymentVoucher.SortClauses=sortClauses
			_employeeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves in a bucket all related entities referenced by this entity through HasEmployeeCollectionViaEmployeeSalaryDetail, as a collection of EmployeeEntity objects.</summary>
		''' <param name="forceFetch">When set to true, it will discard any changes currently in the currently loaded related objects and will refetch from the persistent storage.</param>
		Public Function GetMultiEmployeeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeCollectionViaEmployeeSalaryDetail(forceFetch, _employeeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a bucket all related entities referenced by this entity through HasEmployeeCollectionViaEmployeeSalaryDetail, as a collection of EmployeeEntity objects.</summary>
		''' <param name="forceFetch">When set to true, it will discard any changes currently in the currently loaded related objects and will refetch from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if not an entity factory is already assigned to the collection to load</param>
		Public Overridable Function GetMultiEmployeeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			' The fetch rules are the same as above. Employees reached through salary details are
			' cached apart from the other employee collections, so loading one does not fill the
			' others.
			If ( Not _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail Or forceFetch Or _alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeCollectionViaEmployeeSalaryDetail)
				End If
				Dim filter as IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))
				' Without forceFetch, existing items and unsaved changes are kept. With it, the
				' collection is cleared before the fetch.
				_employeeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_employeeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				_employeeCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeeSalaryDetail"))
				' This is reset so direct GetMulti calls clear as usual. A throwing fetch leaves
				' the fetched flag unset, so the next call retries.
				_employeeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=false
				_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = True
			End If
			Return _employeeCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary> Sets the collection parameters for the collection for 'EmployeeCollectionViaEmployeeSalaryDetail'. These settings will be taken into account 
		''' when the property EmployeeCollectionViaEmployeeSalaryDetail is requested or GetMultiEmployeeCollectionViaEmployeeSalaryDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifics to use for sorting, pass Nothing to not use any sort clauses</param>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)			
			' These settings are applied by the next fetch only. Use forceFetch to see them on a
			' collection that is already loaded.
			_employeeCollectionViaEmployeeSalaryDetail.SortClauses=sortClauses
			_employeeCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves in a bucket all related entities referenced by this entity through HasEmployeeCollectionViaEmployeeDeduction, as a collection of EmployeeEntity objects.</summary>
		''' <param name="forceFetch">When set to true, it will discard any changes currently in the currently loaded related objects and will refetch from the persistent storage.</param>
		Public Function GetMultiEmployeeCollectionViaEmployeeDeduction(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeCollectionViaEmployeeDeduction(forceFetch, _employeeCollectionViaEmployeeDeduction.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a bucket all related entities referenced by this entity through HasEmployeeCollectionViaEmployeeDeduction, as a collection of EmployeeEntity objects.</summary>
		''' <param name="forceFetch">When set to true, it will discard any changes currently in the currently loaded related objects and will refetch from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if not an entity factory is already assigned to the collection to load</param>
		Public Overridable Function GetMultiEmployeeCollectionViaEmployeeDeduction(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			' The fetch rules are the same as above. Employees reached through deductions have
			' their own cache and flags, separate from the payment voucher, salary detail and
			' receipt voucher collections.
			If ( Not _alreadyFetchedEmployeeCollectionViaEmployeeDeduction Or forceFetch Or _alwaysFetchEmployeeCollectionViaEmployeeDeduction) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeeDeduction.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeCollectionViaEmployeeDeduction)
				End If
				Dim filter as IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))
				' Without forceFetch, existing items and unsaved changes are kept. With it, the
				' collection is cleared before the fetch.
				_employeeCollectionViaEmployeeDeduction.SuppressClearInGetMulti=not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_employeeCollectionViaEmployeeDeduction.EntityFactoryToUse = entityFactoryToUse
				End If
				_employeeCollectionViaEmployeeDeduction.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeeDeduction"))
				' This is reset so direct GetMulti calls clear as usual. A throwing fetch leaves
				' the fetched flag unset, so the next call retries.
				_employeeCollectionViaEmployeeDeduction.SuppressClearInGetMulti=false
				_alreadyFetchedEmployeeCollectionViaEmployeeDeduction = True
			End If
			Return _employeeCollectionViaEmployeeDeduction
		End Function

		''' <summary> Sets the collection parameters for the collection for 'EmployeeCollectionViaEmployeeDeduction'. These settings will be taken into account 
		''' when the property EmployeeCollectionViaEmployeeDeduction is requested or GetMultiEmployeeCollectionViaEmployeeDeduction is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifics to use for sorting, pass Nothing to not use any sort clauses</param>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeeDeduction(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)			
			' These settings are applied by the next fetch only and do not reload rows already
			' held.
			_employeeCollectionViaEmployeeDeduction.SortClauses=sortClauses
			_employeeCollectionViaEmployeeDeduction.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary> Retrieves in a bucket all related entities referenced by this entity through HasEmployeeCollectionViaEmployeeReceiptVoucher, as a collection of EmployeeEntity objects.</summary>
		''' <param name="forceFetch">When set to true, it will discard any changes currently in the currently loaded related objects and will refetch from the persistent storage.</param>
		Public Function GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(forceFetch, _employeeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves in a bucket all related entities referenced by this entity through HasEmployeeCollectionViaEmployeeReceiptVoucher, as a collection of EmployeeEntity objects.</summary>
		''' <param name="forceFetch">When set to true, it will discard any changes currently in the currently loaded related objects and will refetch from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The entity factory to use, if not an entity factory is already assigned to the collection to load</param>
		Public Overridable Function GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			' The fetch rules are the same as above. Employees reached through receipt vouchers
			' are cached apart from the other employee collections.
			If ( Not _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher Or forceFetch Or _alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter as IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))
				' Without forceFetch, existing items and unsaved changes are kept. With it, the
				' collection is cleared before the fetch.
				_employeeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					_employeeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_employeeCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeeReceiptVoucher"))
				' This is reset so direct GetMulti calls clear as usual. A throwing fetch leaves
				' the fetched flag unset, so the next call retries.
				_employeeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=false
				_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = True
			End If
			Return _employeeCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'EmployeeCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account 
		''' when the property EmployeeCollectionViaEmployeeReceiptVoucher is requested or GetMultiEmployeeCollectionViaEmployeeReceiptVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifics to use for sorting, pass Nothing to not use any sort clauses</param>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)			
			' These settings are applied by the next fetch only. Use forceFetch to see them on a
			' collection that is already loaded.
			_employeeCollectionViaEmployeeReceiptVoucher.SortClauses=sortClauses
			_employeeCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

#End Region
	End Class
End Namespace
