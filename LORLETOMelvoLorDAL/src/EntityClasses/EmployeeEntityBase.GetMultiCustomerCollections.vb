Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Namespace EntityClasses
Partial Public MustInherit Class EmployeeEntityBase
	Inherits CommonEntityBase

#Region "Related Multiplicity collections  (1:n)"

    ''' <summary> Return a DAO collection with all the related entities of type 'CurrencyEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CurrencyCollectionViaEmployeeBenefitsCalculation'.</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in this object and will refetch the collection from the persistent storage</param>
	''' <param name="entityFactoryToUse">The factory instance to use when creating the entities.</param>
	''' <returns>A collection with all the related entities of type 'CurrencyEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CurrencyCollectionViaEmployeeBenefitsCalculation'</returns>
	Public Overridable Function GetMultiCurrencyCollectionViaEmployeeBenefitsCalculation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		' The load runs only when the collection was never loaded, when the caller forces it, or
		' when the always-fetch flag for this navigator is set. Otherwise the cached collection is
		' returned untouched. No query runs while the entity is being serialized, deserialized or
		' used in design mode. In that case the already-fetched flag stays False, so the next
		' ordinary call does the load.
		If ((Not _alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation) Or forceFetch Or _alwaysFetchCurrencyCollectionViaEmployeeBenefitsCalculation) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			' The collection is enlisted in this entity's transaction before querying, so the read
			' uses that transaction's connection and sees rows written earlier in it.
			If Me.ParticipatesInTransaction Then
				' The check keeps the collection from being added to the transaction a second time
				' when it is fetched again.
				If Not _currencyCollectionViaEmployeeBenefitsCalculation.ParticipatesInTransaction Then
					Transaction.Add(_currencyCollectionViaEmployeeBenefitsCalculation)
				End If
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Restricts the rows to this employee by its StrEmployeeId. The alias
			' "EmployeeEntity__" names the employee side of the join path, so it has to match the
			' alias the relations passed to GetMulti give the employee, or the predicate points at
			' an entity outside the query.
			filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))
			' When not forcing, the collection is not cleared first and the fetched rows are added
			' to what it already holds. When forcing, it is cleared, which discards unsaved
			' changes in the loaded items.
			_currencyCollectionViaEmployeeBenefitsCalculation.SuppressClearInGetMulti = Not forceFetch
			' A Nothing factory leaves the collection's current factory in place.
			If entityFactoryToUse IsNot Nothing Then
				_currencyCollectionViaEmployeeBenefitsCalculation.EntityFactoryToUse = entityFactoryToUse
			End If
			' The sort clauses and item limit set through
			' SetCollectionParametersCurrencyCollectionViaEmployeeBenefitsCalculation are read
			' from the collection by this call.
			_currencyCollectionViaEmployeeBenefitsCalculation.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeeBenefitsCalculation"))
			' Reset so that later GetMulti calls made directly on the collection clear it as
			' usual, instead of inheriting the suppression set for this call.
			_currencyCollectionViaEmployeeBenefitsCalculation.SuppressClearInGetMulti=False
			' Set only after GetMulti returns. If the fetch throws, the flag stays False and the
			' next call tries again.
			_alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation = True
		End If
		' The same collection instance is returned on every call, so all callers share it and see
		' the effects of later refetches.
		Return _currencyCollectionViaEmployeeBenefitsCalculation
	End Function

	''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaEmployeeBenefitsCalculation'. These settings will be taken into account
	''' when the property CurrencyCollectionViaEmployeeBenefitsCalculation is requested or GetMultiCurrencyCollectionViaEmployeeBenefitsCalculation is called.</summary>
	Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeeBenefitsCalculation(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' set the sort clauses and other collection parameters on the referenced collection
		_currencyCollectionViaEmployeeBenefitsCalculation.SortClauses=sortClauses
		' These values take effect only on the next fetch. An already loaded collection is not
		' reloaded or trimmed, so they show only before the first load, with forceFetch, or with
		' the always-fetch flag set. A limit of 0 means no limit.
		_currencyCollectionViaEmployeeBenefitsCalculation.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

    ''' <summary> Return a DAO collection with all the related entities of type 'CurrencyEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CurrencyCollectionViaEmployeeAddition'. </summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in this object and will refetch the collection from the persistent storage</param>
	''' <returns>A collection with all the related entities of type 'CurrencyEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CurrencyCollectionViaEmployeeAddition'</returns>
	Public Function GetMultiCurrencyCollectionViaEmployeeAddition(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		' Passes the collection's own current factory, so the two-argument overload keeps the
		' factory unchanged.
		Return GetMultiCurrencyCollectionViaEmployeeAddition(forceFetch, _currencyCollectionViaEmployeeAddition.EntityFactoryToUse)
	End Function


    ''' <summary> Return a DAO collection with all the related entities of type 'CurrencyEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CurrencyCollectionViaEmployeeAddition'.</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in this object and will refetch the collection from the persistent storage</param>
	''' <param name="entityFactoryToUse">The factory instance to use when creating the entities.</param>
	''' <returns>A collection with all the related entities of type 'CurrencyEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CurrencyCollectionViaEmployeeAddition'</returns>
	Public Overridable Function GetMultiCurrencyCollectionViaEmployeeAddition(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		' Same rule as the other navigators: load once, again on force or always-fetch, and never
		' while serializing, deserializing or in design mode. If the load is skipped, the flag
		' stays False.
		If ((Not _alreadyFetchedCurrencyCollectionViaEmployeeAddition) Or forceFetch Or _alwaysFetchCurrencyCollectionViaEmployeeAddition) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction Then
				' Enlists only once, so a repeated fetch inside the same transaction does not add
				' the collection twice.
				If Not _currencyCollectionViaEmployeeAddition.ParticipatesInTransaction Then
					Transaction.Add(_currencyCollectionViaEmployeeAddition)
				End If
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Filters on this employee's StrEmployeeId. The alias must match the employee alias in
			' the relations for "CurrencyCollectionViaEmployeeAddition".
			filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))
			' Without forceFetch, fetched rows are added to the current contents. With it, the
			' collection is cleared first.
			_currencyCollectionViaEmployeeAddition.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_currencyCollectionViaEmployeeAddition.EntityFactoryToUse = entityFactoryToUse
			End If
			_currencyCollectionViaEmployeeAddition.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeeAddition"))
			' Restores the default so direct GetMulti calls on this collection clear it again.
			_currencyCollectionViaEmployeeAddition.SuppressClearInGetMulti=False
			' Reached only if GetMulti did not throw, so a failed load is retried on the next
			' call.
			_alreadyFetchedCurrencyCollectionViaEmployeeAddition = True
		End If
		Return _currencyCollectionViaEmployeeAddition
	End Function

	''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaEmployeeAddition'. These settings will be taken into account
	''' when the property CurrencyCollectionViaEmployeeAddition is requested or GetMultiCurrencyCollectionViaEmployeeAddition is called.</summary>
	Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeeAddition(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' set the sort clauses and other collection parameters on the referenced collection
		_currencyCollectionViaEmployeeAddition.SortClauses=sortClauses
		' Applies to the next fetch only; the loaded contents are not changed here.
		_currencyCollectionViaEmployeeAddition.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

    ''' <summary> Return a DAO collection with all the related entities of type 'CurrencyEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CurrencyCollectionViaEmployeeDeduction'. </summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in this object and will refetch the collection from the persistent storage</param>
	''' <returns>A collection with all the related entities of type 'CurrencyEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CurrencyCollectionViaEmployeeDeduction'</returns>
	Public Function GetMultiCurrencyCollectionViaEmployeeDeduction(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		' Reuses the collection's current factory, so the factory stays as it is.
		Return GetMultiCurrencyCollectionViaEmployeeDeduction(forceFetch, _currencyCollectionViaEmployeeDeduction.EntityFactoryToUse)
	End Function


    ''' <summary> Return a DAO collection with all the related entities of type 'CurrencyEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CurrencyCollectionViaEmployeeDeduction'.</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in this object and will refetch the collection from the persistent storage</param>
	''' <param name="entityFactoryToUse">The factory instance to use when creating the entities.</param>
	''' <returns>A collection with all the related entities of type 'CurrencyEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CurrencyCollectionViaEmployeeDeduction'</returns>
	Public Overridable Function GetMultiCurrencyCollectionViaEmployeeDeduction(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
		' Loads when not yet fetched, when forced, or when always-fetch is set, and never during
		' serialization or in design mode.
		If ((Not _alreadyFetchedCurrencyCollectionViaEmployeeDeduction) Or forceFetch Or _alwaysFetchCurrencyCollectionViaEmployeeDeduction) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction Then
				If Not _currencyCollectionViaEmployeeDeduction.ParticipatesInTransaction Then
					' Joins the collection to this entity's transaction so the fetch reads within
					' it.
					Transaction.Add(_currencyCollectionViaEmployeeDeduction)
				End If
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Filters by this employee's StrEmployeeId. The alias ties the predicate to the
			' employee in the relations passed below.
			filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))
			' Not forcing keeps the current items and adds the fetched rows. Forcing clears the
			' collection first and drops unsaved changes.
			_currencyCollectionViaEmployeeDeduction.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_currencyCollectionViaEmployeeDeduction.EntityFactoryToUse = entityFactoryToUse
			End If
			_currencyCollectionViaEmployeeDeduction.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeeDeduction"))
			' Turns suppression off again so it does not carry over to later direct fetches.
			_currencyCollectionViaEmployeeDeduction.SuppressClearInGetMulti=False
			' Marks the collection loaded only after a successful fetch.
			_alreadyFetchedCurrencyCollectionViaEmployeeDeduction = True
		End If
		Return _currencyCollectionViaEmployeeDeduction
	End Function

	''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaEmployeeDeduction'. These settings will be taken into account
	''' when the property CurrencyCollectionViaEmployeeDeduction is requested or GetMultiCurrencyCollectionViaEmployeeDeduction is called.</summary>
	Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeeDeduction(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' set the sort clauses and other collection parameters on the referenced collection
		_currencyCollectionViaEmployeeDeduction.SortClauses=sortClauses
		' Takes effect on the next fetch, not on items already loaded.
		_currencyCollectionViaEmployeeDeduction.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

    ''' <summary> Return a DAO collection with all the related entities of type 'CustomerEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CustomerCollectionViaCustomerSale'.</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in this object and will refetch the collection from the persistent storage</param>
	''' <returns>A collection with all the related entities of type 'CustomerEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CustomerCollectionViaCustomerSale'</returns>
	Public Function GetMultiCustomerCollectionViaCustomerSale(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
		' Hands on the collection's current factory, which the overload then reassigns unchanged.
		Return GetMultiCustomerCollectionViaCustomerSale(forceFetch, _customerCollectionViaCustomerSale.EntityFactoryToUse)
	End Function


    ''' <summary> Return a DAO collection with all the related entities of type 'CustomerEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CustomerCollectionViaCustomerSale'.</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in this object and will refetch the collection from the persistent storage</param>
	''' <param name="entityFactoryToUse">The factory instance to use when creating the entities.</param>
	''' <returns>A collection with all the related entities of type 'CustomerEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CustomerCollectionViaCustomerSale'</returns>
	Public Overridable Function GetMultiCustomerCollectionViaCustomerSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
		' Loads under the same rule as the other navigators. A call during serialization,
		' deserialization or design mode returns the collection without loading it and without
		' marking it loaded.
		If ((Not _alreadyFetchedCustomerCollectionViaCustomerSale) Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction Then
				If Not _customerCollectionViaCustomerSale.ParticipatesInTransaction Then
					Transaction.Add(_customerCollectionViaCustomerSale)
				End If
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			' Filters on this employee's StrEmployeeId under the alias the relations for
			' "CustomerCollectionViaCustomerSale" must also use for the employee.
			filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))
			' Clear is skipped unless forced, so a plain refetch merges into the current contents.
			_customerCollectionViaCustomerSale.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_customerCollectionViaCustomerSale.EntityFactoryToUse = entityFactoryToUse
			End If
			_customerCollectionViaCustomerSale.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerSale"))
			' Restored so later GetMulti calls made directly on this collection clear it first.
			_customerCollectionViaCustomerSale.SuppressClearInGetMulti=False
			_alreadyFetchedCustomerCollectionViaCustomerSale = True
		End If
		Return _customerCollectionViaCustomerSale
	End Function

	''' <summary> Sets the collection parameters for the collection for 'CustomerCollectionViaCustomerSale'. These settings will be taken into account
	''' when the property CustomerCollectionViaCustomerSale is requested or GetMultiCustomerCollectionViaCustomerSale is called.</summary>
	Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerSale(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' set the sort clauses and other collection parameters on the referenced collection
		_customerCollectionViaCustomerSale.SortClauses=sortClauses
		' Used by the next fetch; the current contents stay as loaded.
		_customerCollectionViaCustomerSale.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

    ''' <summary> Return a DAO collection with all the related entities of type 'CustomerEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CustomerCollectionViaCustomerQuotation'.</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in this object and will refetch the collection from the persistent storage</param>
	''' <returns>A collection with all the related entities of type 'CustomerEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CustomerCollectionViaCustomerQuotation'</returns>
	Public Function GetMultiCustomerCollectionViaCustomerQuotation(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
		Return GetMultiCustomerCollectionViaCustomerQuotation(forceFetch, _customerCollectionViaCustomerQuotation.EntityFactoryToUse)
	End Function


    ''' <summary> Return a DAO collection with all the related entities of type 'CustomerEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CustomerCollectionViaCustomerQuotation'.</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in this object and will refetch the collection from the persistent storage</param>
	''' <param name="entityFactoryToUse">The factory instance to use when creating the entities.</param>
	''' <returns>A collection with all the related entities of type 'CustomerEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CustomerCollectionViaCustomerQuotation'</returns>
	Public Overridable Function GetMultiCustomerCollectionViaCustomerQuotation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
		' Loads once, or again on force or always-fetch, and not during serialization or in design
		' mode.
		If ((Not _alreadyFetchedCustomerCollectionViaCustomerQuotation) Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerQuotation) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction Then
				If Not _customerCollectionViaCustomerQuotation.ParticipatesInTransaction Then
					Transaction.Add(_customerCollectionViaCustomerQuotation)
				End If
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The alias has to match the employee alias in the relations for
			' "CustomerCollectionViaCustomerQuotation".
			filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))
			' Forcing clears the collection before the fetch; otherwise fetched rows are added to
			' what it holds.
			_customerCollectionViaCustomerQuotation.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_customerCollectionViaCustomerQuotation.EntityFactoryToUse = entityFactoryToUse
			End If
			_customerCollectionViaCustomerQuotation.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerQuotation"))
			_customerCollectionViaCustomerQuotation.SuppressClearInGetMulti=False
			' Left False if GetMulti throws, so the load is retried.
			_alreadyFetchedCustomerCollectionViaCustomerQuotation = True
		End If
		Return _customerCollectionViaCustomerQuotation
	End Function

	''' <summary> Sets the collection parameters for the collection for 'CustomerCollectionViaCustomerQuotation'. These settings will be taken into account
	''' when the property CustomerCollectionViaCustomerQuotation is requested or GetMultiCustomerCollectionViaCustomerQuotation is called.</summary>
	Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerQuotation(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' set the sort clauses and other collection parameters on the referenced collection
		_customerCollectionViaCustomerQuotation.SortClauses=sortClauses
		' Not applied to an already loaded collection until it is fetched again.
		_customerCollectionViaCustomerQuotation.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

    ''' <summary> Return a DAO collection with all the related entities of type 'CustomerEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CustomerCollectionViaCustomerServiceSale'.</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in this object and will refetch the collection from the persistent storage</param>
	''' <returns>A collection with all the related entities of type 'CustomerEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CustomerCollectionViaCustomerServiceSale'</returns>
	Public Function GetMultiCustomerCollectionViaCustomerServiceSale(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
		Return GetMultiCustomerCollectionViaCustomerServiceSale(forceFetch, _customerCollectionViaCustomerServiceSale.EntityFactoryToUse)
	End Function


    ''' <summary> Return a DAO collection with all the related entities of type 'CustomerEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CustomerCollectionViaCustomerServiceSale'.</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in this object and will refetch the collection from the persistent storage</param>
	''' <param name="entityFactoryToUse">The factory instance to use when creating the entities.</param>
	''' <returns>A collection with all the related entities of type 'CustomerEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CustomerCollectionViaCustomerServiceSale'</returns>
	Public Overridable Function GetMultiCustomerCollectionViaCustomerServiceSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
		' The same load-once rule holds. Skipped loads leave the flag False.
		If ((Not _alreadyFetchedCustomerCollectionViaCustomerServiceSale) Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerServiceSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction Then
				If Not _customerCollectionViaCustomerServiceSale.ParticipatesInTransaction Then
					Transaction.Add(_customerCollectionViaCustomerServiceSale)
				End If
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The alias has to match the employee alias in the relations for
			' "CustomerCollectionViaCustomerServiceSale".
			filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))
			' A forced fetch clears the collection first and discards unsaved changes in its
			' items.
			_customerCollectionViaCustomerServiceSale.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_customerCollectionViaCustomerServiceSale.EntityFactoryToUse = entityFactoryToUse
			End If
			_customerCollectionViaCustomerServiceSale.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerServiceSale"))
			' Restores the default clearing behaviour of the collection.
			_customerCollectionViaCustomerServiceSale.SuppressClearInGetMulti=False
			_alreadyFetchedCustomerCollectionViaCustomerServiceSale = True
		End If
		Return _customerCollectionViaCustomerServiceSale
	End Function

	''' <summary> Sets the collection parameters for the collection for 'CustomerCollectionViaCustomerServiceSale'. These settings will be taken into account
	''' when the property CustomerCollectionViaCustomerServiceSale is requested or GetMultiCustomerCollectionViaCustomerServiceSale is called.</summary>
	Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerServiceSale(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' set the sort clauses and other collection parameters on the referenced collection
		_customerCollectionViaCustomerServiceSale.SortClauses=sortClauses
		' Affects the next fetch only.
		_customerCollectionViaCustomerServiceSale.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

    ''' <summary> Return a DAO collection with all the related entities of type 'CustomerEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CustomerCollectionViaCustomerAssetSale'.</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in this object and will refetch the collection from the persistent storage</param>
	''' <returns>A collection with all the related entities of type 'CustomerEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CustomerCollectionViaCustomerAssetSale'</returns>
	Public Function GetMultiCustomerCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
		Return GetMultiCustomerCollectionViaCustomerAssetSale(forceFetch, _customerCollectionViaCustomerAssetSale.EntityFactoryToUse)
	End Function


    ''' <summary> Return a DAO collection with all the related entities of type 'CustomerEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CustomerCollectionViaCustomerAssetSale'.</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in this object and will refetch the collection from the persistent storage</param>
	''' <param name="entityFactoryToUse">The factory instance to use when creating the entities.</param>
	''' <returns>A collection with all the related entities of type 'CustomerEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'CustomerCollectionViaCustomerAssetSale'</returns>
	Public Overridable Function GetMultiCustomerCollectionViaCustomerAssetSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
		' The same load-once rule holds, and no query runs while serializing, deserializing or in
		' design mode.
		If ((Not _alreadyFetchedCustomerCollectionViaCustomerAssetSale) Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerAssetSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction Then
				If Not _customerCollectionViaCustomerAssetSale.ParticipatesInTransaction Then
					Transaction.Add(_customerCollectionViaCustomerAssetSale)
				End If
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The alias has to match the employee alias in the relations for
			' "CustomerCollectionViaCustomerAssetSale".
			filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))
			' Without forceFetch, fetched rows are added to the existing items.
			_customerCollectionViaCustomerAssetSale.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_customerCollectionViaCustomerAssetSale.EntityFactoryToUse = entityFactoryToUse
			End If
			_customerCollectionViaCustomerAssetSale.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerAssetSale"))
			_customerCollectionViaCustomerAssetSale.SuppressClearInGetMulti=False
			' Set only after a fetch that did not throw.
			_alreadyFetchedCustomerCollectionViaCustomerAssetSale = True
		End If
		Return _customerCollectionViaCustomerAssetSale
	End Function

	''' <summary> Sets the collection parameters for the collection for 'CustomerCollectionViaCustomerAssetSale'. These settings will be taken into account
	''' when the property CustomerCollectionViaCustomerAssetSale is requested or GetMultiCustomerCollectionViaCustomerAssetSale is called.</summary>
	Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerAssetSale(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' set the sort clauses and other collection parameters on the referenced collection
		_customerCollectionViaCustomerAssetSale.SortClauses=sortClauses
		' Takes effect when the collection is next fetched.
		_customerCollectionViaCustomerAssetSale.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

    ''' <summary> Return a DAO collection with all the related entities of type 'EmployeeAdditionTypeEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'EmployeeAdditionTypeCollectionViaEmployeeAddition'.</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in this object and will refetch the collection from the persistent storage</param>
	''' <returns>A collection with all the related entities of type 'EmployeeAdditionTypeEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'EmployeeAdditionTypeCollectionViaEmployeeAddition'</returns>
	Public Function GetMultiEmployeeAdditionTypeCollectionViaEmployeeAddition(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionTypeCollection
		Return GetMultiEmployeeAdditionTypeCollectionViaEmployeeAddition(forceFetch, _employeeAdditionTypeCollectionViaEmployeeAddition.EntityFactoryToUse)
	End Function


    ''' <summary> Return a DAO collection with all the related entities of type 'EmployeeAdditionTypeEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'EmployeeAdditionTypeCollectionViaEmployeeAddition'.</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in this object and will refetch the collection from the persistent storage</param>
	''' <param name="entityFactoryToUse">The factory instance to use when creating the entities.</param>
	''' <returns>A collection with all the related entities of type 'EmployeeAdditionTypeEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'EmployeeAdditionTypeCollectionViaEmployeeAddition'</returns>
	Public Overridable Function GetMultiEmployeeAdditionTypeCollectionViaEmployeeAddition(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionTypeCollection
		' The same load-once rule holds. The result is cached in the collection until a forced or
		' always-fetch reload.
		If ((Not _alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition) Or forceFetch Or _alwaysFetchEmployeeAdditionTypeCollectionViaEmployeeAddition) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction Then
				If Not _employeeAdditionTypeCollectionViaEmployeeAddition.ParticipatesInTransaction Then
					Transaction.Add(_employeeAdditionTypeCollectionViaEmployeeAddition)
				End If
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The alias has to match the employee alias in the relations for
			' "EmployeeAdditionTypeCollectionViaEmployeeAddition".
			filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))
			' A forced fetch replaces the contents; otherwise the rows are added to them.
			_employeeAdditionTypeCollectionViaEmployeeAddition.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_employeeAdditionTypeCollectionViaEmployeeAddition.EntityFactoryToUse = entityFactoryToUse
			End If
			_employeeAdditionTypeCollectionViaEmployeeAddition.GetMulti(filter, GetRelationsForField("EmployeeAdditionTypeCollectionViaEmployeeAddition"))
			' Suppression is turned off again for later direct fetches.
			_employeeAdditionTypeCollectionViaEmployeeAddition.SuppressClearInGetMulti=False
			_alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition = True
		End If
		Return _employeeAdditionTypeCollectionViaEmployeeAddition
	End Function

	''' <summary> Sets the collection parameters for the collection for 'EmployeeAdditionTypeCollectionViaEmployeeAddition'. These settings will be taken into account
	''' when the property EmployeeAdditionTypeCollectionViaEmployeeAddition is requested or GetMultiEmployeeAdditionTypeCollectionViaEmployeeAddition is called.</summary>
	Public Overridable Sub SetCollectionParametersEmployeeAdditionTypeCollectionViaEmployeeAddition(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' set the sort clauses and other collection parameters on the referenced collection
		_employeeAdditionTypeCollectionViaEmployeeAddition.SortClauses=sortClauses
		' Not applied to already loaded items until the next fetch.
		_employeeAdditionTypeCollectionViaEmployeeAddition.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

    ''' <summary> Return a DAO collection with all the related entities of type 'EmployeeDeductionTypeEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'EmployeeDeductionTypeCollectionViaEmployeeDeduction'.</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in this object and will refetch the collection from the persistent storage</param>
	''' <returns>A collection with all the related entities of type 'EmployeeDeductionTypeEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'EmployeeDeductionTypeCollectionViaEmployeeDeduction'</returns>
	Public Function GetMultiEmployeeDeductionTypeCollectionViaEmployeeDeduction(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionTypeCollection
		Return GetMultiEmployeeDeductionTypeCollectionViaEmployeeDeduction(forceFetch, _employeeDeductionTypeCollectionViaEmployeeDeduction.EntityFactoryToUse)
	End Function


    ''' <summary> Return a DAO collection with all the related entities of type 'EmployeeDeductionTypeEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'EmployeeDeductionTypeCollectionViaEmployeeDeduction'.</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in this object and will refetch the collection from the persistent storage</param>
	''' <param name="entityFactoryToUse">The factory instance to use when creating the entities.</param>
	''' <returns>A collection with all the related entities of type 'EmployeeDeductionTypeEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'EmployeeDeductionTypeCollectionViaEmployeeDeduction'</returns>
	Public Overridable Function GetMultiEmployeeDeductionTypeCollectionViaEmployeeDeduction(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionTypeCollection
		' The same load-once rule holds, and no query runs while serializing, deserializing or in
		' design mode.
		If ((Not _alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction) Or forceFetch Or _alwaysFetchEmployeeDeductionTypeCollectionViaEmployeeDeduction) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction Then
				If Not _employeeDeductionTypeCollectionViaEmployeeDeduction.ParticipatesInTransaction Then
					Transaction.Add(_employeeDeductionTypeCollectionViaEmployeeDeduction)
				End If
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The alias has to match the employee alias in the relations for
			' "EmployeeDeductionTypeCollectionViaEmployeeDeduction".
			filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))
			' The collection is cleared first only when forced.
			_employeeDeductionTypeCollectionViaEmployeeDeduction.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_employeeDeductionTypeCollectionViaEmployeeDeduction.EntityFactoryToUse = entityFactoryToUse
			End If
			_employeeDeductionTypeCollectionViaEmployeeDeduction.GetMulti(filter, GetRelationsForField("EmployeeDeductionTypeCollectionViaEmployeeDeduction"))
			_employeeDeductionTypeCollectionViaEmployeeDeduction.SuppressClearInGetMulti=False
			' Marks the collection loaded only after a fetch that did not throw.
			_alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction = True
		End If
		Return _employeeDeductionTypeCollectionViaEmployeeDeduction
	End Function

	''' <summary> Sets the collection parameters for the collection for 'EmployeeDeductionTypeCollectionViaEmployeeDeduction'. These settings will be taken into account
	''' when the property EmployeeDeductionTypeCollectionViaEmployeeDeduction is requested or GetMultiEmployeeDeductionTypeCollectionViaEmployeeDeduction is called.</summary>
	Public Overridable Sub SetCollectionParametersEmployeeDeductionTypeCollectionViaEmployeeDeduction(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' set the sort clauses and other collection parameters on the referenced collection
		_employeeDeductionTypeCollectionViaEmployeeDeduction.SortClauses=sortClauses
		' Used by the next fetch only.
		_employeeDeductionTypeCollectionViaEmployeeDeduction.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

    ''' <summary> Return a DAO collection with all the related entities of type 'EmployeePurposeEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'EmployeePurposeCollectionViaEmployeePaymentVoucher'.</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in this object and will refetch the collection from the persistent storage</param>
	''' <returns>A collection with all the related entities of type 'EmployeePurposeEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'EmployeePurposeCollectionViaEmployeePaymentVoucher'</returns>
	Public Function GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
		Return GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(forceFetch, _employeePurposeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
	End Function


    ''' <summary> Return a DAO collection with all the related entities of type 'EmployeePurposeEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'EmployeePurposeCollectionViaEmployeePaymentVoucher'.</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in this object and will refetch the collection from the persistent storage</param>
	''' <param name="entityFactoryToUse">The factory instance to use when creating the entities.</param>
	''' <returns>A collection with all the related entities of type 'EmployeePurposeEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'EmployeePurposeCollectionViaEmployeePaymentVoucher'</returns>
	Public Overridable Function GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
		' The same load-once rule holds. A skipped load leaves the flag False, so the next call
		' loads.
		If ((Not _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher) Or forceFetch Or _alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction Then
				If Not _employeePurposeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					Transaction.Add(_employeePurposeCollectionViaEmployeePaymentVoucher)
				End If
			End If
			Dim filter As IPredicateExpression = New PredicateExpression()
			' The alias has to match the employee alias in the relations for
			' "EmployeePurposeCollectionViaEmployeePaymentVoucher".
			filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, Me.StrEmployeeId, "EmployeeEntity__"))
			' Without forceFetch, fetched rows are added to the current items instead of replacing
			' them.
			_employeePurposeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_employeePurposeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
			End If
			_employeePurposeCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("EmployeePurposeCollectionViaEmployeePaymentVoucher"))
			' Restores normal clearing for later direct fetches on this collection.
			_employeePurposeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti=False
			_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = True
		End If
		Return _employeePurposeCollectionViaEmployeePaymentVoucher
	End Function

	''' <summary> Sets the collection parameters for the collection for 'EmployeePurposeCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
	''' when the property EmployeePurposeCollectionViaEmployeePaymentVoucher is requested or GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher is called.</summary>
	Public Overridable Sub SetCollectionParametersEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' set the sort clauses and other collection parameters on the referenced collection
		_employeePurposeCollectionViaEmployeePaymentVoucher.SortClauses=sortClauses
		' Takes effect on the next fetch; loaded items are left as they are.
		_employeePurposeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

    ''' <summary> Return a DAO collection with all the related entities of type 'EmployeePurposeEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'EmployeePurposeCollectionViaEmployeeReceiptVoucher'. </summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related data in this object and will refetch the collection from the persistent storage</param>
	''' <returns>A collection with all the related entities of type 'EmployeePurposeEntity' which are related to this entity (1:n) by the relation corresponding to the navigator property 'EmployeePurposeCollectionViaEmployeeReceiptVoucher'</returns>
	Public Function GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
		' Passes the collection's current factory so the two-argument overload keeps it unchanged.
		Return GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(forceFetch, _employeePurposeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
	End Function


#End Region

End Class
End Namespace
