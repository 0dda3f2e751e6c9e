Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.MD
Imports SD.LLBLGen.Pro.ORMSupportClasses.Validators
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Namespace EntityClasses
Partial Public MustInherit Class EmployeeEntityBase
	Inherits CommonEntityBase

#Region "Custom Methods"
	''' <summary>Retrieves in a collection of BenefitTypeEntity entities, which are related to this instance by using a relation of the type 'M:M' using the relation the adapter will use, which is: EmployeeBenefitsCalculation. After the aggregates are retrieved, they can be read by calling the property: BenefitTypeCollectionViaEmployeeBenefitsCalculation</summary> 
	''' <param name="forceFetch">when set to true, it will discard any changes currently in the in-memory collection and refetch it from the database.</param> 
	''' <param name="entityFactoryToUse">Factory to use when instantiating the entity object(s).</param>
	Public Overridable Function GetMultiBenefitTypeCollectionViaEmployeeBenefitsCalculation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BenefitTypeCollection
		' A fetch runs on the first call, on every call with forceFetch True, and on every call
		' while the always-fetch flag is set. Otherwise the list is returned as already loaded.
		' While this entity is being serialized, deserialized or used in a designer no query is
		' run, and the already-fetched flag stays False, so the first ordinary call still loads.
		' With the always-fetch flag on and forceFetch False, each call refetches without clearing
		' the list first.
		If ( Not _alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation Or forceFetch Or _alwaysFetchBenefitTypeCollectionViaEmployeeBenefitsCalculation) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			' Enlisting the collection lets its query run inside the same transaction as this
			' entity, so it sees rows that transaction has written but not yet committed. The
			' ParticipatesInTransaction check keeps the collection from being added twice on
			' repeated fetches.
			If Me.ParticipatesInTransaction AndAlso Not _benefitTypeCollectionViaEmployeeBenefitsCalculation.ParticipatesInTransaction Then
				Me.Transaction.Add(_benefitTypeCollectionViaEmployeeBenefitsCalculation)
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Only rows linked to this employee's StrEmployeeId are read. The alias
			' "EmployeeEntity__" ties the predicate to the employee side of the joined relations,
			' so it has to stay in step with the alias those relations use.
			filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))
			' When forceFetch is False the list is not cleared before the query, so entities
			' already in it, saved or not, stay and the fetched rows are added to them. When
			' forceFetch is True it is cleared first, which is how a forced fetch drops unsaved
			' changes. Example: with 3 unsaved entities in the list, a first call with False keeps
			' the 3, while a call with True discards them.
			_benefitTypeCollectionViaEmployeeBenefitsCalculation.SuppressClearInGetMulti= Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				' A Nothing factory leaves the factory the collection already has. A given factory
				' replaces it for this fetch and every later fetch of this collection.
				_benefitTypeCollectionViaEmployeeBenefitsCalculation.EntityFactoryToUse = entityFactoryToUse
			End If
			_benefitTypeCollectionViaEmployeeBenefitsCalculation.GetMulti(filter, GetRelationsForField("BenefitTypeCollectionViaEmployeeBenefitsCalculation"))
			' The suppress flag is turned back off so that any later GetMulti on this collection,
			' including calls made outside this method, clears the list as usual.
			_benefitTypeCollectionViaEmployeeBenefitsCalculation.SuppressClearInGetMulti=False
			' This is set only after GetMulti returns. If the query throws, the flag keeps its old
			' value and the next call tries again.
			_alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation = True
		End If
		' The same collection instance is returned on every call, so a reference kept by a caller
		' is refilled by later fetches, not replaced.
		Return _benefitTypeCollectionViaEmployeeBenefitsCalculation
	End Function

	''' <summary>Sets the collection parameters for the collection for 'BenefitTypeCollectionViaEmployeeBenefitsCalculation'. These settings will be taken into account
	''' when the property BenefitTypeCollectionViaEmployeeBenefitsCalculation is requested or GetMultiBenefitTypeCollectionViaEmployeeBenefitsCalculation is called.</summary>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Specifies the sort order of the items retrieved.</param>
	Public Overridable Sub SetCollectionParametersBenefitTypeCollectionViaEmployeeBenefitsCalculation(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' set the sort clauses
		_benefitTypeCollectionViaEmployeeBenefitsCalculation.SortClauses=sortClauses
		' This only stores the settings on the collection and fetches nothing. A list already
		' loaded keeps its rows until the next fetch, for example a call to
		' GetMultiBenefitTypeCollectionViaEmployeeBenefitsCalculation(True).
		_benefitTypeCollectionViaEmployeeBenefitsCalculation.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

	''' <summary>Retrieves in a collection of CashAccountEntity entities, which are related to this instance by using a relation of the type 'M:M' using the relation the adapter will use, which is: CustomerAssetSale. After the aggregates are retrieved, they can be read by calling the property: CashAccountCollectionViaCustomerAssetSale</summary> 
	''' <param name="forceFetch">when set to true, it will discard any changes currently in the in-memory collection and refetch it from the database.</param> 
	Public Function GetMultiCashAccountCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean) As CashAccountCollection
		' Passing the collection's own current factory means the overload never swaps the factory,
		' whether that factory is set or Nothing.
		Return GetMultiCashAccountCollectionViaCustomerAssetSale(forceFetch, _cashAccountCollectionViaCustomerAssetSale.EntityFactoryToUse)
	End Function

	''' <summary>Retrieves in a collection of CashAccountEntity entities, which are related to this instance by using a relation of the type 'M:M' using the relation the adapter will use, which is: CustomerAssetSale. After the aggregates are retrieved, they can be read by calling the property: CashAccountCollectionViaCustomerAssetSale</summary> 
	''' <param name="forceFetch">when set to true, it will discard any changes currently in the in-memory collection and refetch it from the database.</param> 
	''' <param name="entityFactoryToUse">Factory to use when instantiating the entity object(s).</param>
	Public Overridable Function GetMultiCashAccountCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
		' This uses the same fetch rule as the benefit-type list. Each related list keeps its own
		' already-fetched and always-fetch flags, so loading one list never marks another as
		' loaded.
		If ( Not _alreadyFetchedCashAccountCollectionViaCustomerAssetSale Or forceFetch Or _alwaysFetchCashAccountCollectionViaCustomerAssetSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaCustomerAssetSale.ParticipatesInTransaction Then
				' Enlisting is needed only once per transaction; later fetches skip it through the
				' check above.
				Me.Transaction.Add(_cashAccountCollectionViaCustomerAssetSale)
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The filter is rebuilt on every fetch, so a changed StrEmployeeId is used by the next
			' fetch. A list already loaded still holds the rows for the old id until it is
			' refetched.
			filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))
			' Not clearing on an unforced fetch keeps entities added in memory before the first
			' load.
			_cashAccountCollectionViaCustomerAssetSale.SuppressClearInGetMulti= Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_cashAccountCollectionViaCustomerAssetSale.EntityFactoryToUse = entityFactoryToUse
			End If
			_cashAccountCollectionViaCustomerAssetSale.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaCustomerAssetSale"))
			_cashAccountCollectionViaCustomerAssetSale.SuppressClearInGetMulti=False
			' Set after a successful GetMulti only, so a failed query is retried on the next call.
			_alreadyFetchedCashAccountCollectionViaCustomerAssetSale = True
		End If
		Return _cashAccountCollectionViaCustomerAssetSale
	End Function

	''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaCustomerAssetSale'. These settings will be taken into account
	''' when the property CashAccountCollectionViaCustomerAssetSale is requested or GetMultiCashAccountCollectionViaCustomerAssetSale is called.</summary>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Specifies the sort order of the items retrieved.</param>
	Public Overridable Sub SetCollectionParametersCashAccountCollectionViaCustomerAssetSale(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' set the sort clauses
		_cashAccountCollectionViaCustomerAssetSale.SortClauses=sortClauses
		' Takes effect at the next fetch of this list only. The other cash-account lists keep
		' their own sort and row limit.
		_cashAccountCollectionViaCustomerAssetSale.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

	''' <summary>Retrieves in a collection of CashAccountEntity entities, which are related to this instance by using a relation of the type 'M:M' using the relation the adapter will use, which is: EmployeeReceiptVoucher. After the aggregates are retrieved, they can be read by calling the property: CashAccountCollectionViaEmployeeReceiptVoucher</summary> 
	''' <param name="forceFetch">when set to true, it will discard any changes currently in the in-memory collection and refetch it from the database.</param> 
	Public Function GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As CashAccountCollection
		' Same as the other one-argument forms: the current factory of this list is reused
		' unchanged.
		Return GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(forceFetch, _cashAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
	End Function

	''' <summary>Retrieves in a collection of CashAccountEntity entities, which are related to this instance by using a relation of the type 'M:M' using the relation the adapter will use, which is: EmployeeReceiptVoucher. After the aggregates are retrieved, they can be read by calling the property: CashAccountCollectionViaEmployeeReceiptVoucher</summary> 
	''' <param name="forceFetch">when set to true, it will discard any changes currently in the in-memory collection and refetch it from the database.</param> 
	''' <param name="entityFactoryToUse">Factory to use when instantiating the entity object(s).</param>
	Public Overridable Function GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
		' The receipt-voucher cash accounts are a separate list from the payment-voucher ones,
		' with separate flags, so one can be loaded while the other is not.
		If ( Not _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher Or forceFetch Or _alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
				' Enlisting keeps this query in this entity's transaction.
				Me.Transaction.Add(_cashAccountCollectionViaEmployeeReceiptVoucher)
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))
			' A forced fetch clears the list first; an unforced one keeps what it holds.
			_cashAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti= Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_cashAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
			End If
			_cashAccountCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaEmployeeReceiptVoucher"))
			_cashAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=False
			' Reached only when the guarded block ran, so during serialization or design mode the
			' list stays marked as not loaded.
			_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = True
		End If
		Return _cashAccountCollectionViaEmployeeReceiptVoucher
	End Function

	''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
	''' when the property CashAccountCollectionViaEmployeeReceiptVoucher is requested or GetMultiCashAccountCollectionViaEmployeeReceiptVoucher is called.</summary>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Specifies the sort order of the items retrieved.</param>
	Public Overridable Sub SetCollectionParametersCashAccountCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' set the sort clauses
		_cashAccountCollectionViaEmployeeReceiptVoucher.SortClauses=sortClauses
		' Only stored here; rows are fetched with these settings on the next load of this list.
		_cashAccountCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

	''' <summary>Retrieves in a collection of CashAccountEntity entities, which are related to this instance by using a relation of the type 'M:M' using the relation the adapter will use, which is: EmployeePaymentVoucher. After the aggregates are retrieved, they can be read by calling the property: CashAccountCollectionViaEmployeePaymentVoucher</summary> 
	''' <param name="forceFetch">when set to true, it will discard any changes currently in the in-memory collection and refetch it from the database.</param> 
	Public Function GetMultiCashAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As CashAccountCollection
		' The factory already set on the collection is passed through, so this call cannot change
		' it.
		Return GetMultiCashAccountCollectionViaEmployeePaymentVoucher(forceFetch, _cashAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
	End Function

	''' <summary>Retrieves in a collection of CashAccountEntity entities, which are related to this instance by using a relation of the type 'M:M' using the relation the adapter will use, which is: EmployeePaymentVoucher. After the aggregates are retrieved, they can be read by calling the property: CashAccountCollectionViaEmployeePaymentVoucher</summary> 
	''' <param name="forceFetch">when set to true, it will discard any changes currently in the in-memory collection and refetch it from the database.</param> 
	''' <param name="entityFactoryToUse">Factory to use when instantiating the entity object(s).</param>
	Public Overridable Function GetMultiCashAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
		' Loads on the first call, when forced, or when always-fetch is set, never while
		' serializing, deserializing or in design mode.
		If ( Not _alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher Or forceFetch Or _alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
				Me.Transaction.Add(_cashAccountCollectionViaEmployeePaymentVoucher)
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))
			' With forceFetch False, in-memory entities are kept and the fetched rows are added to
			' them.
			_cashAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti= Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_cashAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
			End If
			_cashAccountCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaEmployeePaymentVoucher"))
			_cashAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti=False
			' Marked as loaded only after the query has succeeded.
			_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = True
		End If
		Return _cashAccountCollectionViaEmployeePaymentVoucher
	End Function

	''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
	''' when the property CashAccountCollectionViaEmployeePaymentVoucher is requested or GetMultiCashAccountCollectionViaEmployeePaymentVoucher is called.</summary>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Specifies the sort order of the items retrieved.</param>
	Public Overridable Sub SetCollectionParametersCashAccountCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' set the sort clauses
		_cashAccountCollectionViaEmployeePaymentVoucher.SortClauses=sortClauses
		' Stored for the next fetch; an already loaded list is left as it is.
		_cashAccountCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

	''' <summary>Retrieves in a collection of CashAccountEntity entities, which are related to this instance by using a relation of the type 'M:M' using the relation the adapter will use, which is: EmployeeSalaryDetail. After the aggregates are retrieved, they can be read by calling the property: CashAccountCollectionViaEmployeeSalaryDetail</summary> 
	''' <param name="forceFetch">when set to true, it will discard any changes currently in the in-memory collection and refetch it from the database.</param> 
	Public Function GetMultiCashAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As CashAccountCollection
		' The current factory of the salary-detail list is reused unchanged.
		Return GetMultiCashAccountCollectionViaEmployeeSalaryDetail(forceFetch, _cashAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
	End Function

	''' <summary>Retrieves in a collection of CashAccountEntity entities, which are related to this instance by using a relation of the type 'M:M' using the relation the adapter will use, which is: EmployeeSalaryDetail. After the aggregates are retrieved, they can be read by calling the property: CashAccountCollectionViaEmployeeSalaryDetail</summary> 
	''' <param name="forceFetch">when set to true, it will discard any changes currently in the in-memory collection and refetch it from the database.</param> 
	''' <param name="entityFactoryToUse">Factory to use when instantiating the entity object(s).</param>
	Public Overridable Function GetMultiCashAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
		' Salary-detail cash accounts load on their own flags, independent of the voucher and sale
		' lists.
		If ( Not _alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail Or forceFetch Or _alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
				Me.Transaction.Add(_cashAccountCollectionViaEmployeeSalaryDetail)
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Filters on this employee's id at the time of the call.
			filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))
			_cashAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti= Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_cashAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
			End If
			_cashAccountCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaEmployeeSalaryDetail"))
			' Reset so that later GetMulti calls on this collection clear it as usual.
			_cashAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=False
			_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = True
		End If
		Return _cashAccountCollectionViaEmployeeSalaryDetail
	End Function

	''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
	''' when the property CashAccountCollectionViaEmployeeSalaryDetail is requested or GetMultiCashAccountCollectionViaEmployeeSalaryDetail is called.</summary>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Specifies the sort order of the items retrieved.</param>
	Public Overridable Sub SetCollectionParametersCashAccountCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' set the sort clauses
		_cashAccountCollectionViaEmployeeSalaryDetail.SortClauses=sortClauses
		' Stored for the next fetch of this list only.
		_cashAccountCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

	''' <summary>Retrieves in a collection of CashAccountEntity entities, which are related to this instance by using a relation of the type 'M:M' using the relation the adapter will use, which is: CustomerServiceSale. After the aggregates are retrieved, they can be read by calling the property: CashAccountCollectionViaCustomerServiceSale</summary> 
	''' <param name="forceFetch">when set to true, it will discard any changes currently in the in-memory collection and refetch it from the database.</param> 
	Public Function GetMultiCashAccountCollectionViaCustomerServiceSale(ByVal forceFetch As Boolean) As CashAccountCollection
		' The collection's existing factory is passed on, so the factory never changes through
		' this form.
		Return GetMultiCashAccountCollectionViaCustomerServiceSale(forceFetch, _cashAccountCollectionViaCustomerServiceSale.EntityFactoryToUse)
	End Function

	''' <summary>Retrieves in a collection of CashAccountEntity entities, which are related to this instance by using a relation of the type 'M:M' using the relation the adapter will use, which is: CustomerServiceSale. After the aggregates are retrieved, they can be read by calling the property: CashAccountCollectionViaCustomerServiceSale</summary> 
	''' <param name="forceFetch">when set to true, it will discard any changes currently in the in-memory collection and refetch it from the database.</param> 
	''' <param name="entityFactoryToUse">Factory to use when instantiating the entity object(s).</param>
	Public Overridable Function GetMultiCashAccountCollectionViaCustomerServiceSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
		' The service-sale list has its own already-fetched flag, separate from the asset-sale and
		' plain sale lists.
		If ( Not _alreadyFetchedCashAccountCollectionViaCustomerServiceSale Or forceFetch Or _alwaysFetchCashAccountCollectionViaCustomerServiceSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaCustomerServiceSale.ParticipatesInTransaction Then
				Me.Transaction.Add(_cashAccountCollectionViaCustomerServiceSale)
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))
			' On a forced fetch the list is emptied first, discarding unsaved changes in it.
			_cashAccountCollectionViaCustomerServiceSale.SuppressClearInGetMulti= Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_cashAccountCollectionViaCustomerServiceSale.EntityFactoryToUse = entityFactoryToUse
			End If
			_cashAccountCollectionViaCustomerServiceSale.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaCustomerServiceSale"))
			_cashAccountCollectionViaCustomerServiceSale.SuppressClearInGetMulti=False
			' Not reached when the guard above is false, so the loaded state is unchanged then.
			_alreadyFetchedCashAccountCollectionViaCustomerServiceSale = True
		End If
		Return _cashAccountCollectionViaCustomerServiceSale
	End Function

	''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaCustomerServiceSale'. These settings will be taken into account
	''' when the property CashAccountCollectionViaCustomerServiceSale is requested or GetMultiCashAccountCollectionViaCustomerServiceSale is called.</summary>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Specifies the sort order of the items retrieved.</param>
	Public Overridable Sub SetCollectionParametersCashAccountCollectionViaCustomerServiceSale(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' set the sort clauses
		_cashAccountCollectionViaCustomerServiceSale.SortClauses=sortClauses
		' Takes effect only when this list is next fetched.
		_cashAccountCollectionViaCustomerServiceSale.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

	''' <summary>Retrieves in a collection of CashAccountEntity entities, which are related to this instance by using a relation of the type 'M:M' using the relation the adapter will use, which is: CustomerSale. After the aggregates are retrieved, they can be read by calling the property: CashAccountCollectionViaCustomerSale</summary> 
	''' <param name="forceFetch">when set to true, it will discard any changes currently in the in-memory collection and refetch it from the database.</param> 
	Public Function GetMultiCashAccountCollectionViaCustomerSale(ByVal forceFetch As Boolean) As CashAccountCollection
		' Reuses the current factory of the customer-sale list.
		Return GetMultiCashAccountCollectionViaCustomerSale(forceFetch, _cashAccountCollectionViaCustomerSale.EntityFactoryToUse)
	End Function

	''' <summary>Retrieves in a collection of CashAccountEntity entities, which are related to this instance by using a relation of the type 'M:M' using the relation the adapter will use, which is: CustomerSale. After the aggregates are retrieved, they can be read by calling the property: CashAccountCollectionViaCustomerSale</summary> 
	''' <param name="forceFetch">when set to true, it will discard any changes currently in the in-memory collection and refetch it from the database.</param> 
	''' <param name="entityFactoryToUse">Factory to use when instantiating the entity object(s).</param>
	Public Overridable Function GetMultiCashAccountCollectionViaCustomerSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
		' Loads on the first call, on forceFetch, or while always-fetch is set; skipped during
		' serialization, deserialization and design mode.
		If ( Not _alreadyFetchedCashAccountCollectionViaCustomerSale Or forceFetch Or _alwaysFetchCashAccountCollectionViaCustomerSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaCustomerSale.ParticipatesInTransaction Then
				Me.Transaction.Add(_cashAccountCollectionViaCustomerSale)
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))
			' An unforced fetch keeps existing entries and adds the fetched rows to them.
			_cashAccountCollectionViaCustomerSale.SuppressClearInGetMulti= Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_cashAccountCollectionViaCustomerSale.EntityFactoryToUse = entityFactoryToUse
			End If
			_cashAccountCollectionViaCustomerSale.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaCustomerSale"))
			_cashAccountCollectionViaCustomerSale.SuppressClearInGetMulti=False
			' Set only after GetMulti has returned without error.
			_alreadyFetchedCashAccountCollectionViaCustomerSale = True
		End If
		Return _cashAccountCollectionViaCustomerSale
	End Function

	''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaCustomerSale'. These settings will be taken into account
	''' when the property CashAccountCollectionViaCustomerSale is requested or GetMultiCashAccountCollectionViaCustomerSale is called.</summary>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Specifies the sort order of the items retrieved.</param>
	Public Overridable Sub SetCollectionParametersCashAccountCollectionViaCustomerSale(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' set the sort clauses
		_cashAccountCollectionViaCustomerSale.SortClauses=sortClauses
		' Stored for the next fetch of this list only.
		_cashAccountCollectionViaCustomerSale.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

	''' <summary>Retrieves in a collection of CurrencyEntity entities, which are related to this instance by using a relation of the type 'M:M' using the relation the adapter will use, which is: EmployeePaymentVoucher. After the aggregates are retrieved, they can be read by calling the property: CurrencyCollectionViaEmployeePaymentVoucher</summary> 
	''' <param name="forceFetch">when set to true, it will discard any changes currently in the in-memory collection and refetch it from the database.</param> 
	Public Function GetMultiCurrencyCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As CurrencyCollection
		' The current factory of this currency list is passed through unchanged.
		Return GetMultiCurrencyCollectionViaEmployeePaymentVoucher(forceFetch, _currencyCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
	End Function

	''' <summary>Retrieves in a collection of CurrencyEntity entities, which are related to this instance by using a relation of the type 'M:M' using the relation the adapter will use, which is: EmployeePaymentVoucher. After the aggregates are retrieved, they can be read by calling the property: CurrencyCollectionViaEmployeePaymentVoucher</summary> 
	''' <param name="forceFetch">when set to true, it will discard any changes currently in the in-memory collection and refetch it from the database.</param> 
	''' <param name="entityFactoryToUse">Factory to use when instantiating the entity object(s).</param>
	Public Overridable Function GetMultiCurrencyCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
		' The currencies via payment vouchers are a separate list from the cash accounts via the
		' same vouchers. Fetching one never loads or marks the other.
		If ( Not _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher Or forceFetch Or _alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
				Me.Transaction.Add(_currencyCollectionViaEmployeePaymentVoucher)
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))
			' A forced fetch clears this list first; an unforced one keeps its entries.
			_currencyCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti= Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_currencyCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
			End If
			_currencyCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeePaymentVoucher"))
			_currencyCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti=False
			' Set only after a successful query.
			_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = True
		End If
		Return _currencyCollectionViaEmployeePaymentVoucher
	End Function

	''' <summary>Sets the collection parameters for the collection for 'CurrencyCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
	''' when the property CurrencyCollectionViaEmployeePaymentVoucher is requested or GetMultiCurrencyCollectionViaEmployeePaymentVoucher is called.</summary>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Specifies the sort order of the items retrieved.</param>
	Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' set the sort clauses
		_currencyCollectionViaEmployeePaymentVoucher.SortClauses=sortClauses
		' Stored for the next fetch; the rows already loaded are kept until then.
		_currencyCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

	''' <summary>Retrieves in a collection of CurrencyEntity entities, which are related to this instance by using a relation of the type 'M:M' using the relation the adapter will use, which is: EmployeeReceiptVoucher. After the aggregates are retrieved, they can be read by calling the property: CurrencyCollectionViaEmployeeReceiptVoucher</summary> 
	''' <param name="forceFetch">when set to true, it will discard any changes currently in the in-memory collection and refetch it from the database.</param> 
	Public Function GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As CurrencyCollection
		' Reuses this list's existing factory, so the factory is never changed here.
		Return GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(forceFetch, _currencyCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
	End Function

	''' <summary>Retrieves in a collection of CurrencyEntity entities, which are related to this instance by using a relation of the type 'M:M' using the relation the adapter will use, which is: EmployeeReceiptVoucher. After the aggregates are retrieved, they can be read by calling the property: CurrencyCollectionViaEmployeeReceiptVoucher</summary> 
	''' <param name="forceFetch">when set to true, it will discard any changes currently in the in-memory collection and refetch it from the database.</param> 
	''' <param name="entityFactoryToUse">Factory to use when instantiating the entity object(s).</param>
	Public Overridable Function GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
		' This list has its own flags and loads independently of the receipt-voucher cash-account
		' list.
		If ( Not _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher Or forceFetch Or _alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
				Me.Transaction.Add(_currencyCollectionViaEmployeeReceiptVoucher)
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))
			' With forceFetch False, entities already in the list stay and the fetched rows are
			' added.
			_currencyCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti= Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_currencyCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
			End If
			_currencyCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeeReceiptVoucher"))
			_currencyCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=False
			' Marked as loaded only after GetMulti has succeeded.
			_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = True
		End If
		Return _currencyCollectionViaEmployeeReceiptVoucher
	End Function

	''' <summary>Sets the collection parameters for the collection for 'CurrencyCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
	''' when the property CurrencyCollectionViaEmployeeReceiptVoucher is requested or GetMultiCurrencyCollectionViaEmployeeReceiptVoucher is called.</summary>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Specifies the sort order of the items retrieved.</param>
	Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' set the sort clauses
		_currencyCollectionViaEmployeeReceiptVoucher.SortClauses=sortClauses
		' Only stored; applied the next time this list is fetched.
		_currencyCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

	''' <summary>Retrieves in a collection of CurrencyEntity entities, which are related to this instance by using a relation of the type 'M:M' using the relation the adapter will use, which is: EmployeeSalaryDetail. After the aggregates are retrieved, they can be read by calling the property: CurrencyCollectionViaEmployeeSalaryDetail</summary> 
	''' <param name="forceFetch">when set to true, it will discard any changes currently in the in-memory collection and refetch it from the database.</param> 
	Public Function GetMultiCurrencyCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As CurrencyCollection
		' The factory already on this collection is passed on unchanged.
		Return GetMultiCurrencyCollectionViaEmployeeSalaryDetail(forceFetch, _currencyCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
	End Function

	''' <summary>Retrieves in a collection of CurrencyEntity entities, which are related to this instance by using a relation of the type 'M:M' using the relation the adapter will use, which is: EmployeeSalaryDetail. After the aggregates are retrieved, they can be read by calling the property: CurrencyCollectionViaEmployeeSalaryDetail</summary> 
	''' <param name="forceFetch">when set to true, it will discard any changes currently in the in-memory collection and refetch it from the database.</param> 
	''' <param name="entityFactoryToUse">Factory to use when instantiating the entity object(s).</param>
	Public Overridable Function GetMultiCurrencyCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CurrencyCollection
		' Loads on the first call, when forced, or with always-fetch set. No query runs while
		' serializing, deserializing or in design mode.
		If ( Not _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail Or forceFetch Or _alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
				Me.Transaction.Add(_currencyCollectionViaEmployeeSalaryDetail)
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))
			' A forced fetch clears the list first, dropping unsaved changes in it.
			_currencyCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti= Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_currencyCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
			End If
			_currencyCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeeSalaryDetail"))
			_currencyCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=False
			' Set only after the query has returned.
			_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = True
		End If
		Return _currencyCollectionViaEmployeeSalaryDetail
	End Function

	''' <summary>Sets the collection parameters for the collection for 'CurrencyCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
	''' when the property CurrencyCollectionViaEmployeeSalaryDetail is requested or GetMultiCurrencyCollectionViaEmployeeSalaryDetail is called.</summary>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	''' <param name="sortClauses">Specifies the sort order of the items retrieved.</param>
	Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' set the sort clauses
		_currencyCollectionViaEmployeeSalaryDetail.SortClauses=sortClauses
		' Stored for the next fetch of this list only.
		_currencyCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

	''' <summary>Retrieves in a collection of CurrencyEntity entities, which are related to this instance by using a relation of the type 'M:M' using the relation the adapter will use, which is: EmployeeBenefitsCalculation. After the aggregates are retrieved, they can be read by calling the property: CurrencyCollectionViaEmployeeBenefitsCalculation</summary> 
	''' <param name="forceFetch">when set to true, it will discard any changes currently in the in-memory collection and refetch it from the database.</param> 
	Public Function GetMultiCurrencyCollectionViaEmployeeBenefitsCalculation(ByVal forceFetch As Boolean) As CurrencyCollection
		' Passes this list's current factory, so the call keeps the factory already set on the
		' collection.
		Return GetMultiCurrencyCollectionViaEmployeeBenefitsCalculation(forceFetch, _currencyCollectionViaEmployeeBenefitsCalculation.EntityFactoryToUse)
	End Function


#End Region

End Class
End Namespace
