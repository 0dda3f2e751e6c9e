Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	Partial Public MustInherit Class CurrencyEntityBase
		Inherits CommonEntityBase


		''' <summary> Retrieves the related entity collection stored in the property: BankCollectionViaEmployeeReceiptVoucher, using the relations specified by the contained filter. If any of the filter's fields are
		''' null or if the filter is null, the relation is created as it was specified in the code generator project. If filter fields have a value, the
		''' value is used as constant value for the relation.So relation: Customer.CountryPk1 to Currency.StrCurrencyId which target type is EntityCollection(Of Bank) will be changed into
		''' Customer.CountryPk1 = 'abc' to Currency.StrCurrencyId which target type is EntityCollection(Of Bank). This only happens if the filter contains a value for field: CountryPk1.
		''' Otherwise, the relation is added as-is. So, relations can be partially changed (only those field equal-filters which are set are applied in the relations) </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and refetch the collection from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The factory instance (see remarks)</param>
		''' <returns>Collection with the related entities</returns>
		''' <remarks>property will always return a valid reference to a collection object. If retrieved entity collection is empty, it will return the empty collection object.<br/><br/>
		''' If forceFetch is set to true, it also will refetch the collection, even if it was previously fetched. When the passed in filter is null it will always refetch as it then fetches a different set of entities.<br/><br/>
		''' The EntityFactory to use is defined in the project's Architecture.DQE or it could have been defined in the designer at the element or project level. If you want to specify a specific
		''' entity factory, pass in an instance to a concrete factory instance. Only use this feature if you don't work with a designer at all. </remarks>
		Public Overridable Function GetMultiBankCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			' A fetch runs when the collection has not been loaded yet, when the caller forces it,
			' or when the always-fetch flag for this relation is set. Otherwise the cached
			' collection is returned untouched. Nothing is fetched during serialization,
			' deserialization or design mode, even with forceFetch. In that case the
			' already-fetched flag is left as it was, so the first normal call afterwards still
			' loads. The first three terms are plain field reads, so using Or rather than OrElse
			' makes no difference to the result.
			If ((Not _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher) Or forceFetch Or _alwaysFetchBankCollectionViaEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._bankCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					' This enlists the collection in the transaction this entity takes part in, so
					' its query runs inside that same transaction. The ParticipatesInTransaction
					' check keeps the collection from being added to the transaction a second time
					' on later fetches.
					Me.Transaction.Add(Me._bankCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As New PredicateExpression
				' The join is restricted to this currency's id as the entity holds it at call
				' time, so an id changed in memory is the value the query uses. The predicate
				' targets the alias "CurrencyEntity__". The relations returned by
				' GetRelationsForField must join the currency under that same alias, or the filter
				' refers to a table that is not in the query.
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
				' When forceFetch is False, the collection is not cleared before loading. Entities
				' it already holds, including ones the caller added or changed in memory, stay in
				' place and the fetched rows are added to them. When forceFetch is True, the
				' collection is cleared first and those in-memory changes are discarded.
				Me._bankCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				' Passing Nothing keeps whatever factory the collection already has. Any other
				' factory replaces it, and because it is not reset afterwards, it also applies to
				' every later fetch of this collection.
				If (Not entityFactoryToUse Is Nothing) Then
					Me._bankCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The name passed to GetRelationsForField picks the join path from currency to
				' bank. It has to be this collection's own field name so that the rows arrive
				' through the employee receipt voucher relation. Any sort and limit stored earlier
				' through SetCollectionParametersBankCollectionViaEmployeeReceiptVoucher apply to
				' this query.
				Me._bankCollectionViaEmployeeReceiptVoucher.GetMulti(filter, Me.GetRelationsForField("BankCollectionViaEmployeeReceiptVoucher"))
				' This turns normal clearing back on, so a direct GetMulti on this collection
				' elsewhere clears it as usual. If GetMulti above throws, this line and the flag
				' assignment below are skipped. The already-fetched flag then stays unset, so the
				' next call fetches again, and SuppressClearInGetMulti keeps the value set above.
				Me._bankCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
				' This flag is set only after GetMulti returns. Later calls without forceFetch or
				' the always-fetch flag return the collection as loaded now, even if the database
				' has changed since.
				Me._alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = True
			End If
			' This is always the same instance held by this entity, whether or not a fetch ran.
			' References obtained earlier therefore see the contents of any later fetch.
			Return Me._bankCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
		''' when the property BankCollectionViaEmployeeReceiptVoucher is requested or GetMultiBankCollectionViaEmployeeReceiptVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or 0 for all.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval.</param>
		Public Overridable Sub SetCollectionParametersBankCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the collection parameters 
			Me._bankCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
			' Sort and limit are only stored on the collection here; no fetch runs. A collection
			' that is already loaded keeps its contents until the next fetch, which needs
			' forceFetch or the always-fetch flag. For example, with maxNumberOfItemsToReturn at
			' 25 and a sort expression, the next fetch returns at most 25 banks in that order,
			' while 0 returns all of them.
			Me._bankCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entity collection stored in the property: BankCollectionViaPaymentVoucher, using the relations specified by the contained filter. If any of the filter's fields are
		''' null or if the filter is null, the relation is created as it was specified in the code generator project. If filter fields have a value, the
		''' value is used as constant value for the relation.So relation: Customer.CountryPk1 to Currency.StrCurrencyId which target type is EntityCollection(Of Bank) will be changed into
		''' Customer.CountryPk1 = 'abc' to Currency.StrCurrencyId which target type is EntityCollection(Of Bank). This only happens if the filter contains a value for field: CountryPk1.
		''' Otherwise, the relation is added as-is. So, relations can be partially changed (only those field equal-filters which are set are applied in the relations) </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and refetch the collection from the persistent storage.</param>
		''' <returns>Collection with the related entities</returns>
		''' <remarks>property will always return a valid reference to a collection object. If retrieved entity collection is empty, it will return the empty collection object.<br/><br/>
		''' If forceFetch is set to true, it also will refetch the collection, even if it was previously fetched. When the passed in filter is null it will always refetch as it then fetches a different set of entities.<br/><br/>
		''' The EntityFactory to use is defined in the project's Architecture.DQE or it could have been defined in the designer at the element or project level. </remarks>
		Public Function GetMultiBankCollectionViaPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			' This passes the collection's own current factory, so the factory assignment in the
			' two-argument overload leaves the factory unchanged for calls made through here.
			Return GetMultiBankCollectionViaPaymentVoucher(forceFetch, Me._bankCollectionViaPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity collection stored in the property: BankCollectionViaPaymentVoucher, using the relations specified by the contained filter. If any of the filter's fields are
		''' null or if the filter is null, the relation is created as it was specified in the code generator project. If filter fields have a value, the
		''' value is used as constant value for the relation.So relation: Customer.CountryPk1 to Currency.StrCurrencyId which target type is EntityCollection(Of Bank) will be changed into
		''' Customer.CountryPk1 = 'abc' to Currency.StrCurrencyId which target type is EntityCollection(Of Bank). This only happens if the filter contains a value for field: CountryPk1.
		''' Otherwise, the relation is added as-is. So, relations can be partially changed (only those field equal-filters which are set are applied in the relations) </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and refetch the collection from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The factory instance (see remarks)</param>
		''' <returns>Collection with the related entities</returns>
		''' <remarks>property will always return a valid reference to a collection object. If retrieved entity collection is empty, it will return the empty collection object.<br/><br/>
		''' If forceFetch is set to true, it also will refetch the collection, even if it was previously fetched. When the passed in filter is null it will always refetch as it then fetches a different set of entities.<br/><br/>
		''' The EntityFactory to use is defined in the project's Architecture.DQE or it could have been defined in the designer at the element or project level. If you want to specify a specific
		''' entity factory, pass in an instance to a concrete factory instance. Only use this feature if you don't work with a designer at all. </remarks>
		Public Overridable Function GetMultiBankCollectionViaPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			' This uses the same fetch rule as the employee receipt voucher collection, with its
			' own already-fetched and always-fetch flags. Loading one relation never marks any
			' other relation of this currency as loaded.
			If ((Not _alreadyFetchedBankCollectionViaPaymentVoucher) Or forceFetch Or _alwaysFetchBankCollectionViaPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._bankCollectionViaPaymentVoucher.ParticipatesInTransaction Then
					' Enlistment happens only when this entity is in a transaction and the
					' collection is not yet part of it. Without this step, the bank query for this
					' relation would run outside the transaction.
					Me.Transaction.Add(Me._bankCollectionViaPaymentVoucher)
				End If
				Dim filter As New PredicateExpression
				' Filter on this currency's id under the alias "CurrencyEntity__". The relations
				' for BankCollectionViaPaymentVoucher must use the same alias for the currency
				' side.
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
				' Unless forced, the fetched rows are added to what the collection already holds
				' instead of replacing it. This also applies when the always-fetch flag causes a
				' reload.
				Me._bankCollectionViaPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				' A factory passed in here stays on the collection for later fetches. The
				' single-argument overload hands back the current factory, so it does not change
				' it.
				If (Not entityFactoryToUse Is Nothing) Then
					Me._bankCollectionViaPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The field name must be "BankCollectionViaPaymentVoucher" so that the join path
				' matches the collection being filled.
				Me._bankCollectionViaPaymentVoucher.GetMulti(filter, Me.GetRelationsForField("BankCollectionViaPaymentVoucher"))
				' This resets to normal clearing for direct GetMulti calls. It is skipped if
				' GetMulti throws.
				Me._bankCollectionViaPaymentVoucher.SuppressClearInGetMulti = False
				' The flag is reached only after a completed GetMulti, so a failed load is retried
				' on the next call.
				Me._alreadyFetchedBankCollectionViaPaymentVoucher = True
			End If
			' The same collection instance is returned on every call, loaded or not. If the fetch
			' was skipped during serialization or design mode, it holds whatever it held before,
			' possibly nothing.
			Return Me._bankCollectionViaPaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankCollectionViaPaymentVoucher'. These settings will be taken into account
		''' when the property BankCollectionViaPaymentVoucher is requested or GetMultiBankCollectionViaPaymentVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or 0 for all.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval.</param>
		Public Overridable Sub SetCollectionParametersBankCollectionViaPaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the collection parameters 
			Me._bankCollectionViaPaymentVoucher.SortClauses = sortClauses
			' The limit and sort are stored for the next fetch of the payment voucher banks only.
			' The other collections of this currency keep their own settings.
			Me._bankCollectionViaPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entity collection stored in the property: BankAccountCollectionViaEmployeeReceiptVoucher, using the relations specified by the contained filter. If any of the filter's fields are
		''' null or if the filter is null, the relation is created as it was specified in the code generator project. If filter fields have a value, the
		''' value is used as constant value for the relation.So relation: Customer.CountryPk1 to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount) will be changed into
		''' Customer.CountryPk1 = 'abc' to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount). This only happens if the filter contains a value for field: CountryPk1.
		''' Otherwise, the relation is added as-is. So, relations can be partially changed (only those field equal-filters which are set are applied in the relations) </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and refetch the collection from the persistent storage.</param>
		''' <returns>Collection with the related entities</returns>
		''' <remarks>property will always return a valid reference to a collection object. If retrieved entity collection is empty, it will return the empty collection object.<br/><br/>
		''' If forceFetch is set to true, it also will refetch the collection, even if it was previously fetched. When the passed in filter is null it will always refetch as it then fetches a different set of entities.<br/><br/>
		''' The EntityFactory to use is defined in the project's Architecture.DQE or it could have been defined in the designer at the element or project level. </remarks>
		Public Function GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The collection's existing factory is forwarded, so calling this is the same as the
			' two-argument form with an unchanged factory.
			Return GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(forceFetch, Me._bankAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity collection stored in the property: BankAccountCollectionViaEmployeeReceiptVoucher, using the relations specified by the contained filter. If any of the filter's fields are
		''' null or if the filter is null, the relation is created as it was specified in the code generator project. If filter fields have a value, the
		''' value is used as constant value for the relation.So relation: Customer.CountryPk1 to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount) will be changed into
		''' Customer.CountryPk1 = 'abc' to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount). This only happens if the filter contains a value for field: CountryPk1.
		''' Otherwise, the relation is added as-is. So, relations can be partially changed (only those field equal-filters which are set are applied in the relations) </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and refetch the collection from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The factory instance (see remarks)</param>
		''' <returns>Collection with the related entities</returns>
		''' <remarks>property will always return a valid reference to a collection object. If retrieved entity collection is empty, it will return the empty collection object.<br/><br/>
		''' If forceFetch is set to true, it also will refetch the collection, even if it was previously fetched. When the passed in filter is null it will always refetch as it then fetches a different set of entities.<br/><br/>
		''' The EntityFactory to use is defined in the project's Architecture.DQE or it could have been defined in the designer at the element or project level. If you want to specify a specific
		''' entity factory, pass in an instance to a concrete factory instance. Only use this feature if you don't work with a designer at all. </remarks>
		Public Overridable Function GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' A fetch is skipped during serialization, deserialization and design mode. Otherwise
			' it runs if the collection is not yet loaded, if forceFetch is set, or if the
			' always-fetch flag for this relation is set.
			If ((Not _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher) Or forceFetch Or _alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._bankAccountCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					' The bank account collection joins this entity's transaction once. Later
					' fetches find it already participating and skip this step.
					Me.Transaction.Add(Me._bankAccountCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As New PredicateExpression
				' The currency id is read when the filter is built. The alias "CurrencyEntity__"
				' must match the alias the relation set uses for the currency.
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
				' Without forceFetch, existing entries and unsaved changes in the collection
				' survive the load.
				Me._bankAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					' A non-null factory overrides the collection's factory from now on, not just
					' for this fetch.
					Me._bankAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relation name selects the path from currency through employee receipt
				' vouchers to bank accounts. It must equal this collection's field name.
				Me._bankAccountCollectionViaEmployeeReceiptVoucher.GetMulti(filter, Me.GetRelationsForField("BankAccountCollectionViaEmployeeReceiptVoucher"))
				' This line and the flag below do not run if GetMulti throws.
				Me._bankAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
				' From here on, calls without forceFetch and without the always-fetch flag return
				' the cached accounts.
				Me._alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = True
			End If
			' Callers receive the live collection held by this entity, not a copy made by this
			' method.
			Return Me._bankAccountCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
		''' when the property BankAccountCollectionViaEmployeeReceiptVoucher is requested or GetMultiBankAccountCollectionViaEmployeeReceiptVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or 0 for all.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval.</param>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the collection parameters 
			Me._bankAccountCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
			' The stored limit and sort take effect at the next fetch of this collection; the
			' current contents are not re-sorted or trimmed.
			Me._bankAccountCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entity collection stored in the property: BankAccountCollectionViaEmployeePaymentVoucher, using the relations specified by the contained filter. If any of the filter's fields are
		''' null or if the filter is null, the relation is created as it was specified in the code generator project. If filter fields have a value, the
		''' value is used as constant value for the relation.So relation: Customer.CountryPk1 to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount) will be changed into
		''' Customer.CountryPk1 = 'abc' to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount). This only happens if the filter contains a value for field: CountryPk1.
		''' Otherwise, the relation is added as-is. So, relations can be partially changed (only those field equal-filters which are set are applied in the relations) </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and refetch the collection from the persistent storage.</param>
		''' <returns>Collection with the related entities</returns>
		''' <remarks>property will always return a valid reference to a collection object. If retrieved entity collection is empty, it will return the empty collection object.<br/><br/>
		''' If forceFetch is set to true, it also will refetch the collection, even if it was previously fetched. When the passed in filter is null it will always refetch as it then fetches a different set of entities.<br/><br/>
		''' The EntityFactory to use is defined in the project's Architecture.DQE or it could have been defined in the designer at the element or project level. </remarks>
		Public Function GetMultiBankAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The collection's current factory is forwarded unchanged.
			Return GetMultiBankAccountCollectionViaEmployeePaymentVoucher(forceFetch, Me._bankAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity collection stored in the property: BankAccountCollectionViaEmployeePaymentVoucher, using the relations specified by the contained filter. If any of the filter's fields are
		''' null or if the filter is null, the relation is created as it was specified in the code generator project. If filter fields have a value, the
		''' value is used as constant value for the relation.So relation: Customer.CountryPk1 to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount) will be changed into
		''' Customer.CountryPk1 = 'abc' to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount). This only happens if the filter contains a value for field: CountryPk1.
		''' Otherwise, the relation is added as-is. So, relations can be partially changed (only those field equal-filters which are set are applied in the relations) </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and refetch the collection from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The factory instance (see remarks)</param>
		''' <returns>Collection with the related entities</returns>
		''' <remarks>property will always return a valid reference to a collection object. If retrieved entity collection is empty, it will return the empty collection object.<br/><br/>
		''' If forceFetch is set to true, it also will refetch the collection, even if it was previously fetched. When the passed in filter is null it will always refetch as it then fetches a different set of entities.<br/><br/>
		''' The EntityFactory to use is defined in the project's Architecture.DQE or it could have been defined in the designer at the element or project level. If you want to specify a specific
		''' entity factory, pass in an instance to a concrete factory instance. Only use this feature if you don't work with a designer at all. </remarks>
		Public Overridable Function GetMultiBankAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The fetch rule matches the other relations but uses the employee payment voucher
			' flags. The serialization and design-mode checks win over forceFetch.
			If ((Not _alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher) Or forceFetch Or _alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._bankAccountCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					' The collection is enlisted in this entity's transaction only if it is not
					' already in it.
					Me.Transaction.Add(Me._bankAccountCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter As New PredicateExpression
				' This collection is filtered to this currency's id through the alias
				' "CurrencyEntity__", which the relation set must also use.
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
				' When forceFetch is False, fetched accounts are added to the current contents
				' instead of replacing them.
				Me._bankAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					Me._bankAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The field name "BankAccountCollectionViaEmployeePaymentVoucher" selects the join
				' path for this collection.
				Me._bankAccountCollectionViaEmployeePaymentVoucher.GetMulti(filter, Me.GetRelationsForField("BankAccountCollectionViaEmployeePaymentVoucher"))
				Me._bankAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
				' The flag is set only after a completed load.
				Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = True
			End If
			Return Me._bankAccountCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
		''' when the property BankAccountCollectionViaEmployeePaymentVoucher is requested or GetMultiBankAccountCollectionViaEmployeePaymentVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or 0 for all.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval.</param>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the collection parameters 
			Me._bankAccountCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			' This stores the limit (0 for all) and sort for the next fetch of this relation; it
			' does not fetch.
			Me._bankAccountCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entity collection stored in the property: BankAccountCollectionViaEmployeeSalaryDetail, using the relations specified by the contained filter. If any of the filter's fields are
		''' null or if the filter is null, the relation is created as it was specified in the code generator project. If filter fields have a value, the
		''' value is used as constant value for the relation.So relation: Customer.CountryPk1 to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount) will be changed into
		''' Customer.CountryPk1 = 'abc' to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount). This only happens if the filter contains a value for field: CountryPk1.
		''' Otherwise, the relation is added as-is. So, relations can be partially changed (only those field equal-filters which are set are applied in the relations) </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and refetch the collection from the persistent storage.</param>
		''' <returns>Collection with the related entities</returns>
		''' <remarks>property will always return a valid reference to a collection object. If retrieved entity collection is empty, it will return the empty collection object.<br/><br/>
		''' If forceFetch is set to true, it also will refetch the collection, even if it was previously fetched. When the passed in filter is null it will always refetch as it then fetches a different set of entities.<br/><br/>
		''' The EntityFactory to use is defined in the project's Architecture.DQE or it could have been defined in the designer at the element or project level. </remarks>
		Public Function GetMultiBankAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The existing factory is passed through, so the factory stays as it is.
			Return GetMultiBankAccountCollectionViaEmployeeSalaryDetail(forceFetch, Me._bankAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity collection stored in the property: BankAccountCollectionViaEmployeeSalaryDetail, using the relations specified by the contained filter. If any of the filter's fields are
		''' null or if the filter is null, the relation is created as it was specified in the code generator project. If filter fields have a value, the
		''' value is used as constant value for the relation.So relation: Customer.CountryPk1 to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount) will be changed into
		''' Customer.CountryPk1 = 'abc' to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount). This only happens if the filter contains a value for field: CountryPk1.
		''' Otherwise, the relation is added as-is. So, relations can be partially changed (only those field equal-filters which are set are applied in the relations) </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and refetch the collection from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The factory instance (see remarks)</param>
		''' <returns>Collection with the related entities</returns>
		''' <remarks>property will always return a valid reference to a collection object. If retrieved entity collection is empty, it will return the empty collection object.<br/><br/>
		''' If forceFetch is set to true, it also will refetch the collection, even if it was previously fetched. When the passed in filter is null it will always refetch as it then fetches a different set of entities.<br/><br/>
		''' The EntityFactory to use is defined in the project's Architecture.DQE or it could have been defined in the designer at the element or project level. If you want to specify a specific
		''' entity factory, pass in an instance to a concrete factory instance. Only use this feature if you don't work with a designer at all. </remarks>
		Public Overridable Function GetMultiBankAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' During serialization, deserialization or design mode, the salary detail accounts are
			' returned as they stand, with no fetch and no change to the already-fetched flag.
			If ((Not _alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail) Or forceFetch Or _alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._bankAccountCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					' The collection joins the transaction once, so the salary detail query runs
					' inside it.
					Me.Transaction.Add(Me._bankAccountCollectionViaEmployeeSalaryDetail)
				End If
				Dim filter As New PredicateExpression
				' Filter on this currency's id. The alias must match the currency alias in the
				' salary detail relations.
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
				' Unless forced, the load keeps entries already in the collection.
				Me._bankAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					Me._bankAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' The name must match this collection's field so that the salary detail join path
				' is used.
				Me._bankAccountCollectionViaEmployeeSalaryDetail.GetMulti(filter, Me.GetRelationsForField("BankAccountCollectionViaEmployeeSalaryDetail"))
				Me._bankAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
				' Reached only when GetMulti completes, so a failed load leaves the collection
				' marked as not fetched.
				Me._alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = True
			End If
			Return Me._bankAccountCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
		''' when the property BankAccountCollectionViaEmployeeSalaryDetail is requested or GetMultiBankAccountCollectionViaEmployeeSalaryDetail is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or 0 for all.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval.</param>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the collection parameters 
			Me._bankAccountCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
			' The limit and sort are applied at the next fetch of salary detail accounts only.
			Me._bankAccountCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entity collection stored in the property: BankAccountCollectionViaCustomerReceiptVoucher, using the relations specified by the contained filter. If any of the filter's fields are
		''' null or if the filter is null, the relation is created as it was specified in the code generator project. If filter fields have a value, the
		''' value is used as constant value for the relation.So relation: Customer.CountryPk1 to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount) will be changed into
		''' Customer.CountryPk1 = 'abc' to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount). This only happens if the filter contains a value for field: CountryPk1.
		''' Otherwise, the relation is added as-is. So, relations can be partially changed (only those field equal-filters which are set are applied in the relations) </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and refetch the collection from the persistent storage.</param>
		''' <returns>Collection with the related entities</returns>
		''' <remarks>property will always return a valid reference to a collection object. If retrieved entity collection is empty, it will return the empty collection object.<br/><br/>
		''' If forceFetch is set to true, it also will refetch the collection, even if it was previously fetched. When the passed in filter is null it will always refetch as it then fetches a different set of entities.<br/><br/>
		''' The EntityFactory to use is defined in the project's Architecture.DQE or it could have been defined in the designer at the element or project level. </remarks>
		Public Function GetMultiBankAccountCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' This forwards the collection's own factory, so the factory stays unchanged.
			Return GetMultiBankAccountCollectionViaCustomerReceiptVoucher(forceFetch, Me._bankAccountCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity collection stored in the property: BankAccountCollectionViaCustomerReceiptVoucher, using the relations specified by the contained filter. If any of the filter's fields are
		''' null or if the filter is null, the relation is created as it was specified in the code generator project. If filter fields have a value, the
		''' value is used as constant value for the relation.So relation: Customer.CountryPk1 to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount) will be changed into
		''' Customer.CountryPk1 = 'abc' to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount). This only happens if the filter contains a value for field: CountryPk1.
		''' Otherwise, the relation is added as-is. So, relations can be partially changed (only those field equal-filters which are set are applied in the relations) </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and refetch the collection from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The factory instance (see remarks)</param>
		''' <returns>Collection with the related entities</returns>
		''' <remarks>property will always return a valid reference to a collection object. If retrieved entity collection is empty, it will return the empty collection object.<br/><br/>
		''' If forceFetch is set to true, it also will refetch the collection, even if it was previously fetched. When the passed in filter is null it will always refetch as it then fetches a different set of entities.<br/><br/>
		''' The EntityFactory to use is defined in the project's Architecture.DQE or it could have been defined in the designer at the element or project level. If you want to specify a specific
		''' entity factory, pass in an instance to a concrete factory instance. Only use this feature if you don't work with a designer at all. </remarks>
		Public Overridable Function GetMultiBankAccountCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The customer receipt voucher accounts load once, then again only on forceFetch or
			' when the always-fetch flag is set.
			If ((Not _alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher) Or forceFetch Or _alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._bankAccountCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
					' Enlisting here keeps this query in the same transaction as the currency
					' entity.
					Me.Transaction.Add(Me._bankAccountCollectionViaCustomerReceiptVoucher)
				End If
				Dim filter As New PredicateExpression
				' The id value is taken at call time and matched through the alias
				' "CurrencyEntity__".
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
				' Without forceFetch, current contents and in-memory changes are kept.
				Me._bankAccountCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					Me._bankAccountCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The field name selects the customer receipt voucher join path and must stay
				' equal to this collection's name.
				Me._bankAccountCollectionViaCustomerReceiptVoucher.GetMulti(filter, Me.GetRelationsForField("BankAccountCollectionViaCustomerReceiptVoucher"))
				Me._bankAccountCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = False
				' The flag is set only after a completed fetch.
				Me._alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = True
			End If
			Return Me._bankAccountCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaCustomerReceiptVoucher'. These settings will be taken into account
		''' when the property BankAccountCollectionViaCustomerReceiptVoucher is requested or GetMultiBankAccountCollectionViaCustomerReceiptVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or 0 for all.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval.</param>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the collection parameters 
			Me._bankAccountCollectionViaCustomerReceiptVoucher.SortClauses = sortClauses
			' These settings do not reload the collection; they are used at its next fetch.
			Me._bankAccountCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entity collection stored in the property: BankAccountCollectionViaBankDeposit, using the relations specified by the contained filter. If any of the filter's fields are
		''' null or if the filter is null, the relation is created as it was specified in the code generator project. If filter fields have a value, the
		''' value is used as constant value for the relation.So relation: Customer.CountryPk1 to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount) will be changed into
		''' Customer.CountryPk1 = 'abc' to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount). This only happens if the filter contains a value for field: CountryPk1.
		''' Otherwise, the relation is added as-is. So, relations can be partially changed (only those field equal-filters which are set are applied in the relations) </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and refetch the collection from the persistent storage.</param>
		''' <returns>Collection with the related entities</returns>
		''' <remarks>property will always return a valid reference to a collection object. If retrieved entity collection is empty, it will return the empty collection object.<br/><br/>
		''' If forceFetch is set to true, it also will refetch the collection, even if it was previously fetched. When the passed in filter is null it will always refetch as it then fetches a different set of entities.<br/><br/>
		''' The EntityFactory to use is defined in the project's Architecture.DQE or it could have been defined in the designer at the element or project level. </remarks>
		Public Function GetMultiBankAccountCollectionViaBankDeposit(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The factory already on the collection is forwarded.
			Return GetMultiBankAccountCollectionViaBankDeposit(forceFetch, Me._bankAccountCollectionViaBankDeposit.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity collection stored in the property: BankAccountCollectionViaBankDeposit, using the relations specified by the contained filter. If any of the filter's fields are
		''' null or if the filter is null, the relation is created as it was specified in the code generator project. If filter fields have a value, the
		''' value is used as constant value for the relation.So relation: Customer.CountryPk1 to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount) will be changed into
		''' Customer.CountryPk1 = 'abc' to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount). This only happens if the filter contains a value for field: CountryPk1.
		''' Otherwise, the relation is added as-is. So, relations can be partially changed (only those field equal-filters which are set are applied in the relations) </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and refetch the collection from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The factory instance (see remarks)</param>
		''' <returns>Collection with the related entities</returns>
		''' <remarks>property will always return a valid reference to a collection object. If retrieved entity collection is empty, it will return the empty collection object.<br/><br/>
		''' If forceFetch is set to true, it also will refetch the collection, even if it was previously fetched. When the passed in filter is null it will always refetch as it then fetches a different set of entities.<br/><br/>
		''' The EntityFactory to use is defined in the project's Architecture.DQE or it could have been defined in the designer at the element or project level. If you want to specify a specific
		''' entity factory, pass in an instance to a concrete factory instance. Only use this feature if you don't work with a designer at all. </remarks>
		Public Overridable Function GetMultiBankAccountCollectionViaBankDeposit(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The bank deposit accounts follow the same fetch rule, guarded by their own flags.
			If ((Not _alreadyFetchedBankAccountCollectionViaBankDeposit) Or forceFetch Or _alwaysFetchBankAccountCollectionViaBankDeposit) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._bankAccountCollectionViaBankDeposit.ParticipatesInTransaction Then
					' The collection is added to this entity's transaction at most once.
					Me.Transaction.Add(Me._bankAccountCollectionViaBankDeposit)
				End If
				Dim filter As New PredicateExpression
				' The currency id filter uses the alias "CurrencyEntity__" that the bank deposit
				' relations must share.
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
				' A non-forced load adds to the existing contents.
				Me._bankAccountCollectionViaBankDeposit.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					Me._bankAccountCollectionViaBankDeposit.EntityFactoryToUse = entityFactoryToUse
				End If
				' The bank deposit join path is chosen by this exact field name.
				Me._bankAccountCollectionViaBankDeposit.GetMulti(filter, Me.GetRelationsForField("BankAccountCollectionViaBankDeposit"))
				Me._bankAccountCollectionViaBankDeposit.SuppressClearInGetMulti = False
				' A failed GetMulti never reaches this line, so the next call tries again.
				Me._alreadyFetchedBankAccountCollectionViaBankDeposit = True
			End If
			Return Me._bankAccountCollectionViaBankDeposit
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaBankDeposit'. These settings will be taken into account
		''' when the property BankAccountCollectionViaBankDeposit is requested or GetMultiBankAccountCollectionViaBankDeposit is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or 0 for all.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval.</param>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaBankDeposit(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the collection parameters 
			Me._bankAccountCollectionViaBankDeposit.SortClauses = sortClauses
			' The limit and sort are stored for the next bank deposit fetch only.
			Me._bankAccountCollectionViaBankDeposit.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entity collection stored in the property: BankAccountCollectionViaMiscellaneousRevenue, using the relations specified by the contained filter. If any of the filter's fields are
		''' null or if the filter is null, the relation is created as it was specified in the code generator project. If filter fields have a value, the
		''' value is used as constant value for the relation.So relation: Customer.CountryPk1 to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount) will be changed into
		''' Customer.CountryPk1 = 'abc' to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount). This only happens if the filter contains a value for field: CountryPk1.
		''' Otherwise, the relation is added as-is. So, relations can be partially changed (only those field equal-filters which are set are applied in the relations) </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and refetch the collection from the persistent storage.</param>
		''' <returns>Collection with the related entities</returns>
		''' <remarks>property will always return a valid reference to a collection object. If retrieved entity collection is empty, it will return the empty collection object.<br/><br/>
		''' If forceFetch is set to true, it also will refetch the collection, even if it was previously fetched. When the passed in filter is null it will always refetch as it then fetches a different set of entities.<br/><br/>
		''' The EntityFactory to use is defined in the project's Architecture.DQE or it could have been defined in the designer at the element or project level. </remarks>
		Public Function GetMultiBankAccountCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The existing factory is forwarded unchanged.
			Return GetMultiBankAccountCollectionViaMiscellaneousRevenue(forceFetch, Me._bankAccountCollectionViaMiscellaneousRevenue.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity collection stored in the property: BankAccountCollectionViaMiscellaneousRevenue, using the relations specified by the contained filter. If any of the filter's fields are
		''' null or if the filter is null, the relation is created as it was specified in the code generator project. If filter fields have a value, the
		''' value is used as constant value for the relation.So relation: Customer.CountryPk1 to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount) will be changed into
		''' Customer.CountryPk1 = 'abc' to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount). This only happens if the filter contains a value for field: CountryPk1.
		''' Otherwise, the relation is added as-is. So, relations can be partially changed (only those field equal-filters which are set are applied in the relations) </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and refetch the collection from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The factory instance (see remarks)</param>
		''' <returns>Collection with the related entities</returns>
		''' <remarks>property will always return a valid reference to a collection object. If retrieved entity collection is empty, it will return the empty collection object.<br/><br/>
		''' If forceFetch is set to true, it also will refetch the collection, even if it was previously fetched. When the passed in filter is null it will always refetch as it then fetches a different set of entities.<br/><br/>
		''' The EntityFactory to use is defined in the project's Architecture.DQE or it could have been defined in the designer at the element or project level. If you want to specify a specific
		''' entity factory, pass in an instance to a concrete factory instance. Only use this feature if you don't work with a designer at all. </remarks>
		Public Overridable Function GetMultiBankAccountCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The miscellaneous revenue accounts load on first use, on forceFetch, or on every
			' call while the always-fetch flag is set.
			If ((Not _alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue) Or forceFetch Or _alwaysFetchBankAccountCollectionViaMiscellaneousRevenue) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._bankAccountCollectionViaMiscellaneousRevenue.ParticipatesInTransaction Then
					' Enlisting the collection ties its query to the running transaction.
					Me.Transaction.Add(Me._bankAccountCollectionViaMiscellaneousRevenue)
				End If
				Dim filter As New PredicateExpression
				' Filter on this currency's id under the shared alias "CurrencyEntity__".
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
				' Contents are cleared only when forceFetch is True.
				Me._bankAccountCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					Me._bankAccountCollectionViaMiscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
				End If
				' The field name selects the miscellaneous revenue join path.
				Me._bankAccountCollectionViaMiscellaneousRevenue.GetMulti(filter, Me.GetRelationsForField("BankAccountCollectionViaMiscellaneousRevenue"))
				Me._bankAccountCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = False
				' This marks the collection as loaded once GetMulti has completed.
				Me._alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = True
			End If
			Return Me._bankAccountCollectionViaMiscellaneousRevenue
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaMiscellaneousRevenue'. These settings will be taken into account
		''' when the property BankAccountCollectionViaMiscellaneousRevenue is requested or GetMultiBankAccountCollectionViaMiscellaneousRevenue is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or 0 for all.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval.</param>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaMiscellaneousRevenue(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the collection parameters 
			Me._bankAccountCollectionViaMiscellaneousRevenue.SortClauses = sortClauses
			' The limit and sort take effect at the next fetch of this collection.
			Me._bankAccountCollectionViaMiscellaneousRevenue.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entity collection stored in the property: BankAccountCollectionViaBankDepositCash, using the relations specified by the contained filter. If any of the filter's fields are
		''' null or if the filter is null, the relation is created as it was specified in the code generator project. If filter fields have a value, the
		''' value is used as constant value for the relation.So relation: Customer.CountryPk1 to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount) will be changed into
		''' Customer.CountryPk1 = 'abc' to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount). This only happens if the filter contains a value for field: CountryPk1.
		''' Otherwise, the relation is added as-is. So, relations can be partially changed (only those field equal-filters which are set are applied in the relations) </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and refetch the collection from the persistent storage.</param>
		''' <returns>Collection with the related entities</returns>
		''' <remarks>property will always return a valid reference to a collection object. If retrieved entity collection is empty, it will return the empty collection object.<br/><br/>
		''' If forceFetch is set to true, it also will refetch the collection, even if it was previously fetched. When the passed in filter is null it will always refetch as it then fetches a different set of entities.<br/><br/>
		''' The EntityFactory to use is defined in the project's Architecture.DQE or it could have been defined in the designer at the element or project level. </remarks>
		Public Function GetMultiBankAccountCollectionViaBankDepositCash(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The collection's own factory is forwarded.
			Return GetMultiBankAccountCollectionViaBankDepositCash(forceFetch, Me._bankAccountCollectionViaBankDepositCash.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity collection stored in the property: BankAccountCollectionViaBankDepositCash, using the relations specified by the contained filter. If any of the filter's fields are
		''' null or if the filter is null, the relation is created as it was specified in the code generator project. If filter fields have a value, the
		''' value is used as constant value for the relation.So relation: Customer.CountryPk1 to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount) will be changed into
		''' Customer.CountryPk1 = 'abc' to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount). This only happens if the filter contains a value for field: CountryPk1.
		''' Otherwise, the relation is added as-is. So, relations can be partially changed (only those field equal-filters which are set are applied in the relations) </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and refetch the collection from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The factory instance (see remarks)</param>
		''' <returns>Collection with the related entities</returns>
		''' <remarks>property will always return a valid reference to a collection object. If retrieved entity collection is empty, it will return the empty collection object.<br/><br/>
		''' If forceFetch is set to true, it also will refetch the collection, even if it was previously fetched. When the passed in filter is null it will always refetch as it then fetches a different set of entities.<br/><br/>
		''' The EntityFactory to use is defined in the project's Architecture.DQE or it could have been defined in the designer at the element or project level. If you want to specify a specific
		''' entity factory, pass in an instance to a concrete factory instance. Only use this feature if you don't work with a designer at all. </remarks>
		Public Overridable Function GetMultiBankAccountCollectionViaBankDepositCash(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The cash bank deposit accounts are cached after the first load, just as the plain
			' bank deposit relation is. Each relation keeps its own flags and its own collection.
			If ((Not _alreadyFetchedBankAccountCollectionViaBankDepositCash) Or forceFetch Or _alwaysFetchBankAccountCollectionViaBankDepositCash) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._bankAccountCollectionViaBankDepositCash.ParticipatesInTransaction Then
					' The collection is enlisted once in this entity's transaction.
					Me.Transaction.Add(Me._bankAccountCollectionViaBankDepositCash)
				End If
				Dim filter As New PredicateExpression
				' The currency id filter relies on the relations using the alias
				' "CurrencyEntity__".
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
				' Without forceFetch, fetched accounts are added to what is already held.
				Me._bankAccountCollectionViaBankDepositCash.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					Me._bankAccountCollectionViaBankDepositCash.EntityFactoryToUse = entityFactoryToUse
				End If
				' The name "BankAccountCollectionViaBankDepositCash" must match this field so that
				' the cash deposit path is joined.
				Me._bankAccountCollectionViaBankDepositCash.GetMulti(filter, Me.GetRelationsForField("BankAccountCollectionViaBankDepositCash"))
				Me._bankAccountCollectionViaBankDepositCash.SuppressClearInGetMulti = False
				' This is set only after the load completes.
				Me._alreadyFetchedBankAccountCollectionViaBankDepositCash = True
			End If
			Return Me._bankAccountCollectionViaBankDepositCash
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaBankDepositCash'. These settings will be taken into account
		''' when the property BankAccountCollectionViaBankDepositCash is requested or GetMultiBankAccountCollectionViaBankDepositCash is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or 0 for all.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval.</param>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaBankDepositCash(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the collection parameters 
			Me._bankAccountCollectionViaBankDepositCash.SortClauses = sortClauses
			' This stores the sort and limit for the next cash deposit fetch without running a
			' query.
			Me._bankAccountCollectionViaBankDepositCash.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entity collection stored in the property: BankAccountCollectionViaCustomerPaymentVoucher, using the relations specified by the contained filter. If any of the filter's fields are
		''' null or if the filter is null, the relation is created as it was specified in the code generator project. If filter fields have a value, the
		''' value is used as constant value for the relation.So relation: Customer.CountryPk1 to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount) will be changed into
		''' Customer.CountryPk1 = 'abc' to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount). This only happens if the filter contains a value for field: CountryPk1.
		''' Otherwise, the relation is added as-is. So, relations can be partially changed (only those field equal-filters which are set are applied in the relations) </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and refetch the collection from the persistent storage.</param>
		''' <returns>Collection with the related entities</returns>
		''' <remarks>property will always return a valid reference to a collection object. If retrieved entity collection is empty, it will return the empty collection object.<br/><br/>
		''' If forceFetch is set to true, it also will refetch the collection, even if it was previously fetched. When the passed in filter is null it will always refetch as it then fetches a different set of entities.<br/><br/>
		''' The EntityFactory to use is defined in the project's Architecture.DQE or it could have been defined in the designer at the element or project level. </remarks>
		Public Function GetMultiBankAccountCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The factory already on the collection is forwarded.
			Return GetMultiBankAccountCollectionViaCustomerPaymentVoucher(forceFetch, Me._bankAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves the related entity collection stored in the property: BankAccountCollectionViaCustomerPaymentVoucher, using the relations specified by the contained filter. If any of the filter's fields are
		''' null or if the filter is null, the relation is created as it was specified in the code generator project. If filter fields have a value, the
		''' value is used as constant value for the relation.So relation: Customer.CountryPk1 to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount) will be changed into
		''' Customer.CountryPk1 = 'abc' to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount). This only happens if the filter contains a value for field: CountryPk1.
		''' Otherwise, the relation is added as-is. So, relations can be partially changed (only those field equal-filters which are set are applied in the relations) </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and refetch the collection from the persistent storage.</param>
		''' <param name="entityFactoryToUse">The factory instance (see remarks)</param>
		''' <returns>Collection with the related entities</returns>
		''' <remarks>property will always return a valid reference to a collection object. If retrieved entity collection is empty, it will return the empty collection object.<br/><br/>
		''' If forceFetch is set to true, it also will refetch the collection, even if it was previously fetched. When the passed in filter is null it will always refetch as it then fetches a different set of entities.<br/><br/>
		''' The EntityFactory to use is defined in the project's Architecture.DQE or it could have been defined in the designer at the element or project level. If you want to specify a specific
		''' entity factory, pass in an instance to a concrete factory instance. Only use this feature if you don't work with a designer at all. </remarks>
		Public Overridable Function GetMultiBankAccountCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The customer payment voucher accounts load once unless forced or unless the
			' always-fetch flag is set. They are never fetched while serializing, deserializing or
			' in design mode.
			If ((Not _alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher) Or forceFetch Or _alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._bankAccountCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
					' The collection joins the transaction once so that its query runs inside it.
					Me.Transaction.Add(Me._bankAccountCollectionViaCustomerPaymentVoucher)
				End If
				Dim filter As New PredicateExpression
				' Filter on this currency's id, matched through the alias "CurrencyEntity__".
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, Me.StrCurrencyId, "CurrencyEntity__"))
				' When forceFetch is False, in-memory changes in the collection are kept.
				Me._bankAccountCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (Not entityFactoryToUse Is Nothing) Then
					Me._bankAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The field name chooses the customer payment voucher join path.
				Me._bankAccountCollectionViaCustomerPaymentVoucher.GetMulti(filter, Me.GetRelationsForField("BankAccountCollectionViaCustomerPaymentVoucher"))
				Me._bankAccountCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
				' The flag is set only after a completed GetMulti.
				Me._alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = True
			End If
			Return Me._bankAccountCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaCustomerPaymentVoucher'. These settings will be taken into account
		''' when the property BankAccountCollectionViaCustomerPaymentVoucher is requested or GetMultiBankAccountCollectionViaCustomerPaymentVoucher is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or 0 for all.</param>
		''' <param name="sortClauses">The order by specifications for the sorting of the resultset upon retrieval.</param>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' set the collection parameters 
			Me._bankAccountCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
			' The limit and sort are used at the next fetch of this collection only.
			Me._bankAccountCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves the related entity collection stored in the property: BankAccountCollectionViaMiscellaneousPayment, using the relations specified by the contained filter. If any of the filter's fields are
		''' null or if the filter is null, the relation is created as it was specified in the code generator project. If filter fields have a value, the
		''' value is used as constant value for the relation.So relation: Customer.CountryPk1 to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount) will be changed into
		''' Customer.CountryPk1 = 'abc' to Currency.StrCurrencyId which target type is EntityCollection(Of BankAccount). This only happens if the filter contains a value for field: CountryPk1.
		''' Otherwise, the relation is added as-is. So, relations can be partially changed (only those field equal-filters which are set are applied in the relations) </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the collection and refetch the collection from the persistent storage.</param>
		''' <returns>Collection with the related entities</returns>
		''' <remarks>property will always return a valid reference to a collection object. If retrieved entity collection is empty, it will return the empty collection object.<br/><br/>
		''' If forceFetch is set to true, it also will refetch the collection, even if it was previously fetched. When the passed in filter is null it will always refetch as it then fetches a different set of entities.<br/><br/>
		''' The EntityFactory to use is defined in the project's Architecture.DQE or it could have been defined in the designer at the element or project level. </remarks>
		Public Function GetMultiBankAccountCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' This forwards the miscellaneous payment collection's current factory, so the
			' two-argument form keeps it unchanged.
			Return GetMultiBankAccountCollectionViaMiscellaneousPayment(forceFetch, Me._bankAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

	End Class
End Namespace
