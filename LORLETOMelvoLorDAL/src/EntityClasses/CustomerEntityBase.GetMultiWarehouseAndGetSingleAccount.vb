Namespace EntityClasses
	Partial Public MustInherit Class CustomerEntityBase
		Inherits CommonEntityBase


		''' <summary> Retrieves all related entities of type 'PaymentTypeEntity' using relation 'FK_tblProCustomerReceiptVoucher_tblProCustomer'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity(s), and will refetch from the persistent storage.</param>
		Public Overridable Function GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' A fetch runs when not yet fetched, when forced, or when the always-fetch flag is on.
			' While serializing, deserializing or in design mode no query runs and the current
			' contents are returned as they are.
			If (Not _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection joins this entity's transaction so its query runs inside it. The
				' check keeps it from being added twice.
				If Me.ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(DirectCast(_paymentTypeCollectionViaCustomerReceiptVoucher, SD.LLBLGen.Pro.ORMSupportClasses.ITransactionalElement))
				End If
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				' Only rows linked to this customer's StrCustomerId are returned. The alias names
				' the customer side of the join built from the relations passed to GetMulti.
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CustomerFields.StrCustomerId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrCustomerId, "CustomerEntity__"))

				' Without forceFetch the collection is not cleared before GetMulti, so fetched
				' rows join what it already holds and unsaved changes in it survive. With
				' forceFetch it is emptied first.
				_paymentTypeCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				' Nothing keeps the factory the collection already has.
				If entityFactoryToUse IsNot Nothing Then
					_paymentTypeCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relation set for this field supplies the joins from the customer through the
				' receipt vouchers to the payment types.
				_paymentTypeCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaCustomerReceiptVoucher"))
				' Reset right after the fetch so any later GetMulti on this collection clears it
				' as usual.
				_paymentTypeCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = False

				' Set only after GetMulti returns. If the query throws, the flag stays False and
				' the next call tries again.
				_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = True
			End If
			' The same collection instance is always returned, so references held by callers see
			' each refetch.
			Return Me._paymentTypeCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PaymentTypeCollectionViaCustomerReceiptVoucher'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaCustomerReceiptVoucher is requested or GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sort clauses
			_paymentTypeCollectionViaCustomerReceiptVoucher.SortClauses = sortClauses
			' Both settings apply to the next fetch that runs, whether through the property or
			' GetMulti.
			_paymentTypeCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'PaymentTypeEntity' using relation 'FK_tblProCustomerPaymentVoucher_tblProCustomer'</summary>
		Public Function GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Passing the collection's own factory keeps that factory in the overload.
			Return GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher(forceFetch, _paymentTypeCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'PaymentTypeEntity' using relation 'FK_tblProCustomerPaymentVoucher_tblProCustomer'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity(s), and will refetch from the persistent storage.</param>
		Public Overridable Function GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' The gate is the same as for the receipt-voucher payment types: a query runs only
			' when not yet fetched, forced, or always-fetch, and never while serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(DirectCast(_paymentTypeCollectionViaCustomerPaymentVoucher, SD.LLBLGen.Pro.ORMSupportClasses.ITransactionalElement))
				End If
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CustomerFields.StrCustomerId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrCustomerId, "CustomerEntity__"))

				' Without forceFetch, existing contents and their unsaved changes are kept; the
				' flag is reset to False right after the fetch.
				_paymentTypeCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_paymentTypeCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_paymentTypeCollectionViaCustomerPaymentVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaCustomerPaymentVoucher"))
				_paymentTypeCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False

				' Left False if GetMulti throws, so the next call retries.
				_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = True
			End If
			Return Me._paymentTypeCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'PaymentTypeCollectionViaCustomerPaymentVoucher'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaCustomerPaymentVoucher is requested or GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sort clauses
			_paymentTypeCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
			_paymentTypeCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'WarehouseEntity' using relation 'FK_tblProCustomerAssetSale_tblProCustomer'</summary>
		Public Function GetMultiWarehouseCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' Passing the collection's own factory keeps that factory in the overload.
			Return GetMultiWarehouseCollectionViaCustomerAssetSale(forceFetch, _warehouseCollectionViaCustomerAssetSale.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'WarehouseEntity' using relation 'FK_tblProCustomerAssetSale_tblProCustomer'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity(s), and will refetch from the persistent storage.</param>
		Public Overridable Function GetMultiWarehouseCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' The gate is the same as for the other collection getters; no query runs while
			' serializing, deserializing or in design mode.
			If (Not _alreadyFetchedWarehouseCollectionViaCustomerAssetSale Or forceFetch Or _alwaysFetchWarehouseCollectionViaCustomerAssetSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _warehouseCollectionViaCustomerAssetSale.ParticipatesInTransaction Then
					Me.Transaction.Add(DirectCast(_warehouseCollectionViaCustomerAssetSale, SD.LLBLGen.Pro.ORMSupportClasses.ITransactionalElement))
				End If
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CustomerFields.StrCustomerId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrCustomerId, "CustomerEntity__"))

				' Without forceFetch the collection is not cleared before the fetch; the flag is
				' reset right after.
				_warehouseCollectionViaCustomerAssetSale.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_warehouseCollectionViaCustomerAssetSale.EntityFactoryToUse = entityFactoryToUse
				End If
				_warehouseCollectionViaCustomerAssetSale.GetMulti(filter, GetRelationsForField("WarehouseCollectionViaCustomerAssetSale"))
				_warehouseCollectionViaCustomerAssetSale.SuppressClearInGetMulti = False

				' Set only once GetMulti has returned.
				_alreadyFetchedWarehouseCollectionViaCustomerAssetSale = True
			End If
			Return Me._warehouseCollectionViaCustomerAssetSale
		End Function

		''' <summary> Sets the collection parameters for the collection for 'WarehouseCollectionViaCustomerAssetSale'. These settings will be taken into account
		''' when the property WarehouseCollectionViaCustomerAssetSale is requested or GetMultiWarehouseCollectionViaCustomerAssetSale is called.</summary>
		Public Overridable Sub SetCollectionParametersWarehouseCollectionViaCustomerAssetSale(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sort clauses
			_warehouseCollectionViaCustomerAssetSale.SortClauses = sortClauses
			_warehouseCollectionViaCustomerAssetSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'WarehouseEntity' using relation 'FK_tblProCustomerPOS_tblProCustomer'</summary>
		Public Function GetMultiWarehouseCollectionViaPos(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' Passing the collection's own factory keeps that factory in the overload.
			Return GetMultiWarehouseCollectionViaPos(forceFetch, _warehouseCollectionViaPos.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'WarehouseEntity' using relation 'FK_tblProCustomerPOS_tblProCustomer'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity(s), and will refetch from the persistent storage.</param>
		Public Overridable Function GetMultiWarehouseCollectionViaPos(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' The gate is the same as for the other collection getters; no query runs while
			' serializing, deserializing or in design mode.
			If (Not _alreadyFetchedWarehouseCollectionViaPos Or forceFetch Or _alwaysFetchWarehouseCollectionViaPos) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _warehouseCollectionViaPos.ParticipatesInTransaction Then
					Me.Transaction.Add(DirectCast(_warehouseCollectionViaPos, SD.LLBLGen.Pro.ORMSupportClasses.ITransactionalElement))
				End If
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CustomerFields.StrCustomerId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrCustomerId, "CustomerEntity__"))

				' Without forceFetch the collection is not cleared before the fetch; the flag is
				' reset right after.
				_warehouseCollectionViaPos.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_warehouseCollectionViaPos.EntityFactoryToUse = entityFactoryToUse
				End If
				_warehouseCollectionViaPos.GetMulti(filter, GetRelationsForField("WarehouseCollectionViaPos"))
				_warehouseCollectionViaPos.SuppressClearInGetMulti = False

				' Set only once GetMulti has returned.
				_alreadyFetchedWarehouseCollectionViaPos = True
			End If
			Return Me._warehouseCollectionViaPos
		End Function

		''' <summary> Sets the collection parameters for the collection for 'WarehouseCollectionViaPos'. These settings will be taken into account
		''' when the property WarehouseCollectionViaPos is requested or GetMultiWarehouseCollectionViaPos is called.</summary>
		Public Overridable Sub SetCollectionParametersWarehouseCollectionViaPos(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sort clauses
			_warehouseCollectionViaPos.SortClauses = sortClauses
			_warehouseCollectionViaPos.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'WarehouseEntity' using relation 'FK_tblProCustomerSale_tblProCustomer'</summary>
		Public Function GetMultiWarehouseCollectionViaCustomerSale(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' Passing the collection's own factory keeps that factory in the overload.
			Return GetMultiWarehouseCollectionViaCustomerSale(forceFetch, _warehouseCollectionViaCustomerSale.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'WarehouseEntity' using relation 'FK_tblProCustomerSale_tblProCustomer'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity(s), and will refetch from the persistent storage.</param>
		Public Overridable Function GetMultiWarehouseCollectionViaCustomerSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' The gate is the same as for the other collection getters; no query runs while
			' serializing, deserializing or in design mode.
			If (Not _alreadyFetchedWarehouseCollectionViaCustomerSale Or forceFetch Or _alwaysFetchWarehouseCollectionViaCustomerSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _warehouseCollectionViaCustomerSale.ParticipatesInTransaction Then
					Me.Transaction.Add(DirectCast(_warehouseCollectionViaCustomerSale, SD.LLBLGen.Pro.ORMSupportClasses.ITransactionalElement))
				End If
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CustomerFields.StrCustomerId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrCustomerId, "CustomerEntity__"))

				' Without forceFetch the collection is not cleared before the fetch; the flag is
				' reset right after.
				_warehouseCollectionViaCustomerSale.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_warehouseCollectionViaCustomerSale.EntityFactoryToUse = entityFactoryToUse
				End If
				_warehouseCollectionViaCustomerSale.GetMulti(filter, GetRelationsForField("WarehouseCollectionViaCustomerSale"))
				_warehouseCollectionViaCustomerSale.SuppressClearInGetMulti = False

				' Set only once GetMulti has returned.
				_alreadyFetchedWarehouseCollectionViaCustomerSale = True
			End If
			Return Me._warehouseCollectionViaCustomerSale
		End Function

		''' <summary> Sets the collection parameters for the collection for 'WarehouseCollectionViaCustomerSale'. These settings will be taken into account
		''' when the property WarehouseCollectionViaCustomerSale is requested or GetMultiWarehouseCollectionViaCustomerSale is called.</summary>
		Public Overridable Sub SetCollectionParametersWarehouseCollectionViaCustomerSale(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sort clauses
			_warehouseCollectionViaCustomerSale.SortClauses = sortClauses
			_warehouseCollectionViaCustomerSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'WarehouseEntity' using relation 'FK_tblProCustomerReturn_tblProCustomer'</summary>
		Public Function GetMultiWarehouseCollectionViaCustomerReturn(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' Passing the collection's own factory keeps that factory in the overload.
			Return GetMultiWarehouseCollectionViaCustomerReturn(forceFetch, _warehouseCollectionViaCustomerReturn.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'WarehouseEntity' using relation 'FK_tblProCustomerReturn_tblProCustomer'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity(s), and will refetch from the persistent storage.</param>
		Public Overridable Function GetMultiWarehouseCollectionViaCustomerReturn(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' The gate is the same as for the other collection getters; no query runs while
			' serializing, deserializing or in design mode.
			If (Not _alreadyFetchedWarehouseCollectionViaCustomerReturn Or forceFetch Or _alwaysFetchWarehouseCollectionViaCustomerReturn) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _warehouseCollectionViaCustomerReturn.ParticipatesInTransaction Then
					Me.Transaction.Add(DirectCast(_warehouseCollectionViaCustomerReturn, SD.LLBLGen.Pro.ORMSupportClasses.ITransactionalElement))
				End If
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CustomerFields.StrCustomerId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrCustomerId, "CustomerEntity__"))

				' Without forceFetch the collection is not cleared before the fetch; the flag is
				' reset right after.
				_warehouseCollectionViaCustomerReturn.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_warehouseCollectionViaCustomerReturn.EntityFactoryToUse = entityFactoryToUse
				End If
				_warehouseCollectionViaCustomerReturn.GetMulti(filter, GetRelationsForField("WarehouseCollectionViaCustomerReturn"))
				_warehouseCollectionViaCustomerReturn.SuppressClearInGetMulti = False

				' Set only once GetMulti has returned.
				_alreadyFetchedWarehouseCollectionViaCustomerReturn = True
			End If
			Return Me._warehouseCollectionViaCustomerReturn
		End Function

		''' <summary> Sets the collection parameters for the collection for 'WarehouseCollectionViaCustomerReturn'. These settings will be taken into account
		''' when the property WarehouseCollectionViaCustomerReturn is requested or GetMultiWarehouseCollectionViaCustomerReturn is called.</summary>
		Public Overridable Sub SetCollectionParametersWarehouseCollectionViaCustomerReturn(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sort clauses
			_warehouseCollectionViaCustomerReturn.SortClauses = sortClauses
			_warehouseCollectionViaCustomerReturn.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'WarehouseEntity' using relation 'FK_tblProCustomerQuotation_tblProCustomer'</summary>
		Public Function GetMultiWarehouseCollectionViaCustomerQuotation(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' Passing the collection's own factory keeps that factory in the overload.
			Return GetMultiWarehouseCollectionViaCustomerQuotation(forceFetch, _warehouseCollectionViaCustomerQuotation.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'WarehouseEntity' using relation 'FK_tblProCustomerQuotation_tblProCustomer'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity(s), and will refetch from the persistent storage.</param>
		Public Overridable Function GetMultiWarehouseCollectionViaCustomerQuotation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' The gate is the same as for the other collection getters; no query runs while
			' serializing, deserializing or in design mode.
			If (Not _alreadyFetchedWarehouseCollectionViaCustomerQuotation Or forceFetch Or _alwaysFetchWarehouseCollectionViaCustomerQuotation) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _warehouseCollectionViaCustomerQuotation.ParticipatesInTransaction Then
					Me.Transaction.Add(DirectCast(_warehouseCollectionViaCustomerQuotation, SD.LLBLGen.Pro.ORMSupportClasses.ITransactionalElement))
				End If
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CustomerFields.StrCustomerId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrCustomerId, "CustomerEntity__"))

				' Without forceFetch the collection is not cleared before the fetch; the flag is
				' reset right after.
				_warehouseCollectionViaCustomerQuotation.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_warehouseCollectionViaCustomerQuotation.EntityFactoryToUse = entityFactoryToUse
				End If
				_warehouseCollectionViaCustomerQuotation.GetMulti(filter, GetRelationsForField("WarehouseCollectionViaCustomerQuotation"))
				_warehouseCollectionViaCustomerQuotation.SuppressClearInGetMulti = False

				' Set only once GetMulti has returned.
				_alreadyFetchedWarehouseCollectionViaCustomerQuotation = True
			End If
			Return Me._warehouseCollectionViaCustomerQuotation
		End Function

		''' <summary> Sets the collection parameters for the collection for 'WarehouseCollectionViaCustomerQuotation'. These settings will be taken into account
		''' when the property WarehouseCollectionViaCustomerQuotation is requested or GetMultiWarehouseCollectionViaCustomerQuotation is called.</summary>
		Public Overridable Sub SetCollectionParametersWarehouseCollectionViaCustomerQuotation(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sort clauses
			_warehouseCollectionViaCustomerQuotation.SortClauses = sortClauses
			_warehouseCollectionViaCustomerQuotation.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'WarehouseEntity' using relation 'FK_tblProCustomerDeliveryNote_tblProCustomer'</summary>
		Public Function GetMultiWarehouseCollectionViaCustomerDeliveryNote(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' Passing the collection's own factory keeps that factory in the overload.
			Return GetMultiWarehouseCollectionViaCustomerDeliveryNote(forceFetch, _warehouseCollectionViaCustomerDeliveryNote.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'WarehouseEntity' using relation 'FK_tblProCustomerDeliveryNote_tblProCustomer'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity(s), and will refetch from the persistent storage.</param>
		Public Overridable Function GetMultiWarehouseCollectionViaCustomerDeliveryNote(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection
			' The gate is the same as for the other collection getters; no query runs while
			' serializing, deserializing or in design mode.
			If (Not _alreadyFetchedWarehouseCollectionViaCustomerDeliveryNote Or forceFetch Or _alwaysFetchWarehouseCollectionViaCustomerDeliveryNote) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _warehouseCollectionViaCustomerDeliveryNote.ParticipatesInTransaction Then
					Me.Transaction.Add(DirectCast(_warehouseCollectionViaCustomerDeliveryNote, SD.LLBLGen.Pro.ORMSupportClasses.ITransactionalElement))
				End If
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CustomerFields.StrCustomerId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrCustomerId, "CustomerEntity__"))

				' Without forceFetch the collection is not cleared before the fetch; the flag is
				' reset right after.
				_warehouseCollectionViaCustomerDeliveryNote.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_warehouseCollectionViaCustomerDeliveryNote.EntityFactoryToUse = entityFactoryToUse
				End If
				_warehouseCollectionViaCustomerDeliveryNote.GetMulti(filter, GetRelationsForField("WarehouseCollectionViaCustomerDeliveryNote"))
				_warehouseCollectionViaCustomerDeliveryNote.SuppressClearInGetMulti = False

				' Set only once GetMulti has returned.
				_alreadyFetchedWarehouseCollectionViaCustomerDeliveryNote = True
			End If
			Return Me._warehouseCollectionViaCustomerDeliveryNote
		End Function

		''' <summary> Sets the collection parameters for the collection for 'WarehouseCollectionViaCustomerDeliveryNote'. These settings will be taken into account
		''' when the property WarehouseCollectionViaCustomerDeliveryNote is requested or GetMultiWarehouseCollectionViaCustomerDeliveryNote is called.</summary>
		Public Overridable Sub SetCollectionParametersWarehouseCollectionViaCustomerDeliveryNote(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the sort clauses
			_warehouseCollectionViaCustomerDeliveryNote.SortClauses = sortClauses
			_warehouseCollectionViaCustomerDeliveryNote.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entity of type 'AccountEntity' which is related to this entity by the constraint 'FK_GLM_LT_Customer_Account'
		''' </summary>
		Public Overridable Function GetSingleAccount() As AccountEntity
			' A cached account is returned without a new query.
			Return GetSingleAccount(False)
		End Function

		''' <summary> Retrieves the related entity of type 'AccountEntity' which is related to this entity by the constraint 'FK_GLM_LT_Customer_Account'
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity(s), and will refetch from the persistent storage.</param>
		Public Overridable Function GetSingleAccount(ByVal forceFetch As Boolean) As AccountEntity
			' Repeated calls return the cached _account until forceFetch or the always-fetch flag
			' is set. While serializing, deserializing or in design mode no query runs.
			If (Not _alreadyFetchedAccount Or forceFetch Or _alwaysFetchAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim fetchSuccessful As Boolean
				' using a lazy loading scheme, load the related entity
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.AccountEntityUsingStrAccountId)
				' A fresh entity is built on every pass. It is kept only if the fetch finds the
				' row or the return-new flag asks for it.
				Dim newEntity As AccountEntity = New AccountEntity()
				' Enlisting before FetchUsingPK makes the read run inside this entity's
				' transaction.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				fetchSuccessful = False
				If performLazyLoading Then
					' Looks up the account by this customer's StrAccountId. fetchSuccessful stays
					' False when lazy loading is off for this relation.
					fetchSuccessful = newEntity.FetchUsingPK(Me.StrAccountId)
				End If

				If fetchSuccessful Then
					' apply any demarcation code.
					If Me.ActiveContext IsNot Nothing Then
						' With a context, the context's instance for this account is used, so the
						' same account loaded twice in one context stays one object.
						newEntity = DirectCast(Me.ActiveContext.Get(newEntity), AccountEntity)
					End If
					Me.Account = newEntity
				Else
					If _accountReturnsNewIfNotFound Then
						' AndAlso binds tighter than OrElse, so this reads "lazy loading ran, or
						' it was skipped and no account is held yet". When no fetch happened, an
						' account already in memory is not replaced by an empty one.
						If performLazyLoading OrElse Not performLazyLoading AndAlso _account Is Nothing Then
							Me.Account = newEntity
						End If
					Else
						' Without the return-new flag, a missed or skipped fetch leaves Account as
						' Nothing, even if an account was held before.
						Me.Account = Nothing
					End If
				End If
				' The flag follows the fetch result, so a miss or a skipped load is tried again on
				' the next call instead of being cached.
				_alreadyFetchedAccount = fetchSuccessful
				' The probe entity was enlisted before the fetch and leaves the transaction again
				' once the fetch fails. This also happens when it was just assigned as the empty
				' Account.
				If Me.ParticipatesInTransaction AndAlso Not fetchSuccessful Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			' This may be Nothing when no account was found and the return-new flag is off.
			Return _account
		End Function

		''' <summary>
		''' Will add all internal Created, Fetched, Refreshed entities to the Context, so actions in those
		''' entities will be demarcated as actions on this context.
		''' </summary>
		Protected Overrides Sub AddInternalsToContext()
			' Every related collection gets this entity's context so that entities it later
			' fetches are tracked there. A related collection added to this class has to be added
			' here too, or its entities stay outside the context.
			Me._customerAssetSale.ActiveContext = MyBase.ActiveContext
			Me._customerCreditMemo.ActiveContext = MyBase.ActiveContext
			Me._customerDebitMemo.ActiveContext = MyBase.ActiveContext
			Me._customerDeliveryNote.ActiveContext = MyBase.ActiveContext
			Me._customerPaymentVoucher.ActiveContext = MyBase.ActiveContext
			Me._customerQuotation.ActiveContext = MyBase.ActiveContext
			Me._customerReceiptVoucher.ActiveContext = MyBase.ActiveContext
			Me._customerReturn.ActiveContext = MyBase.ActiveContext
			Me._customerSale.ActiveContext = MyBase.ActiveContext
			Me._customerServiceSale.ActiveContext = MyBase.ActiveContext
			Me._pos.ActiveContext = MyBase.ActiveContext
			Me._accountChequeCollectionViaCustomerPaymentVoucher.ActiveContext = MyBase.ActiveContext
			Me._bankCollectionViaCustomerReceiptVoucher.ActiveContext = MyBase.ActiveContext
			Me._bankAccountCollectionViaCustomerReceiptVoucher.ActiveContext = MyBase.ActiveContext
			Me._bankAccountCollectionViaCustomerPaymentVoucher.ActiveContext = MyBase.ActiveContext
			Me._cashAccountCollectionViaCustomerAssetSale.ActiveContext = MyBase.ActiveContext
			Me._cashAccountCollectionViaCustomerServiceSale.ActiveContext = MyBase.ActiveContext
			Me._cashAccountCollectionViaCustomerReceiptVoucher.ActiveContext = MyBase.ActiveContext
			Me._cashAccountCollectionViaCustomerSale.ActiveContext = MyBase.ActiveContext
			Me._cashAccountCollectionViaCustomerPaymentVoucher.ActiveContext = MyBase.ActiveContext
			Me._creditMemoPurposeCollectionViaCustomerCreditMemo.ActiveContext = MyBase.ActiveContext
			Me._currencyCollectionViaCustomerReceiptVoucher.ActiveContext = MyBase.ActiveContext
			Me._currencyCollectionViaCustomerCreditMemo.ActiveContext = MyBase.ActiveContext
			Me._currencyCollectionViaCustomerDebitMemo.ActiveContext = MyBase.ActiveContext
			Me._currencyCollectionViaCustomerPaymentVoucher.ActiveContext = MyBase.ActiveContext
			Me._debitMemoPurposeCollectionViaCustomerDebitMemo.ActiveContext = MyBase.ActiveContext
			Me._employeeCollectionViaCustomerSale.ActiveContext = MyBase.ActiveContext
			Me._employeeCollectionViaCustomerServiceSale.ActiveContext = MyBase.ActiveContext
			Me._employeeCollectionViaCustomerQuotation.ActiveContext = MyBase.ActiveContext
			Me._employeeCollectionViaCustomerAssetSale.ActiveContext = MyBase.ActiveContext
			Me._paymentTypeCollectionViaCustomerReceiptVoucher.ActiveContext = MyBase.ActiveContext
			Me._paymentTypeCollectionViaCustomerPaymentVoucher.ActiveContext = MyBase.ActiveContext
			Me._warehouseCollectionViaCustomerAssetSale.ActiveContext = MyBase.ActiveContext
			Me._warehouseCollectionViaPos.ActiveContext = MyBase.ActiveContext
			Me._warehouseCollectionViaCustomerSale.ActiveContext = MyBase.ActiveContext
			Me._warehouseCollectionViaCustomerReturn.ActiveContext = MyBase.ActiveContext
			Me._warehouseCollectionViaCustomerQuotation.ActiveContext = MyBase.ActiveContext
			Me._warehouseCollectionViaCustomerDeliveryNote.ActiveContext = MyBase.ActiveContext
			' The account is only handed the context when it is loaded, since _account may be
			' Nothing.
			If _account IsNot Nothing Then
				_account.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>
		''' Performs the insert action of a new Entity to the persistent storage
		''' </summary>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As DaoClasses.CustomerDAO = CType(Me.CreateDAOInstance(), DaoClasses.CustomerDAO)
			' The insert runs in this entity's transaction, so it commits or rolls back with the
			' other work in it.
			Return dao.AddNew(Me.Fields, MyBase.Transaction)
		End Function

		''' <summary>
		''' Performs the update action on an existing Entity in the persistent storage.
		''' </summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As DaoClasses.CustomerDAO = CType(Me.CreateDAOInstance(), DaoClasses.CustomerDAO)
			' The update runs in this entity's transaction, so it commits or rolls back with the
			' other work in it.
			Return dao.UpdateExisting(Me.Fields, MyBase.Transaction)
		End Function

		''' <summary>
		''' Performs the update action on an existing Entity in the persistent storage directly using an SelfServicing constructed filter
		''' </summary>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Boolean
			' The restriction goes to the DAO together with the fields, so the update is limited
			' to rows that match it.
			Dim dao As DaoClasses.CustomerDAO = CType(Me.CreateDAOInstance(), DaoClasses.CustomerDAO)
			Return dao.UpdateExisting(Me.Fields, MyBase.Transaction, updateRestriction)
		End Function

		''' <summary>
		''' Initializes the class members
		''' </summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			' This hook runs before Fields exists, so it cannot read field values.
			OnInitializing()

			Me.Fields = CreateFields()
			' Marked new so the first save goes through InsertEntity rather than UpdateEntity.
			Me.IsNew = True
			Me.Validator = validatorToUse
			InitClassMembers()

			' Runs last, so this hook sees fields, validator and class members already set.
			OnInitialized()
		End Sub

		''' <summary>
		''' All Entity objects require a constructor to initialize the sets of private members used for fields, related entities and collections.
		''' </summary>
		Protected Overridable Function CreateFields() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields
			' InitClassEmpty calls this, so an override changes the field set of every empty
			' instance built through it.
			Return FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerEntity)
		End Function

		''' <summary>
		''' Creates a new Transaction object
		''' </summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction 
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>
		''' Creates a new TypeDefaultValue provider object.
		''' </summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue 
			Return New HelperClasses.TypeDefaultValue()
		End Function

	End Class
End Namespace
