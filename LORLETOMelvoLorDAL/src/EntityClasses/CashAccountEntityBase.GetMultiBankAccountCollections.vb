Namespace EntityClasses
	Partial Public MustInherit Class CashAccountEntityBase
		Inherits CommonEntityBase

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type 'n:m'. This method will execute a fetch of the related entities if no live entities are found in the graph, otherwise it won't return any entities, even if these were also available. It can be used to refresh related entities. </summary>
		''' <param name="forceFetch">if true, it will discard the entities currently available in the graph and will refetch them from the persistent storage.</param>
		''' <param name="entityFactoryToUse">the factory to use to create the an entity collection of which the entities are of the type as produced by the factory, if an entity collection is constructed during the fetch process.</param>
		''' <returns>Filled collection with entities found in the persistent storage or lying around in memory.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' A fetch runs when the list was never loaded, when the caller forces it, or when the
			' always-fetch flag is on. Even then it is skipped while the entity is being
			' serialized, deserialized or used in a designer. In that case the collection is
			' returned as it stands, which may be empty.
			If ((Not _alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail) OrElse forceFetch OrElse _alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				' Enlisting the collection makes the fetch run inside the entity's transaction, on
				' its connection. The check keeps the collection from being added to the
				' transaction twice.
				If Me.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankAccountCollectionViaEmployeeSalaryDetail)
				End If
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				' Only bank accounts linked to this cash account's StrCashAccountId are wanted.
				' The predicate names the cash-account side by the alias "CashAccountEntity__", so
				' the relations passed to GetMulti must use the same alias for the filter to
				' apply.
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))

				' A fetch that is not forced does not clear the collection first, so entities
				' already in memory stay and the fetched rows are added to them. A forced fetch
				' clears first and leaves only what the database returns.
				_bankAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=Not forceFetch
				' A null factory leaves the collection's current factory in place.
				If (entityFactoryToUse IsNot Nothing) Then
					_bankAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relations for this field name supply the n:m join from the cash account to
				' the bank accounts. The sort clauses and row limit last set through
				' SetCollectionParametersBankAccountCollectionViaEmployeeSalaryDetail apply to
				' this query.
				_bankAccountCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaEmployeeSalaryDetail"))
				' This is reset right after the fetch so that later GetMulti calls on this shared
				' collection, from any caller, clear it as usual. The suppression is meant for
				' this one fetch only.
				_bankAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=False
				' The flag is set only after GetMulti returns, so a fetch that throws leaves it
				' unset and the next call tries again.
				_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = True
			End If
			' Every call returns the same collection instance, so a reference a caller keeps also
			' shows later refetches and clears.
			Return _bankAccountCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
		''' when the property BankAccountCollectionViaEmployeeSalaryDetail is requested or GetMultiBankAccountCollectionViaEmployeeSalaryDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' These values are stored on the collection and used only by the next fetch. A list
			' that is already loaded is not reloaded, so a new order or limit shows only after a
			' forced fetch or with the always-fetch flag on.
			_bankAccountCollectionViaEmployeeSalaryDetail.SortClauses=sortClauses
			_bankAccountCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type 'n:m'. This method will execute a fetch of the related entities if no live entities are found in the graph, otherwise it won't return any entities, even if these were also available. It can be used to refresh related entities. </summary>
		''' <param name="forceFetch">if true, it will discard the entities currently available in the graph and will refetch them from the persistent storage.</param>
		''' <returns>Filled collection with entities found in the persistent storage or lying around in memory.</returns>
		Public Function GetMultiBankAccountCollectionViaBankDepositCash(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Passing the collection's own factory keeps the factory unchanged on a refetch.
			Return GetMultiBankAccountCollectionViaBankDepositCash(forceFetch, _bankAccountCollectionViaBankDepositCash.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type 'n:m'. This method will execute a fetch of the related entities if no live entities are found in the graph, otherwise it won't return any entities, even if these were also available. It can be used to refresh related entities. </summary>
		''' <param name="forceFetch">if true, it will discard the entities currently available in the graph and will refetch them from the persistent storage.</param>
		''' <param name="entityFactoryToUse">the factory to use to create the an entity collection of which the entities are of the type as produced by the factory, if an entity collection is constructed during the fetch process.</param>
		''' <returns>Filled collection with entities found in the persistent storage or lying around in memory.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaBankDepositCash(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' This uses the same fetch rule as the salary-detail list: it loads once, reloads when
			' forced or when always-fetch is on, and skips loading during serialization,
			' deserialization and design mode.
			If ((Not _alreadyFetchedBankAccountCollectionViaBankDepositCash) OrElse forceFetch OrElse _alwaysFetchBankAccountCollectionViaBankDepositCash) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaBankDepositCash.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankAccountCollectionViaBankDepositCash)
				End If
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				' The cash-account side is filtered under the alias "CashAccountEntity__", which
				' the relations for "BankAccountCollectionViaBankDepositCash" must also use.
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))

				' An unforced fetch merges into the entities already held, and a forced one
				' replaces them.
				_bankAccountCollectionViaBankDepositCash.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_bankAccountCollectionViaBankDepositCash.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankAccountCollectionViaBankDepositCash.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaBankDepositCash"))
				' Clearing is restored at once so other GetMulti calls on this collection are not
				' affected.
				_bankAccountCollectionViaBankDepositCash.SuppressClearInGetMulti=False
				_alreadyFetchedBankAccountCollectionViaBankDepositCash = True
			End If
			Return _bankAccountCollectionViaBankDepositCash
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaBankDepositCash'. These settings will be taken into account
		''' when the property BankAccountCollectionViaBankDepositCash is requested or GetMultiBankAccountCollectionViaBankDepositCash is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaBankDepositCash(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' The sort and limit take effect at the next fetch only, not on a list that is already
			' loaded.
			_bankAccountCollectionViaBankDepositCash.SortClauses=sortClauses
			_bankAccountCollectionViaBankDepositCash.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type 'n:m'. This method will execute a fetch of the related entities if no live entities are found in the graph, otherwise it won't return any entities, even if these were also available. It can be used to refresh related entities. </summary>
		''' <param name="forceFetch">if true, it will discard the entities currently available in the graph and will refetch them from the persistent storage.</param>
		''' <returns>Filled collection with entities found in the persistent storage or lying around in memory.</returns>
		Public Function GetMultiBankAccountCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The collection's current factory is passed on, so the factory stays as it is.
			Return GetMultiBankAccountCollectionViaMiscellaneousPayment(forceFetch, _bankAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type 'n:m'. This method will execute a fetch of the related entities if no live entities are found in the graph, otherwise it won't return any entities, even if these were also available. It can be used to refresh related entities. </summary>
		''' <param name="forceFetch">if true, it will discard the entities currently available in the graph and will refetch them from the persistent storage.</param>
		''' <param name="entityFactoryToUse">the factory to use to create the an entity collection of which the entities are of the type as produced by the factory, if an entity collection is constructed during the fetch process.</param>
		''' <returns>Filled collection with entities found in the persistent storage or lying around in memory.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' A fetch happens when the list is not yet loaded, is forced, or always-fetch is set.
			' Nothing is loaded during serialization, deserialization or design mode.
			If ((Not _alreadyFetchedBankAccountCollectionViaMiscellaneousPayment) OrElse forceFetch OrElse _alwaysFetchBankAccountCollectionViaMiscellaneousPayment) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankAccountCollectionViaMiscellaneousPayment)
				End If
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))

				' When not forced, the fetched rows are added to those already present instead of
				' replacing them.
				_bankAccountCollectionViaMiscellaneousPayment.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_bankAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankAccountCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaMiscellaneousPayment"))
				' This is restored so the no-clear behaviour covers only this fetch.
				_bankAccountCollectionViaMiscellaneousPayment.SuppressClearInGetMulti=False
				' The flag is reached only when GetMulti succeeds, so a failed fetch is retried on
				' the next call.
				_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = True
			End If
			Return _bankAccountCollectionViaMiscellaneousPayment
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaMiscellaneousPayment'. These settings will be taken into account
		''' when the property BankAccountCollectionViaMiscellaneousPayment is requested or GetMultiBankAccountCollectionViaMiscellaneousPayment is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' The new order and limit are used only when this list is next fetched.
			_bankAccountCollectionViaMiscellaneousPayment.SortClauses=sortClauses
			_bankAccountCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type 'n:m'. This method will execute a fetch of the related entities if no live entities are found in the graph, otherwise it won't return any entities, even if these were also available. It can be used to refresh related entities. </summary>
		''' <param name="forceFetch">if true, it will discard the entities currently available in the graph and will refetch them from the persistent storage.</param>
		''' <returns>Filled collection with entities found in the persistent storage or lying around in memory.</returns>
		Public Function GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The existing factory is reused, so calling this overload does not change it.
			Return GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(forceFetch, _bankAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type 'n:m'. This method will execute a fetch of the related entities if no live entities are found in the graph, otherwise it won't return any entities, even if these were also available. It can be used to refresh related entities. </summary>
		''' <param name="forceFetch">if true, it will discard the entities currently available in the graph and will refetch them from the persistent storage.</param>
		''' <param name="entityFactoryToUse">the factory to use to create the an entity collection of which the entities are of the type as produced by the factory, if an entity collection is constructed during the fetch process.</param>
		''' <returns>Filled collection with entities found in the persistent storage or lying around in memory.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The same guard as the other lists applies: load once unless forced or always-fetch
			' is set, and never during serialization, deserialization or design mode.
			If ((Not _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher) OrElse forceFetch OrElse _alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankAccountCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))

				' A forced fetch starts from an empty collection, and otherwise results are merged
				' with what is held.
				_bankAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_bankAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankAccountCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaEmployeeReceiptVoucher"))
				' This is restored so later loads of this shared collection clear it again.
				_bankAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = True
			End If
			Return _bankAccountCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
		''' when the property BankAccountCollectionViaEmployeeReceiptVoucher is requested or GetMultiBankAccountCollectionViaEmployeeReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' These settings are held for the next fetch and do not re-query a list that is
			' already loaded.
			_bankAccountCollectionViaEmployeeReceiptVoucher.SortClauses=sortClauses
			_bankAccountCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type 'n:m'. This method will execute a fetch of the related entities if no live entities are found in the graph, otherwise it won't return any entities, even if these were also available. It can be used to refresh related entities. </summary>
		''' <param name="forceFetch">if true, it will discard the entities currently available in the graph and will refetch them from the persistent storage.</param>
		''' <returns>Filled collection with entities found in the persistent storage or lying around in memory.</returns>
		Public Function GetMultiBankAccountCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The collection keeps the factory it already has.
			Return GetMultiBankAccountCollectionViaMiscellaneousRevenue(forceFetch, _bankAccountCollectionViaMiscellaneousRevenue.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type 'n:m'. This method will execute a fetch of the related entities if no live entities are found in the graph, otherwise it won't return any entities, even if these were also available. It can be used to refresh related entities. </summary>
		''' <param name="forceFetch">if true, it will discard the entities currently available in the graph and will refetch them from the persistent storage.</param>
		''' <param name="entityFactoryToUse">the factory to use to create the an entity collection of which the entities are of the type as produced by the factory, if an entity collection is constructed during the fetch process.</param>
		''' <returns>Filled collection with entities found in the persistent storage or lying around in memory.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' A load happens when the list is not yet loaded, is forced, or always-fetch is set.
			' It never happens while the entity is serializing, deserializing or in design mode.
			If ((Not _alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue) OrElse forceFetch OrElse _alwaysFetchBankAccountCollectionViaMiscellaneousRevenue) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaMiscellaneousRevenue.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankAccountCollectionViaMiscellaneousRevenue)
				End If
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))

				' Without forceFetch, fetched rows join those already present rather than
				' replacing them.
				_bankAccountCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_bankAccountCollectionViaMiscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankAccountCollectionViaMiscellaneousRevenue.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaMiscellaneousRevenue"))
				' This puts clearing back so only this fetch skips it.
				_bankAccountCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti=False
				_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = True
			End If
			Return _bankAccountCollectionViaMiscellaneousRevenue
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaMiscellaneousRevenue'. These settings will be taken into account
		''' when the property BankAccountCollectionViaMiscellaneousRevenue is requested or GetMultiBankAccountCollectionViaMiscellaneousRevenue is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaMiscellaneousRevenue(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' This takes effect on the next fetch of this list only.
			_bankAccountCollectionViaMiscellaneousRevenue.SortClauses=sortClauses
			_bankAccountCollectionViaMiscellaneousRevenue.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type 'n:m'. This method will execute a fetch of the related entities if no live entities are found in the graph, otherwise it won't return any entities, even if these were also available. It can be used to refresh related entities. </summary>
		''' <param name="forceFetch">if true, it will discard the entities currently available in the graph and will refetch them from the persistent storage.</param>
		''' <returns>Filled collection with entities found in the persistent storage or lying around in memory.</returns>
		Public Function GetMultiBankAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Passing the current factory means the factory setting is left alone.
			Return GetMultiBankAccountCollectionViaEmployeePaymentVoucher(forceFetch, _bankAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type 'n:m'. This method will execute a fetch of the related entities if no live entities are found in the graph, otherwise it won't return any entities, even if these were also available. It can be used to refresh related entities. </summary>
		''' <param name="forceFetch">if true, it will discard the entities currently available in the graph and will refetch them from the persistent storage.</param>
		''' <param name="entityFactoryToUse">the factory to use to create the an entity collection of which the entities are of the type as produced by the factory, if an entity collection is constructed during the fetch process.</param>
		''' <returns>Filled collection with entities found in the persistent storage or lying around in memory.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The same load guard as the other lists applies, and the existing collection is
			' returned unchanged when no load happens.
			If ((Not _alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher) OrElse forceFetch OrElse _alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankAccountCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))

				' Existing entities are kept on an unforced fetch and dropped on a forced one.
				_bankAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_bankAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankAccountCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaEmployeePaymentVoucher"))
				' This is restored so the merge applies to this fetch alone.
				_bankAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = True
			End If
			Return _bankAccountCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
		''' when the property BankAccountCollectionViaEmployeePaymentVoucher is requested or GetMultiBankAccountCollectionViaEmployeePaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' An already loaded list keeps its old order and size until it is fetched again.
			_bankAccountCollectionViaEmployeePaymentVoucher.SortClauses=sortClauses
			_bankAccountCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type 'n:m'. This method will execute a fetch of the related entities if no live entities are found in the graph, otherwise it won't return any entities, even if these were also available. It can be used to refresh related entities. </summary>
		''' <param name="forceFetch">if true, it will discard the entities currently available in the graph and will refetch them from the persistent storage.</param>
		''' <returns>Filled collection with entities found in the persistent storage or lying around in memory.</returns>
		Public Function GetMultiBankAccountCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The collection's own factory is reused, so nothing about entity creation changes.
			Return GetMultiBankAccountCollectionViaVendorReceiptVoucher(forceFetch, _bankAccountCollectionViaVendorReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type 'n:m'. This method will execute a fetch of the related entities if no live entities are found in the graph, otherwise it won't return any entities, even if these were also available. It can be used to refresh related entities. </summary>
		''' <param name="forceFetch">if true, it will discard the entities currently available in the graph and will refetch them from the persistent storage.</param>
		''' <param name="entityFactoryToUse">the factory to use to create the an entity collection of which the entities are of the type as produced by the factory, if an entity collection is constructed during the fetch process.</param>
		''' <returns>Filled collection with entities found in the persistent storage or lying around in memory.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' A load happens only when the list is not yet loaded, forced, or set to always fetch,
			' and outside serialization, deserialization and design mode.
			If ((Not _alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher) OrElse forceFetch OrElse _alwaysFetchBankAccountCollectionViaVendorReceiptVoucher) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaVendorReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankAccountCollectionViaVendorReceiptVoucher)
				End If
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))

				' Without forcing, results are merged into the entities already held.
				_bankAccountCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_bankAccountCollectionViaVendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankAccountCollectionViaVendorReceiptVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaVendorReceiptVoucher"))
				' This restores normal clearing for later fetches on this collection.
				_bankAccountCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = True
			End If
			Return _bankAccountCollectionViaVendorReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaVendorReceiptVoucher'. These settings will be taken into account
		''' when the property BankAccountCollectionViaVendorReceiptVoucher is requested or GetMultiBankAccountCollectionViaVendorReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaVendorReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' These settings are applied at the next fetch, not to rows already loaded.
			_bankAccountCollectionViaVendorReceiptVoucher.SortClauses=sortClauses
			_bankAccountCollectionViaVendorReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type 'n:m'. This method will execute a fetch of the related entities if no live entities are found in the graph, otherwise it won't return any entities, even if these were also available. It can be used to refresh related entities. </summary>
		''' <param name="forceFetch">if true, it will discard the entities currently available in the graph and will refetch them from the persistent storage.</param>
		''' <returns>Filled collection with entities found in the persistent storage or lying around in memory.</returns>
		Public Function GetMultiBankAccountCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The current factory is handed on, so it stays unchanged.
			Return GetMultiBankAccountCollectionViaCustomerReceiptVoucher(forceFetch, _bankAccountCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type 'n:m'. This method will execute a fetch of the related entities if no live entities are found in the graph, otherwise it won't return any entities, even if these were also available. It can be used to refresh related entities. </summary>
		''' <param name="forceFetch">if true, it will discard the entities currently available in the graph and will refetch them from the persistent storage.</param>
		''' <param name="entityFactoryToUse">the factory to use to create the an entity collection of which the entities are of the type as produced by the factory, if an entity collection is constructed during the fetch process.</param>
		''' <returns>Filled collection with entities found in the persistent storage or lying around in memory.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' This follows the same guard as the other lists, and the list is returned as it is
			' when the guard fails.
			If ((Not _alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher) OrElse forceFetch OrElse _alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankAccountCollectionViaCustomerReceiptVoucher)
				End If
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))

				' A forced fetch replaces the contents, and an unforced one adds to them.
				_bankAccountCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_bankAccountCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankAccountCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaCustomerReceiptVoucher"))
				' This is reset so that only this fetch keeps the old entities.
				_bankAccountCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = True
			End If
			Return _bankAccountCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaCustomerReceiptVoucher'. These settings will be taken into account
		''' when the property BankAccountCollectionViaCustomerReceiptVoucher is requested or GetMultiBankAccountCollectionViaCustomerReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' These are only used when this list is next fetched.
			_bankAccountCollectionViaCustomerReceiptVoucher.SortClauses=sortClauses
			_bankAccountCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type 'n:m'. This method will execute a fetch of the related entities if no live entities are found in the graph, otherwise it won't return any entities, even if these were also available. It can be used to refresh related entities. </summary>
		''' <param name="forceFetch">if true, it will discard the entities currently available in the graph and will refetch them from the persistent storage.</param>
		''' <returns>Filled collection with entities found in the persistent storage or lying around in memory.</returns>
		Public Function GetMultiBankAccountCollectionViaWithdrawal(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Reusing the collection's factory leaves it unchanged.
			Return GetMultiBankAccountCollectionViaWithdrawal(forceFetch, _bankAccountCollectionViaWithdrawal.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type 'n:m'. This method will execute a fetch of the related entities if no live entities are found in the graph, otherwise it won't return any entities, even if these were also available. It can be used to refresh related entities. </summary>
		''' <param name="forceFetch">if true, it will discard the entities currently available in the graph and will refetch them from the persistent storage.</param>
		''' <param name="entityFactoryToUse">the factory to use to create the an entity collection of which the entities are of the type as produced by the factory, if an entity collection is constructed during the fetch process.</param>
		''' <returns>Filled collection with entities found in the persistent storage or lying around in memory.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaWithdrawal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' This loads on first use, on force, or with always-fetch, and never while
			' serializing, deserializing or in design mode.
			If ((Not _alreadyFetchedBankAccountCollectionViaWithdrawal) OrElse forceFetch OrElse _alwaysFetchBankAccountCollectionViaWithdrawal) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaWithdrawal.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankAccountCollectionViaWithdrawal)
				End If
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))

				' The previous contents are kept unless the fetch is forced.
				_bankAccountCollectionViaWithdrawal.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_bankAccountCollectionViaWithdrawal.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankAccountCollectionViaWithdrawal.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaWithdrawal"))
				' This restores clearing so later fetches start empty again.
				_bankAccountCollectionViaWithdrawal.SuppressClearInGetMulti=False
				_alreadyFetchedBankAccountCollectionViaWithdrawal = True
			End If
			Return _bankAccountCollectionViaWithdrawal
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaWithdrawal'. These settings will be taken into account
		''' when the property BankAccountCollectionViaWithdrawal is requested or GetMultiBankAccountCollectionViaWithdrawal is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaWithdrawal(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' A list that is already loaded keeps its old order and size until it is refetched.
			_bankAccountCollectionViaWithdrawal.SortClauses=sortClauses
			_bankAccountCollectionViaWithdrawal.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type 'n:m'. This method will execute a fetch of the related entities if no live entities are found in the graph, otherwise it won't return any entities, even if these were also available. It can be used to refresh related entities. </summary>
		''' <param name="forceFetch">if true, it will discard the entities currently available in the graph and will refetch them from the persistent storage.</param>
		''' <returns>Filled collection with entities found in the persistent storage or lying around in memory.</returns>
		Public Function GetMultiBankAccountCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The factory already on the collection is passed through, so it is not changed.
			Return GetMultiBankAccountCollectionViaCustomerPaymentVoucher(forceFetch, _bankAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type 'n:m'. This method will execute a fetch of the related entities if no live entities are found in the graph, otherwise it won't return any entities, even if these were also available. It can be used to refresh related entities. </summary>
		''' <param name="forceFetch">if true, it will discard the entities currently available in the graph and will refetch them from the persistent storage.</param>
		''' <param name="entityFactoryToUse">the factory to use to create the an entity collection of which the entities are of the type as produced by the factory, if an entity collection is constructed during the fetch process.</param>
		''' <returns>Filled collection with entities found in the persistent storage or lying around in memory.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' The same load guard as the other lists applies, returning the held collection when
			' no fetch runs.
			If ((Not _alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher) OrElse forceFetch OrElse _alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If Me.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankAccountCollectionViaCustomerPaymentVoucher)
				End If
				Dim filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression = New SD.LLBLGen.Pro.ORMSupportClasses.PredicateExpression()
				filter.Add(New SD.LLBLGen.Pro.ORMSupportClasses.FieldCompareValuePredicate(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, SD.LLBLGen.Pro.ORMSupportClasses.ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))

				' An unforced fetch merges with the current contents, and a forced one replaces
				' them.
				_bankAccountCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_bankAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankAccountCollectionViaCustomerPaymentVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaCustomerPaymentVoucher"))
				' This limits the no-clear setting to this fetch.
				_bankAccountCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = True
			End If
			Return _bankAccountCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaCustomerPaymentVoucher'. These settings will be taken into account
		''' when the property BankAccountCollectionViaCustomerPaymentVoucher is requested or GetMultiBankAccountCollectionViaCustomerPaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression)
			' The sort and limit apply from the next fetch of this list.
			_bankAccountCollectionViaCustomerPaymentVoucher.SortClauses=sortClauses
			_bankAccountCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type 'n:m'. This method will execute a fetch of the related entities if no live entities are found in the graph, otherwise it won't return any entities, even if these were also available. It can be used to refresh related entities. </summary>
		''' <param name="forceFetch">if true, it will discard the entities currently available in the graph and will refetch them from the persistent storage.</param>
		''' <returns>Filled collection with entities found in the persistent storage or lying around in memory.</returns>
		Public Function GetMultiBankAccountCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			' Passing the collection's own factory keeps the factory unchanged on a refetch.
			Return GetMultiBankAccountCollectionViaVendorPaymentVoucher(forceFetch, _bankAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function

	End Class
End Namespace
