Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class PaymentTypeEntityBase
		Inherits CommonEntityBase

		''' <summary> Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'n:m', via a collection of type 'MiscellaneousRevenueCollection'. </summary>
		''' <param name="forceFetch">if set to true it will force the (re)fetch of the entities even if they're already in memory</param>
		''' <returns>Collection with the related entities</returns>
		Public Function GetMultiCurrencyCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' Passes the collection's current factory, so the assignment in the overload leaves
			' the factory unchanged.
			Return GetMultiCurrencyCollectionViaMiscellaneousRevenue(forceFetch, _currencyCollectionViaMiscellaneousRevenue.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'n:m', via a collection of type 'MiscellaneousRevenueCollection'. </summary>
		''' <param name="forceFetch">if set to true it will force the (re)fetch of the entities even if they're already in memory</param>
		''' <param name="entityFactoryToUse">Override the entity factory used by the underlying collection.</param>
		''' <returns>Collection with the related entities</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' No query runs while this entity is serializing, deserializing or in design mode. In
			' those cases the collection is returned as it stands, which may be empty. Otherwise
			' it fetches on first use, when forceFetch is True, or on every call while the
			' always-fetch flag for this collection is set.
			If (Not _alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue OrElse forceFetch OrElse _alwaysFetchCurrencyCollectionViaMiscellaneousRevenue) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' Enlisting must come before GetMulti so the query runs inside this entity's
				' transaction and sees its uncommitted work. The ParticipatesInTransaction check
				' keeps the collection from being added to the transaction a second time on
				' repeated calls.
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaMiscellaneousRevenue.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_currencyCollectionViaMiscellaneousRevenue)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The filter is on this payment type's own id, not on a currency field; the
				' relations fetched for "CurrencyCollectionViaMiscellaneousRevenue" join through
				' the revenue rows to reach the currencies. The alias "PaymentTypeEntity__" names
				' the payment type side of that join and has to match the alias those relations
				' use.
				filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, Me.IntPaymentTypeId, "PaymentTypeEntity__"))
				' When not forcing, GetMulti does not clear the collection first, so entities
				' already loaded stay and the fetched rows are added to them. With forceFetch the
				' collection is emptied first and ends up holding only the fresh result.
				_currencyCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = Not forceFetch
				' Passing Nothing keeps the factory the collection already has.
				If entityFactoryToUse IsNot Nothing Then
					_currencyCollectionViaMiscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
				End If

				_currencyCollectionViaMiscellaneousRevenue.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaMiscellaneousRevenue"))
				' Reset right after the fetch so that any later GetMulti on this same collection
				' clears first again by default.
				_currencyCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = False
				' The flag is set only after GetMulti returns. A fetch that throws leaves it
				' False, so the next call tries again.
				_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = True
			End If
			' This is always the same collection instance, so callers holding it see later
			' refetches in place.
			Return _currencyCollectionViaMiscellaneousRevenue
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaMiscellaneousRevenue'. These settings will be taken into account 
		''' when the property CurrencyCollectionViaMiscellaneousRevenue is requested.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Passing Nothing means no sorting is specified</param>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaMiscellaneousRevenue(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' The sort and limit are only stored here for the next fetch. The already-fetched flag
			' is not reset, so after the first load the new settings apply only on a call with
			' forceFetch or while the always-fetch flag is set.
			_currencyCollectionViaMiscellaneousRevenue.SortClauses = sortClauses
			' A limit of 0 means no limit, so all matching rows are returned.
			_currencyCollectionViaMiscellaneousRevenue.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'n:m', via a collection of type 'EmployeeReceiptVoucherCollection'. </summary>
		''' <param name="forceFetch">if set to true it will force the (re)fetch of the entities even if they're already in memory</param>
		''' <returns>Collection with the related entities</returns>
		Public Function GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Return GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(forceFetch, _currencyCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'n:m', via a collection of type 'EmployeeReceiptVoucherCollection'. </summary>
		''' <param name="forceFetch">if set to true it will force the (re)fetch of the entities even if they're already in memory</param>
		''' <param name="entityFactoryToUse">Override the entity factory used by the underlying collection.</param>
		''' <returns>Collection with the related entities</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' Follows the same fetch rules as GetMultiCurrencyCollectionViaMiscellaneousRevenue:
			' it is skipped during serialization, deserialization and design mode, and otherwise
			' runs on first use, on forceFetch, or under the always-fetch flag.
			If (Not _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher OrElse forceFetch OrElse _alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_currencyCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The filter matches this payment type's id, and the relations for
				' "CurrencyCollectionViaEmployeeReceiptVoucher" supply the join to the currencies.
				filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, Me.IntPaymentTypeId, "PaymentTypeEntity__"))
				' Without forceFetch the loaded currencies are kept and the fetched rows are
				' added. With it the collection is cleared first.
				_currencyCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_currencyCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If

				_currencyCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeeReceiptVoucher"))
				_currencyCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = True
			End If
			Return _currencyCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account 
		''' when the property CurrencyCollectionViaEmployeeReceiptVoucher is requested.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Passing Nothing means no sorting is specified</param>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Takes effect only on the next real fetch. It does not reload a collection that has
			' already been fetched.
			_currencyCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
			_currencyCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'n:m', via a collection of type 'CustomerPaymentVoucherCollection'. </summary>
		''' <param name="forceFetch">if set to true it will force the (re)fetch of the entities even if they're already in memory</param>
		''' <returns>Collection with the related entities</returns>
		Public Function GetMultiCurrencyCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Return GetMultiCurrencyCollectionViaCustomerPaymentVoucher(forceFetch, _currencyCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'n:m', via a collection of type 'CustomerPaymentVoucherCollection'. </summary>
		''' <param name="forceFetch">if set to true it will force the (re)fetch of the entities even if they're already in memory</param>
		''' <param name="entityFactoryToUse">Override the entity factory used by the underlying collection.</param>
		''' <returns>Collection with the related entities</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' Follows the same fetch rules as the other currency collections, reached here through
			' customer payment vouchers.
			If (Not _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher OrElse forceFetch OrElse _alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_currencyCollectionViaCustomerPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, Me.IntPaymentTypeId, "PaymentTypeEntity__"))
				' Keeps the loaded entities unless forceFetch is True, in which case the
				' collection is cleared before the query.
				_currencyCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_currencyCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If

				_currencyCollectionViaCustomerPaymentVoucher.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaCustomerPaymentVoucher"))
				_currencyCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = True
			End If
			Return _currencyCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaCustomerPaymentVoucher'. These settings will be taken into account 
		''' when the property CurrencyCollectionViaCustomerPaymentVoucher is requested.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Passing Nothing means no sorting is specified</param>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Stored for the next real fetch only; it does not change contents already loaded.
			_currencyCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
			_currencyCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'n:m', via a collection of type 'EmployeeSalaryDetailCollection'. </summary>
		''' <param name="forceFetch">if set to true it will force the (re)fetch of the entities even if they're already in memory</param>
		''' <returns>Collection with the related entities</returns>
		Public Function GetMultiCurrencyCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Return GetMultiCurrencyCollectionViaEmployeeSalaryDetail(forceFetch, _currencyCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'n:m', via a collection of type 'EmployeeSalaryDetailCollection'. </summary>
		''' <param name="forceFetch">if set to true it will force the (re)fetch of the entities even if they're already in memory</param>
		''' <param name="entityFactoryToUse">Override the entity factory used by the underlying collection.</param>
		''' <returns>Collection with the related entities</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' Follows the same fetch rules as the other currency collections, reached here through
			' employee salary details.
			If (Not _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail OrElse forceFetch OrElse _alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_currencyCollectionViaEmployeeSalaryDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, Me.IntPaymentTypeId, "PaymentTypeEntity__"))
				' Keeps the loaded entities unless forceFetch is True.
				_currencyCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_currencyCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If

				_currencyCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeeSalaryDetail"))
				_currencyCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
				_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = True
			End If
			Return _currencyCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaEmployeeSalaryDetail'. These settings will be taken into account 
		''' when the property CurrencyCollectionViaEmployeeSalaryDetail is requested.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Passing Nothing means no sorting is specified</param>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Stored for the next real fetch only.
			_currencyCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
			_currencyCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'n:m', via a collection of type 'EmployeePaymentVoucherCollection'. </summary>
		''' <param name="forceFetch">if set to true it will force the (re)fetch of the entities even if they're already in memory</param>
		''' <returns>Collection with the related entities</returns>
		Public Function GetMultiCurrencyCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Return GetMultiCurrencyCollectionViaEmployeePaymentVoucher(forceFetch, _currencyCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'n:m', via a collection of type 'EmployeePaymentVoucherCollection'. </summary>
		''' <param name="forceFetch">if set to true it will force the (re)fetch of the entities even if they're already in memory</param>
		''' <param name="entityFactoryToUse">Override the entity factory used by the underlying collection.</param>
		''' <returns>Collection with the related entities</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' Follows the same fetch rules as the other currency collections, reached here through
			' employee payment vouchers.
			If (Not _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher OrElse forceFetch OrElse _alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_currencyCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, Me.IntPaymentTypeId, "PaymentTypeEntity__"))
				' Keeps the loaded entities unless forceFetch is True.
				_currencyCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_currencyCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If

				_currencyCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeePaymentVoucher"))
				_currencyCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = True
			End If
			Return _currencyCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaEmployeePaymentVoucher'. These settings will be taken into account 
		''' when the property CurrencyCollectionViaEmployeePaymentVoucher is requested.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Passing Nothing means no sorting is specified</param>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Stored for the next real fetch only.
			_currencyCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			_currencyCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'n:m', via a collection of type 'MiscellaneousPaymentCollection'. </summary>
		''' <param name="forceFetch">if set to true it will force the (re)fetch of the entities even if they're already in memory</param>
		''' <returns>Collection with the related entities</returns>
		Public Function GetMultiCurrencyCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Return GetMultiCurrencyCollectionViaMiscellaneousPayment(forceFetch, _currencyCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'n:m', via a collection of type 'MiscellaneousPaymentCollection'. </summary>
		''' <param name="forceFetch">if set to true it will force the (re)fetch of the entities even if they're already in memory</param>
		''' <param name="entityFactoryToUse">Override the entity factory used by the underlying collection.</param>
		''' <returns>Collection with the related entities</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' Follows the same fetch rules as the other currency collections, reached here through
			' miscellaneous payments.
			If (Not _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment OrElse forceFetch OrElse _alwaysFetchCurrencyCollectionViaMiscellaneousPayment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_currencyCollectionViaMiscellaneousPayment)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, Me.IntPaymentTypeId, "PaymentTypeEntity__"))
				' Keeps the loaded entities unless forceFetch is True.
				_currencyCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_currencyCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If

				_currencyCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaMiscellaneousPayment"))
				_currencyCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = False
				_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = True
			End If
			Return _currencyCollectionViaMiscellaneousPayment
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaMiscellaneousPayment'. These settings will be taken into account 
		''' when the property CurrencyCollectionViaMiscellaneousPayment is requested.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Passing Nothing means no sorting is specified</param>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Stored for the next real fetch only.
			_currencyCollectionViaMiscellaneousPayment.SortClauses = sortClauses
			_currencyCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'CustomerEntity' using a relation of type 'n:m', via a collection of type 'CustomerPaymentVoucherCollection'. </summary>
		''' <param name="forceFetch">if set to true it will force the (re)fetch of the entities even if they're already in memory</param>
		''' <returns>Collection with the related entities</returns>
		Public Function GetMultiCustomerCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			Return GetMultiCustomerCollectionViaCustomerPaymentVoucher(forceFetch, _customerCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'CustomerEntity' using a relation of type 'n:m', via a collection of type 'CustomerPaymentVoucherCollection'. </summary>
		''' <param name="forceFetch">if set to true it will force the (re)fetch of the entities even if they're already in memory</param>
		''' <param name="entityFactoryToUse">Override the entity factory used by the underlying collection.</param>
		''' <returns>Collection with the related entities</returns>
		Public Overridable Function GetMultiCustomerCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			' Uses the same lazy-fetch rules, but loads customers linked to this payment type
			' through customer payment vouchers. Its flags and settings are separate from those of
			' the currency collection over the same vouchers.
			If (Not _alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher OrElse forceFetch OrElse _alwaysFetchCustomerCollectionViaCustomerPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_customerCollectionViaCustomerPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The filter is again on the payment type id; the relations for
				' "CustomerCollectionViaCustomerPaymentVoucher" carry the join to the customers.
				filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, Me.IntPaymentTypeId, "PaymentTypeEntity__"))
				' Keeps the loaded customers unless forceFetch is True.
				_customerCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_customerCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If

				_customerCollectionViaCustomerPaymentVoucher.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerPaymentVoucher"))
				_customerCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = True
			End If
			Return _customerCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CustomerCollectionViaCustomerPaymentVoucher'. These settings will be taken into account 
		''' when the property CustomerCollectionViaCustomerPaymentVoucher is requested.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Passing Nothing means no sorting is specified</param>
		Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Stored for the next real fetch only; it does not reload customers already loaded.
			_customerCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
			_customerCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'CustomerEntity' using a relation of type 'n:m', via a collection of type 'CustomerReceiptVoucherCollection'. </summary>
		''' <param name="forceFetch">if set to true it will force the (re)fetch of the entities even if they're already in memory</param>
		''' <returns>Collection with the related entities</returns>
		Public Function GetMultiCustomerCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			Return GetMultiCustomerCollectionViaCustomerReceiptVoucher(forceFetch, _customerCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'CustomerEntity' using a relation of type 'n:m', via a collection of type 'CustomerReceiptVoucherCollection'. </summary>
		''' <param name="forceFetch">if set to true it will force the (re)fetch of the entities even if they're already in memory</param>
		''' <param name="entityFactoryToUse">Override the entity factory used by the underlying collection.</param>
		''' <returns>Collection with the related entities</returns>
		Public Overridable Function GetMultiCustomerCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			' Uses the same lazy-fetch rules for customers reached through customer receipt
			' vouchers.
			If (Not _alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher OrElse forceFetch OrElse _alwaysFetchCustomerCollectionViaCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_customerCollectionViaCustomerReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, Me.IntPaymentTypeId, "PaymentTypeEntity__"))
				' Keeps the loaded customers unless forceFetch is True.
				_customerCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_customerCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If

				_customerCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerReceiptVoucher"))
				_customerCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = True
			End If
			Return _customerCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CustomerCollectionViaCustomerReceiptVoucher'. These settings will be taken into account 
		''' when the property CustomerCollectionViaCustomerReceiptVoucher is requested.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Passing Nothing means no sorting is specified</param>
		Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Stored for the next real fetch only.
			_customerCollectionViaCustomerReceiptVoucher.SortClauses = sortClauses
			_customerCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'EmployeeEntity' using a relation of type 'n:m', via a collection of type 'EmployeeSalaryDetailCollection'. </summary>
		''' <param name="forceFetch">if set to true it will force the (re)fetch of the entities even if they're already in memory</param>
		''' <returns>Collection with the related entities</returns>
		Public Function GetMultiEmployeeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeCollectionViaEmployeeSalaryDetail(forceFetch, _employeeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'EmployeeEntity' using a relation of type 'n:m', via a collection of type 'EmployeeSalaryDetailCollection'. </summary>
		''' <param name="forceFetch">if set to true it will force the (re)fetch of the entities even if they're already in memory</param>
		''' <param name="entityFactoryToUse">Override the entity factory used by the underlying collection.</param>
		''' <returns>Collection with the related entities</returns>
		Public Overridable Function GetMultiEmployeeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			' Uses the same lazy-fetch rules, but loads employees linked through employee salary
			' details. Its flags and settings are separate from those of the currency collection
			' over the same details.
			If (Not _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail OrElse forceFetch OrElse _alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeCollectionViaEmployeeSalaryDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The filter is on the payment type id; the relations for
				' "EmployeeCollectionViaEmployeeSalaryDetail" carry the join to the employees.
				filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, Me.IntPaymentTypeId, "PaymentTypeEntity__"))
				' Keeps the loaded employees unless forceFetch is True.
				_employeeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_employeeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If

				_employeeCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeeSalaryDetail"))
				_employeeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
				_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = True
			End If
			Return _employeeCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary> Sets the collection parameters for the collection for 'EmployeeCollectionViaEmployeeSalaryDetail'. These settings will be taken into account 
		''' when the property EmployeeCollectionViaEmployeeSalaryDetail is requested.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Passing Nothing means no sorting is specified</param>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Stored for the next real fetch only.
			_employeeCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
			_employeeCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'EmployeeEntity' using a relation of type 'n:m', via a collection of type 'EmployeePaymentVoucherCollection'. </summary>
		''' <param name="forceFetch">if set to true it will force the (re)fetch of the entities even if they're already in memory</param>
		''' <returns>Collection with the related entities</returns>
		Public Function GetMultiEmployeeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Return GetMultiEmployeeCollectionViaEmployeePaymentVoucher(forceFetch, _employeeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'EmployeeEntity' using a relation of type 'n:m', via a collection of type 'EmployeePaymentVoucherCollection'. </summary>
		''' <param name="forceFetch">if set to true it will force the (re)fetch of the entities even if they're already in memory</param>
		''' <param name="entityFactoryToUse">Override the entity factory used by the underlying collection.</param>
		''' <returns>Collection with the related entities</returns>
		Public Overridable Function GetMultiEmployeeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			' Uses the same lazy-fetch rules for employees reached through employee payment
			' vouchers.
			If (Not _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher OrElse forceFetch OrElse _alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' Enlisting comes before the query so it runs inside this entity's transaction,
				' and the collection is added only once.
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, Me.IntPaymentTypeId, "PaymentTypeEntity__"))
				' Keeps the loaded employees unless forceFetch is True.
				_employeeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_employeeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If

				_employeeCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeePaymentVoucher"))
				_employeeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = True
			End If
			Return _employeeCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'EmployeeCollectionViaEmployeePaymentVoucher'. These settings will be taken into account 
		''' when the property EmployeeCollectionViaEmployeePaymentVoucher is requested.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if any. Passing Nothing means no sorting is specified</param>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' Stored for the next real fetch only.
			_employeeCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			_employeeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

	End Class
End Namespace
