Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
#If Not CF Then
Imports SD.LLBLGen.Pro.ORMSupportClasses.EntityBase
Imports System.Data.SqlTypes
#End If
Imports SD.LLBLGen.Pro.DQE.Access
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Namespace EntityClasses
	Partial Public MustInherit Class CurrencyEntityBase
		Inherits CommonEntityBase

		''' <summary> Retrieves a bag of entities which live on the other side of the relations the passed argument is going to parse.</summary>
		''' <param name="forceFetch">When you want to discard any changes made to the current in-memory version of the related entities, set to true</param>
		Public Overridable Function GetMultiBankAccountCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankAccountCollection
			' A fetch runs when nothing was fetched yet, when the caller forces it, or when
			' always-fetch is on. It never runs while the entity is serializing, deserializing or
			' in design mode; then the collection is returned as it stands. Example: already
			' fetched True, forceFetch False and always-fetch False give no query and the cached
			' rows.
			If ((Not _alreadyFetchedBankAccountCollectionViaMiscellaneousPayment) Or forceFetch Or _alwaysFetchBankAccountCollectionViaMiscellaneousPayment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The fetch has to run inside the transaction this entity is in, so the collection
				' joins it. The check stops it from being added a second time on later calls.
				If Me.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankAccountCollectionViaMiscellaneousPayment)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Only rows linked to this currency's StrCurrencyId are kept. The predicate names
				' the currency under the alias "CurrencyEntity__", so the relations passed to
				' GetMulti must reach the currency under that same alias for the filter to bind.
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))
				' While not forcing, GetMulti is told not to clear the collection first. Rows
				' fetched now are added to what it already holds, including in-memory changes. A
				' forced fetch clears the collection and drops those changes, as the forceFetch
				' parameter describes.
				_bankAccountCollectionViaMiscellaneousPayment.SuppressClearInGetMulti=Not forceFetch
				' Passing Nothing keeps the factory the collection already has.
				If (entityFactoryToUse IsNot Nothing) Then
					_bankAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				' The joins come from the relations registered under this field name. Renaming the
				' field here without renaming that entry breaks the lookup.
				_bankAccountCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaMiscellaneousPayment"))
				' Suppression is switched off again right after the fetch, so any other GetMulti
				' on this shared collection clears as usual. If GetMulti throws, this line and the
				' flag below are skipped, and the next call fetches again.
				_bankAccountCollectionViaMiscellaneousPayment.SuppressClearInGetMulti=False
				' This is set only after GetMulti returned. Later calls without force or
				' always-fetch then skip the query.
				_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = True
			End If
			' The same collection instance is returned on every call, so a caller holding it sees
			' later refetches and clears.
			Return _bankAccountCollectionViaMiscellaneousPayment
		End Function

		''' <summary>Sets the collection parameters for the collection for 'BankAccountCollectionViaMiscellaneousPayment'. These settings will be taken into account
		''' when the property BankAccountCollectionViaMiscellaneousPayment is requested or GetMultiBankAccountCollectionViaMiscellaneousPayment is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' These settings stay on the collection and fetch nothing by themselves. After a
			' cached fetch they only apply to the next fetch that runs, through forceFetch or
			' always-fetch.
			_bankAccountCollectionViaMiscellaneousPayment.SortClauses=sortClauses
			' The row limit also caps forced refetches until it is changed again.
			_bankAccountCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves a bag of entities which live on the other side of the relations the passed argument is going to parse. Specialized overload.</summary>
		''' <param name="forceFetch">When you want to discard any changes made to the current in-memory version of the related entities, set to true</param>
		Public Function GetMultiBenefitTypeCollectionViaEmployeeBenefitsCalculation(ByVal forceFetch As Boolean) As BenefitTypeCollection
			' Passes the collection's own current factory, so the factory is left as it is.
			Return GetMultiBenefitTypeCollectionViaEmployeeBenefitsCalculation(forceFetch, _benefitTypeCollectionViaEmployeeBenefitsCalculation.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves a bag of entities which live on the other side of the relations the passed argument is going to parse.</summary>
		''' <param name="forceFetch">When you want to discard any changes made to the current in-memory version of the related entities, set to true</param>
		Public Overridable Function GetMultiBenefitTypeCollectionViaEmployeeBenefitsCalculation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BenefitTypeCollection
			' Same fetch rule as for bank accounts via miscellaneous payment. Serialization,
			' deserialization and design mode always return the cached rows.
			If ((Not _alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation) Or forceFetch Or _alwaysFetchBenefitTypeCollectionViaEmployeeBenefitsCalculation) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The collection joins the entity's transaction only once.
				If Me.ParticipatesInTransaction AndAlso Not _benefitTypeCollectionViaEmployeeBenefitsCalculation.ParticipatesInTransaction Then
					Me.Transaction.Add(_benefitTypeCollectionViaEmployeeBenefitsCalculation)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))
				' Keeps held rows unless forced; a forced fetch clears them first.
				_benefitTypeCollectionViaEmployeeBenefitsCalculation.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_benefitTypeCollectionViaEmployeeBenefitsCalculation.EntityFactoryToUse = entityFactoryToUse
				End If
				_benefitTypeCollectionViaEmployeeBenefitsCalculation.GetMulti(filter, GetRelationsForField("BenefitTypeCollectionViaEmployeeBenefitsCalculation"))
				' Restored right away so other fetches on this collection clear normally.
				_benefitTypeCollectionViaEmployeeBenefitsCalculation.SuppressClearInGetMulti=False
				' Marks the cache as filled only after a successful fetch.
				_alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation = True
			End If
			Return _benefitTypeCollectionViaEmployeeBenefitsCalculation
		End Function

		''' <summary>Sets the collection parameters for the collection for 'BenefitTypeCollectionViaEmployeeBenefitsCalculation'. These settings will be taken into account
		''' when the property BenefitTypeCollectionViaEmployeeBenefitsCalculation is requested or GetMultiBenefitTypeCollectionViaEmployeeBenefitsCalculation is called.</summary>
		Public Overridable Sub SetCollectionParametersBenefitTypeCollectionViaEmployeeBenefitsCalculation(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Takes effect on the next fetch that actually runs, not on cached rows.
			_benefitTypeCollectionViaEmployeeBenefitsCalculation.SortClauses=sortClauses
			_benefitTypeCollectionViaEmployeeBenefitsCalculation.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves a bag of entities which live on the other side of the relations the passed argument is going to parse. Specialized overload.</summary>
		''' <param name="forceFetch">When you want to discard any changes made to the current in-memory version of the related entities, set to true</param>
		Public Function GetMultiCashAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As CashAccountCollection
			' The collection's current factory is passed on, leaving it unchanged.
			Return GetMultiCashAccountCollectionViaEmployeePaymentVoucher(forceFetch, _cashAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves a bag of entities which live on the other side of the relations the passed argument is going to parse.</summary>
		''' <param name="forceFetch">When you want to discard any changes made to the current in-memory version of the related entities, set to true</param>
		Public Overridable Function GetMultiCashAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
			' Same fetch rule: first call, forced, or always-fetch, and never during
			' serialization, deserialization or design mode.
			If ((Not _alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher) Or forceFetch Or _alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_cashAccountCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))
				' Without force, fetched rows are added to what is held; with force the collection
				' is cleared first.
				_cashAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_cashAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_cashAccountCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaEmployeePaymentVoucher"))
				' Restored so later fetches on this collection clear normally.
				_cashAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = True
			End If
			Return _cashAccountCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
		''' when the property CashAccountCollectionViaEmployeePaymentVoucher is requested or GetMultiCashAccountCollectionViaEmployeePaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Takes effect on the next fetch that actually runs.
			_cashAccountCollectionViaEmployeePaymentVoucher.SortClauses=sortClauses
			_cashAccountCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves a bag of entities which live on the other side of the relations the passed argument is going to parse. Specialized overload.</summary>
		''' <param name="forceFetch">When you want to discard any changes made to the current in-memory version of the related entities, set to true</param>
		Public Function GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As CashAccountCollection
			' The collection's current factory is passed on, leaving it unchanged.
			Return GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(forceFetch, _cashAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves a bag of entities which live on the other side of the relations the passed argument is going to parse.</summary>
		''' <param name="forceFetch">When you want to discard any changes made to the current in-memory version of the related entities, set to true</param>
		Public Overridable Function GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
			' Same fetch rule as the other cash account collections.
			If ((Not _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher) Or forceFetch Or _alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_cashAccountCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))
				' Keeps held rows unless forced.
				_cashAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_cashAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_cashAccountCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaEmployeeReceiptVoucher"))
				' Restored after the fetch; skipped if GetMulti throws.
				_cashAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = True
			End If
			Return _cashAccountCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
		''' when the property CashAccountCollectionViaEmployeeReceiptVoucher is requested or GetMultiCashAccountCollectionViaEmployeeReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Takes effect on the next fetch that actually runs.
			_cashAccountCollectionViaEmployeeReceiptVoucher.SortClauses=sortClauses
			_cashAccountCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves a bag of entities which live on the other side of the relations the passed argument is going to parse. Specialized overload.</summary>
		''' <param name="forceFetch">When you want to discard any changes made to the current in-memory version of the related entities, set to true</param>
		Public Function GetMultiCashAccountCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As CashAccountCollection
			' The collection's current factory is passed on, leaving it unchanged.
			Return GetMultiCashAccountCollectionViaMiscellaneousPayment(forceFetch, _cashAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves a bag of entities which live on the other side of the relations the passed argument is going to parse.</summary>
		''' <param name="forceFetch">When you want to discard any changes made to the current in-memory version of the related entities, set to true</param>
		Public Overridable Function GetMultiCashAccountCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
			' Same fetch rule as the other collections of this currency.
			If ((Not _alreadyFetchedCashAccountCollectionViaMiscellaneousPayment) Or forceFetch Or _alwaysFetchCashAccountCollectionViaMiscellaneousPayment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
					Me.Transaction.Add(_cashAccountCollectionViaMiscellaneousPayment)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))
				' Keeps held rows unless forced.
				_cashAccountCollectionViaMiscellaneousPayment.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_cashAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				_cashAccountCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaMiscellaneousPayment"))
				' Restored so other fetches on this collection clear normally.
				_cashAccountCollectionViaMiscellaneousPayment.SuppressClearInGetMulti=False
				_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = True
			End If
			Return _cashAccountCollectionViaMiscellaneousPayment
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaMiscellaneousPayment'. These settings will be taken into account
		''' when the property CashAccountCollectionViaMiscellaneousPayment is requested or GetMultiCashAccountCollectionViaMiscellaneousPayment is called.</summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Takes effect on the next fetch that actually runs.
			_cashAccountCollectionViaMiscellaneousPayment.SortClauses=sortClauses
			_cashAccountCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves a bag of entities which live on the other side of the relations the passed argument is going to parse. Specialized overload.</summary>
		''' <param name="forceFetch">When you want to discard any changes made to the current in-memory version of the related entities, set to true</param>
		Public Function GetMultiCashAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As CashAccountCollection
			' The collection's current factory is passed on, leaving it unchanged.
			Return GetMultiCashAccountCollectionViaEmployeeSalaryDetail(forceFetch, _cashAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves a bag of entities which live on the other side of the relations the passed argument is going to parse.</summary>
		''' <param name="forceFetch">When you want to discard any changes made to the current in-memory version of the related entities, set to true</param>
		Public Overridable Function GetMultiCashAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
			' Same fetch rule as the other collections of this currency.
			If ((Not _alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail) Or forceFetch Or _alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(_cashAccountCollectionViaEmployeeSalaryDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))
				' Keeps held rows unless forced.
				_cashAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_cashAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				_cashAccountCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaEmployeeSalaryDetail"))
				' Restored so other fetches on this collection clear normally.
				_cashAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=False
				_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = True
			End If
			Return _cashAccountCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
		''' when the property CashAccountCollectionViaEmployeeSalaryDetail is requested or GetMultiCashAccountCollectionViaEmployeeSalaryDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Takes effect on the next fetch that actually runs.
			_cashAccountCollectionViaEmployeeSalaryDetail.SortClauses=sortClauses
			_cashAccountCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves a bag of entities which live on the other side of the relations the passed argument is going to parse. Specialized overload.</summary>
		''' <param name="forceFetch">When you want to discard any changes made to the current in-memory version of the related entities, set to true</param>
		Public Function GetMultiCashAccountCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean) As CashAccountCollection
			' The collection's current factory is passed on, leaving it unchanged.
			Return GetMultiCashAccountCollectionViaMiscellaneousRevenue(forceFetch, _cashAccountCollectionViaMiscellaneousRevenue.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves a bag of entities which live on the other side of the relations the passed argument is going to parse.</summary>
		''' <param name="forceFetch">When you want to discard any changes made to the current in-memory version of the related entities, set to true</param>
		Public Overridable Function GetMultiCashAccountCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
			' Same fetch rule as the other collections of this currency.
			If ((Not _alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue) Or forceFetch Or _alwaysFetchCashAccountCollectionViaMiscellaneousRevenue) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaMiscellaneousRevenue.ParticipatesInTransaction Then
					Me.Transaction.Add(_cashAccountCollectionViaMiscellaneousRevenue)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))
				' Keeps held rows unless forced.
				_cashAccountCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_cashAccountCollectionViaMiscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
				End If
				_cashAccountCollectionViaMiscellaneousRevenue.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaMiscellaneousRevenue"))
				' Restored so other fetches on this collection clear normally.
				_cashAccountCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti=False
				_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = True
			End If
			Return _cashAccountCollectionViaMiscellaneousRevenue
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaMiscellaneousRevenue'. These settings will be taken into account
		''' when the property CashAccountCollectionViaMiscellaneousRevenue is requested or GetMultiCashAccountCollectionViaMiscellaneousRevenue is called.</summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaMiscellaneousRevenue(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Takes effect on the next fetch that actually runs.
			_cashAccountCollectionViaMiscellaneousRevenue.SortClauses=sortClauses
			_cashAccountCollectionViaMiscellaneousRevenue.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves a bag of entities which live on the other side of the relations the passed argument is going to parse. Specialized overload.</summary>
		''' <param name="forceFetch">When you want to discard any changes made to the current in-memory version of the related entities, set to true</param>
		Public Function GetMultiCashAccountCollectionViaBankDepositCash(ByVal forceFetch As Boolean) As CashAccountCollection
			' The collection's current factory is passed on, leaving it unchanged.
			Return GetMultiCashAccountCollectionViaBankDepositCash(forceFetch, _cashAccountCollectionViaBankDepositCash.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves a bag of entities which live on the other side of the relations the passed argument is going to parse.</summary>
		''' <param name="forceFetch">When you want to discard any changes made to the current in-memory version of the related entities, set to true</param>
		Public Overridable Function GetMultiCashAccountCollectionViaBankDepositCash(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
			' Same fetch rule as the other collections of this currency.
			If ((Not _alreadyFetchedCashAccountCollectionViaBankDepositCash) Or forceFetch Or _alwaysFetchCashAccountCollectionViaBankDepositCash) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaBankDepositCash.ParticipatesInTransaction Then
					Me.Transaction.Add(_cashAccountCollectionViaBankDepositCash)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))
				' Keeps held rows unless forced.
				_cashAccountCollectionViaBankDepositCash.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_cashAccountCollectionViaBankDepositCash.EntityFactoryToUse = entityFactoryToUse
				End If
				_cashAccountCollectionViaBankDepositCash.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaBankDepositCash"))
				' Restored so other fetches on this collection clear normally.
				_cashAccountCollectionViaBankDepositCash.SuppressClearInGetMulti=False
				_alreadyFetchedCashAccountCollectionViaBankDepositCash = True
			End If
			Return _cashAccountCollectionViaBankDepositCash
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaBankDepositCash'. These settings will be taken into account
		''' when the property CashAccountCollectionViaBankDepositCash is requested or GetMultiCashAccountCollectionViaBankDepositCash is called.</summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaBankDepositCash(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Takes effect on the next fetch that actually runs.
			_cashAccountCollectionViaBankDepositCash.SortClauses=sortClauses
			_cashAccountCollectionViaBankDepositCash.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves a bag of entities which live on the other side of the relations the passed argument is going to parse. Specialized overload.</summary>
		''' <param name="forceFetch">When you want to discard any changes made to the current in-memory version of the related entities, set to true</param>
		Public Function GetMultiCashAccountCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As CashAccountCollection
			' The collection's current factory is passed on, leaving it unchanged.
			Return GetMultiCashAccountCollectionViaCustomerReceiptVoucher(forceFetch, _cashAccountCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves a bag of entities which live on the other side of the relations the passed argument is going to parse.</summary>
		''' <param name="forceFetch">When you want to discard any changes made to the current in-memory version of the related entities, set to true</param>
		Public Overridable Function GetMultiCashAccountCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
			' Same fetch rule as the other collections of this currency.
			If ((Not _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher) Or forceFetch Or _alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_cashAccountCollectionViaCustomerReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))
				' Keeps held rows unless forced.
				_cashAccountCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_cashAccountCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_cashAccountCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaCustomerReceiptVoucher"))
				' Restored so other fetches on this collection clear normally.
				_cashAccountCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = True
			End If
			Return _cashAccountCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaCustomerReceiptVoucher'. These settings will be taken into account
		''' when the property CashAccountCollectionViaCustomerReceiptVoucher is requested or GetMultiCashAccountCollectionViaCustomerReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Takes effect on the next fetch that actually runs.
			_cashAccountCollectionViaCustomerReceiptVoucher.SortClauses=sortClauses
			_cashAccountCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves a bag of entities which live on the other side of the relations the passed argument is going to parse. Specialized overload.</summary>
		''' <param name="forceFetch">When you want to discard any changes made to the current in-memory version of the related entities, set to true</param>
		Public Function GetMultiCashAccountCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As CashAccountCollection
			' The collection's current factory is passed on, leaving it unchanged.
			Return GetMultiCashAccountCollectionViaCustomerPaymentVoucher(forceFetch, _cashAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary> Retrieves a bag of entities which live on the other side of the relations the passed argument is going to parse.</summary>
		''' <param name="forceFetch">When you want to discard any changes made to the current in-memory version of the related entities, set to true</param>
		Public Overridable Function GetMultiCashAccountCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CashAccountCollection
			' Same fetch rule as the other collections of this currency.
			If ((Not _alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher) Or forceFetch Or _alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _cashAccountCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_cashAccountCollectionViaCustomerPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(CurrencyFields.StrCurrencyId, ComparisonOperator.Equal, StrCurrencyId, "CurrencyEntity__"))
				' Keeps held rows unless forced.
				_cashAccountCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_cashAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_cashAccountCollectionViaCustomerPaymentVoucher.GetMulti(filter, GetRelationsForField("CashAccountCollectionViaCustomerPaymentVoucher"))
				' Restored so other fetches on this collection clear normally.
				_cashAccountCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = True
			End If
			Return _cashAccountCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CashAccountCollectionViaCustomerPaymentVoucher'. These settings will be taken into account
		''' when the property CashAccountCollectionViaCustomerPaymentVoucher is requested or GetMultiCashAccountCollectionViaCustomerPaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCashAccountCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Takes effect on the next fetch that actually runs.
			_cashAccountCollectionViaCustomerPaymentVoucher.SortClauses=sortClauses
			_cashAccountCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

	End Class
End Namespace
