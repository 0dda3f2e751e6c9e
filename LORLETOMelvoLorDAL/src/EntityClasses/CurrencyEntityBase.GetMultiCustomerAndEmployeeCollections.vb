' Loads, on demand, ten collections of customer and employee records tied to this entity, and
' caches each one in its own collection field with an already-fetched flag and an always-fetch
' flag. For each relation, short overloads fill in the missing factory or filter and forward to
' one overridable worker. The worker decides whether a query is needed, enlists the collection in
' this entity's transaction, applies the factory, and loads the rows linked to this entity through
' GetMultiManyToOne. A matching SetCollectionParameters method stores sort and row-limit settings
' on the same collection, so it only affects fetches made after it runs. No query runs while the
' entity is serializing, deserializing or in design mode; the cached collection is returned
' instead.
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
Partial Public MustInherit Class CurrencyEntityBase
	Inherits CommonEntityBase

#Region "Custom Methods"

#Region "Custom Methods - CustomerCreditMemo"
	''' <summary>
	''' Passes Nothing as the filter, so the worker loads every credit memo linked to this entity.
	''' Because the worker assigns the factory only when it is not Nothing, callers may also pass
	''' Nothing here to keep the collection's current factory.
	''' </summary>
	Public Overloads Function GetMultiCustomerCreditMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerCreditMemoCollection
		Return GetMultiCustomerCreditMemo(forceFetch, entityFactoryToUse, Nothing)
	End Function

	''' <summary>
	''' Hands the worker the collection's own current factory, so only the filter differs from a
	''' plain fetch. The worker then assigns that same factory back, which changes nothing.
	''' </summary>
	Public Overloads Function GetMultiCustomerCreditMemo(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerCreditMemoCollection
		Return GetMultiCustomerCreditMemo(forceFetch, _customerCreditMemo.EntityFactoryToUse, Filter)
	End Function

	''' <summary>
	''' Decides whether to query, prepares the collection and fills it. Trace: already fetched True,
	''' forceFetch False and always-fetch False give False Or False Or False, so nothing runs and
	''' the cached collection comes back. Setting forceFetch True or the always-fetch flag makes
	''' every call query again. The three flags are joined with the non-short-circuit Or, which is
	''' harmless here because they are plain booleans.
	''' </summary>
	Public Overridable Overloads Function GetMultiCustomerCreditMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerCreditMemoCollection
		' While the entity is serializing, deserializing or in design mode, the whole load is
		' skipped and the fetched flag stays as it was. The first ordinary call afterwards still
		' queries.
		If ((Not _alreadyFetchedCustomerCreditMemo) Or forceFetch Or _alwaysFetchCustomerCreditMemo) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			' Enlists the collection only when this entity is inside a transaction and the
			' collection is not yet part of one. This lets the read use the same transaction, and
			' the second check keeps the collection from being added twice on repeated calls.
			If Me.ParticipatesInTransaction AndAlso Not _customerCreditMemo.ParticipatesInTransaction Then
				Me.Transaction.Add(_customerCreditMemo)
			End If
			' Not forceFetch means a forced fetch leaves clearing enabled, so the collection is
			' reloaded fresh. An ordinary first or always-fetch load sets the suppress flag to
			' True.
			_customerCreditMemo.SuppressClearInGetMulti=Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_customerCreditMemo.EntityFactoryToUse = entityFactoryToUse
			End If
			' This entity goes in the second of four positional slots, and that slot decides which
			' relation limits the rows. Moving Me to another slot would query a different
			' relation. The caller's filter is passed on unchanged as the last argument.
			_customerCreditMemo.GetMultiManyToOne(Nothing, Me, Nothing, Filter)
			' Resets the suppress flag straight after the load, so direct GetMulti calls on this
			' shared collection later behave by default rather than inheriting this call's
			' setting.
			_customerCreditMemo.SuppressClearInGetMulti=False
			' Set even when the query returns no rows, so an empty result is cached like any
			' other. If GetMultiManyToOne throws, this line is never reached and the next call
			' tries again.
			_alreadyFetchedCustomerCreditMemo = True
		End If
		' Returns the same collection instance on every call, so a reference a caller kept is
		' refilled in place by later forced fetches.
		Return _customerCreditMemo
	End Function

	''' <summary>
	''' Only stores the settings on the collection. They take effect on the next query, which after
	''' the first load needs forceFetch True or the always-fetch flag.
	''' </summary>
	Public Overridable Sub SetCollectionParametersCustomerCreditMemo(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		_customerCreditMemo.SortClauses=sortClauses
		_customerCreditMemo.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

#End Region


#Region "Custom Methods - CustomerDebitMemo"
	''' <summary>
	''' The simplest form: uses the collection's own factory and no filter.
	''' </summary>
	Public Overloads Function GetMultiCustomerDebitMemo(ByVal forceFetch As Boolean) As CustomerDebitMemoCollection
		Return GetMultiCustomerDebitMemo(forceFetch, _customerDebitMemo.EntityFactoryToUse, Nothing)
	End Function

	''' <summary>
	''' A Nothing filter loads every related debit memo. A Nothing factory leaves the collection's
	''' current factory in place.
	''' </summary>
	Public Overloads Function GetMultiCustomerDebitMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerDebitMemoCollection
		Return GetMultiCustomerDebitMemo(forceFetch, entityFactoryToUse, Nothing)
	End Function

	Public Overloads Function GetMultiCustomerDebitMemo(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerDebitMemoCollection
		Return GetMultiCustomerDebitMemo(forceFetch, _customerDebitMemo.EntityFactoryToUse, Filter)
	End Function

	''' <summary>
	''' Same caching and transaction steps as the credit-memo worker. Only the slot used for this
	''' entity differs.
	''' </summary>
	Public Overridable Overloads Function GetMultiCustomerDebitMemo(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerDebitMemoCollection
		If ((Not _alreadyFetchedCustomerDebitMemo) Or forceFetch Or _alwaysFetchCustomerDebitMemo) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _customerDebitMemo.ParticipatesInTransaction Then
				Me.Transaction.Add(_customerDebitMemo)
			End If
			_customerDebitMemo.SuppressClearInGetMulti=Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_customerDebitMemo.EntityFactoryToUse = entityFactoryToUse
			End If
			' Here this entity fills the first of four slots, unlike credit memos where it is the
			' second. Each collection type orders its relations differently, so the slot must
			' match the intended relation.
			_customerDebitMemo.GetMultiManyToOne(Me, Nothing, Nothing, Filter)
			_customerDebitMemo.SuppressClearInGetMulti=False
			_alreadyFetchedCustomerDebitMemo = True
		End If
		Return _customerDebitMemo
	End Function

	''' <summary>
	''' Sort and limit settings apply only to the next query on the debit memo collection.
	''' </summary>
	Public Overridable Sub SetCollectionParametersCustomerDebitMemo(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		_customerDebitMemo.SortClauses=sortClauses
		_customerDebitMemo.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

#End Region


#Region "Custom Methods - CustomerPaymentVoucher"
	''' <summary>
	''' Keeps the collection's factory and applies no filter, so all vouchers related through this
	''' entity's slot are loaded.
	''' </summary>
	Public Overloads Function GetMultiCustomerPaymentVoucher(ByVal forceFetch As Boolean) As CustomerPaymentVoucherCollection
		Return GetMultiCustomerPaymentVoucher(forceFetch, _customerPaymentVoucher.EntityFactoryToUse, Nothing)
	End Function

	Public Overloads Function GetMultiCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerPaymentVoucherCollection
		Return GetMultiCustomerPaymentVoucher(forceFetch, entityFactoryToUse, Nothing)
	End Function

	Public Overloads Function GetMultiCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerPaymentVoucherCollection
		Return GetMultiCustomerPaymentVoucher(forceFetch, _customerPaymentVoucher.EntityFactoryToUse, Filter)
	End Function

	''' <summary>
	''' Follows the same steps as the other workers: the flag check, transaction enlistment, the
	''' suppress flag around the load, then marking it fetched.
	''' </summary>
	Public Overridable Overloads Function GetMultiCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerPaymentVoucherCollection
		If ((Not _alreadyFetchedCustomerPaymentVoucher) Or forceFetch Or _alwaysFetchCustomerPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _customerPaymentVoucher.ParticipatesInTransaction Then
				Me.Transaction.Add(_customerPaymentVoucher)
			End If
			_customerPaymentVoucher.SuppressClearInGetMulti=Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_customerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
			End If
			' This entity sits in the fourth of seven slots. The other six are Nothing, so only
			' this relation limits the rows before the caller's filter is applied.
			_customerPaymentVoucher.GetMultiManyToOne(Nothing, Nothing, Nothing, Me, Nothing, Nothing, Filter)
			_customerPaymentVoucher.SuppressClearInGetMulti=False
			_alreadyFetchedCustomerPaymentVoucher = True
		End If
		Return _customerPaymentVoucher
	End Function

	''' <summary>
	''' Settings wait on the collection until its next query.
	''' </summary>
	Public Overridable Sub SetCollectionParametersCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		_customerPaymentVoucher.SortClauses=sortClauses
		_customerPaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

#End Region


#Region "Custom Methods - CustomerReceiptVoucher"
	''' <summary>
	''' Reuses the collection's factory with no filter.
	''' </summary>
	Public Overloads Function GetMultiCustomerReceiptVoucher(ByVal forceFetch As Boolean) As CustomerReceiptVoucherCollection
		Return GetMultiCustomerReceiptVoucher(forceFetch, _customerReceiptVoucher.EntityFactoryToUse, Nothing)
	End Function

	Public Overloads Function GetMultiCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerReceiptVoucherCollection
		Return GetMultiCustomerReceiptVoucher(forceFetch, entityFactoryToUse, Nothing)
	End Function

	Public Overloads Function GetMultiCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerReceiptVoucherCollection
		Return GetMultiCustomerReceiptVoucher(forceFetch, _customerReceiptVoucher.EntityFactoryToUse, Filter)
	End Function

	''' <summary>
	''' Same decision and preparation steps as the payment voucher worker.
	''' </summary>
	Public Overridable Overloads Function GetMultiCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As CustomerReceiptVoucherCollection
		If ((Not _alreadyFetchedCustomerReceiptVoucher) Or forceFetch Or _alwaysFetchCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _customerReceiptVoucher.ParticipatesInTransaction Then
				Me.Transaction.Add(_customerReceiptVoucher)
			End If
			_customerReceiptVoucher.SuppressClearInGetMulti=Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_customerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
			End If
			' Like payment vouchers, this entity takes the fourth of seven slots. The matching
			' layout shows both collection types list their relations in the same order.
			_customerReceiptVoucher.GetMultiManyToOne(Nothing, Nothing, Nothing, Me, Nothing, Nothing, Filter)
			_customerReceiptVoucher.SuppressClearInGetMulti=False
			_alreadyFetchedCustomerReceiptVoucher = True
		End If
		Return _customerReceiptVoucher
	End Function

	''' <summary>
	''' Takes effect only at the next query of receipt vouchers, either a forced fetch or the first
	''' fetch.
	''' </summary>
	Public Overridable Sub SetCollectionParametersCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		_customerReceiptVoucher.SortClauses=sortClauses
		_customerReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

#End Region


#Region "Custom Methods - EmployeeAddition"
	''' <summary>
	''' Loads every linked employee addition using the collection's existing factory.
	''' </summary>
	Public Overloads Function GetMultiEmployeeAddition(ByVal forceFetch As Boolean) As EmployeeAdditionCollection
		Return GetMultiEmployeeAddition(forceFetch, _employeeAddition.EntityFactoryToUse, Nothing)
	End Function

	Public Overloads Function GetMultiEmployeeAddition(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeAdditionCollection
		Return GetMultiEmployeeAddition(forceFetch, entityFactoryToUse, Nothing)
	End Function

	Public Overloads Function GetMultiEmployeeAddition(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As EmployeeAdditionCollection
		Return GetMultiEmployeeAddition(forceFetch, _employeeAddition.EntityFactoryToUse, Filter)
	End Function

	''' <summary>
	''' Checks the cache flags, enlists the collection in the transaction if needed, then loads the
	''' rows.
	''' </summary>
	Public Overridable Overloads Function GetMultiEmployeeAddition(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As EmployeeAdditionCollection
		If ((Not _alreadyFetchedEmployeeAddition) Or forceFetch Or _alwaysFetchEmployeeAddition) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _employeeAddition.ParticipatesInTransaction Then
				Me.Transaction.Add(_employeeAddition)
			End If
			_employeeAddition.SuppressClearInGetMulti=Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_employeeAddition.EntityFactoryToUse = entityFactoryToUse
			End If
			' This entity goes in the first of four slots.
			_employeeAddition.GetMultiManyToOne(Me, Nothing, Nothing, Filter)
			_employeeAddition.SuppressClearInGetMulti=False
			_alreadyFetchedEmployeeAddition = True
		End If
		Return _employeeAddition
	End Function

	''' <summary>
	''' Stored on the collection for its next query only.
	''' </summary>
	Public Overridable Sub SetCollectionParametersEmployeeAddition(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		_employeeAddition.SortClauses=sortClauses
		_employeeAddition.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

#End Region


#Region "Custom Methods - EmployeeBenefitsCalculation"
	''' <summary>
	''' Uses the collection's factory and no filter.
	''' </summary>
	Public Overloads Function GetMultiEmployeeBenefitsCalculation(ByVal forceFetch As Boolean) As EmployeeBenefitsCalculationCollection
		Return GetMultiEmployeeBenefitsCalculation(forceFetch, _employeeBenefitsCalculation.EntityFactoryToUse, Nothing)
	End Function

	Public Overloads Function GetMultiEmployeeBenefitsCalculation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeBenefitsCalculationCollection
		Return GetMultiEmployeeBenefitsCalculation(forceFetch, entityFactoryToUse, Nothing)
	End Function

	Public Overloads Function GetMultiEmployeeBenefitsCalculation(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As EmployeeBenefitsCalculationCollection
		Return GetMultiEmployeeBenefitsCalculation(forceFetch, _employeeBenefitsCalculation.EntityFactoryToUse, Filter)
	End Function

	''' <summary>
	''' Same steps as the other workers. Only the relation slot differs.
	''' </summary>
	Public Overridable Overloads Function GetMultiEmployeeBenefitsCalculation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As EmployeeBenefitsCalculationCollection
		If ((Not _alreadyFetchedEmployeeBenefitsCalculation) Or forceFetch Or _alwaysFetchEmployeeBenefitsCalculation) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _employeeBenefitsCalculation.ParticipatesInTransaction Then
				Me.Transaction.Add(_employeeBenefitsCalculation)
			End If
			_employeeBenefitsCalculation.SuppressClearInGetMulti=Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_employeeBenefitsCalculation.EntityFactoryToUse = entityFactoryToUse
			End If
			' Here this entity takes the second of four slots, not the first as it does for
			' additions and deductions.
			_employeeBenefitsCalculation.GetMultiManyToOne(Nothing, Me, Nothing, Filter)
			_employeeBenefitsCalculation.SuppressClearInGetMulti=False
			_alreadyFetchedEmployeeBenefitsCalculation = True
		End If
		Return _employeeBenefitsCalculation
	End Function

	''' <summary>
	''' The limit and sort order apply from the next benefits query onward.
	''' </summary>
	Public Overridable Sub SetCollectionParametersEmployeeBenefitsCalculation(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		_employeeBenefitsCalculation.SortClauses=sortClauses
		_employeeBenefitsCalculation.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

#End Region


#Region "Custom Methods - EmployeeDeduction"
	''' <summary>
	''' Loads every related deduction using the current factory.
	''' </summary>
	Public Overloads Function GetMultiEmployeeDeduction(ByVal forceFetch As Boolean) As EmployeeDeductionCollection
		Return GetMultiEmployeeDeduction(forceFetch, _employeeDeduction.EntityFactoryToUse, Nothing)
	End Function

	Public Overloads Function GetMultiEmployeeDeduction(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeDeductionCollection
		Return GetMultiEmployeeDeduction(forceFetch, entityFactoryToUse, Nothing)
	End Function

	Public Overloads Function GetMultiEmployeeDeduction(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As EmployeeDeductionCollection
		Return GetMultiEmployeeDeduction(forceFetch, _employeeDeduction.EntityFactoryToUse, Filter)
	End Function

	''' <summary>
	''' Skips the query when the collection is already loaded, unless forceFetch or the always-fetch
	''' flag is set.
	''' </summary>
	Public Overridable Overloads Function GetMultiEmployeeDeduction(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As EmployeeDeductionCollection
		If ((Not _alreadyFetchedEmployeeDeduction) Or forceFetch Or _alwaysFetchEmployeeDeduction) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _employeeDeduction.ParticipatesInTransaction Then
				Me.Transaction.Add(_employeeDeduction)
			End If
			_employeeDeduction.SuppressClearInGetMulti=Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_employeeDeduction.EntityFactoryToUse = entityFactoryToUse
			End If
			' This entity goes in the first of four slots, the same layout as employee additions.
			_employeeDeduction.GetMultiManyToOne(Me, Nothing, Nothing, Filter)
			_employeeDeduction.SuppressClearInGetMulti=False
			_alreadyFetchedEmployeeDeduction = True
		End If
		Return _employeeDeduction
	End Function

	''' <summary>
	''' Settings apply at the next deduction query.
	''' </summary>
	Public Overridable Sub SetCollectionParametersEmployeeDeduction(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		_employeeDeduction.SortClauses=sortClauses
		_employeeDeduction.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

#End Region


#Region "Custom Methods - EmployeePaymentVoucher"
	''' <summary>
	''' Keeps the collection's factory and applies no filter.
	''' </summary>
	Public Overloads Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean) As EmployeePaymentVoucherCollection
		Return GetMultiEmployeePaymentVoucher(forceFetch, _employeePaymentVoucher.EntityFactoryToUse, Nothing)
	End Function

	Public Overloads Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeePaymentVoucherCollection
		Return GetMultiEmployeePaymentVoucher(forceFetch, entityFactoryToUse, Nothing)
	End Function

	Public Overloads Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As EmployeePaymentVoucherCollection
		Return GetMultiEmployeePaymentVoucher(forceFetch, _employeePaymentVoucher.EntityFactoryToUse, Filter)
	End Function

	''' <summary>
	''' Same flow as the customer voucher workers, but with a wider argument list.
	''' </summary>
	Public Overridable Overloads Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As EmployeePaymentVoucherCollection
		If ((Not _alreadyFetchedEmployeePaymentVoucher) Or forceFetch Or _alwaysFetchEmployeePaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _employeePaymentVoucher.ParticipatesInTransaction Then
				Me.Transaction.Add(_employeePaymentVoucher)
			End If
			_employeePaymentVoucher.SuppressClearInGetMulti=Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_employeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
			End If
			' This entity takes the fourth of eight slots. The seven other relation slots are left
			' as Nothing so they do not narrow the result.
			_employeePaymentVoucher.GetMultiManyToOne(Nothing, Nothing, Nothing, Me, Nothing, Nothing, Nothing, Filter)
			_employeePaymentVoucher.SuppressClearInGetMulti=False
			_alreadyFetchedEmployeePaymentVoucher = True
		End If
		Return _employeePaymentVoucher
	End Function

	''' <summary>
	''' Takes effect at the next query of employee payment vouchers.
	''' </summary>
	Public Overridable Sub SetCollectionParametersEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		_employeePaymentVoucher.SortClauses=sortClauses
		_employeePaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

#End Region


#Region "Custom Methods - EmployeeReceiptVoucher"
	''' <summary>
	''' Uses the collection's factory with no filter.
	''' </summary>
	Public Overloads Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As EmployeeReceiptVoucherCollection
		Return GetMultiEmployeeReceiptVoucher(forceFetch, _employeeReceiptVoucher.EntityFactoryToUse, Nothing)
	End Function

	Public Overloads Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeReceiptVoucherCollection
		Return GetMultiEmployeeReceiptVoucher(forceFetch, entityFactoryToUse, Nothing)
	End Function

	Public Overloads Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As EmployeeReceiptVoucherCollection
		Return GetMultiEmployeeReceiptVoucher(forceFetch, _employeeReceiptVoucher.EntityFactoryToUse, Filter)
	End Function

	''' <summary>
	''' Follows the same flag, transaction and suppress-flag steps as the other workers.
	''' </summary>
	Public Overridable Overloads Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As EmployeeReceiptVoucherCollection
		If ((Not _alreadyFetchedEmployeeReceiptVoucher) Or forceFetch Or _alwaysFetchEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _employeeReceiptVoucher.ParticipatesInTransaction Then
				Me.Transaction.Add(_employeeReceiptVoucher)
			End If
			_employeeReceiptVoucher.SuppressClearInGetMulti=Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_employeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
			End If
			' The fourth of eight slots, the same layout as employee payment vouchers.
			_employeeReceiptVoucher.GetMultiManyToOne(Nothing, Nothing, Nothing, Me, Nothing, Nothing, Nothing, Filter)
			_employeeReceiptVoucher.SuppressClearInGetMulti=False
			_alreadyFetchedEmployeeReceiptVoucher = True
		End If
		Return _employeeReceiptVoucher
	End Function

	''' <summary>
	''' Stored settings, applied on the next query.
	''' </summary>
	Public Overridable Sub SetCollectionParametersEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		_employeeReceiptVoucher.SortClauses=sortClauses
		_employeeReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

#End Region


#Region "Custom Methods - EmployeeSalaryDetail"
	''' <summary>
	''' Loads every related salary detail through the collection's existing factory.
	''' </summary>
	Public Overloads Function GetMultiEmployeeSalaryDetail(ByVal forceFetch As Boolean) As EmployeeSalaryDetailCollection
		Return GetMultiEmployeeSalaryDetail(forceFetch, _employeeSalaryDetail.EntityFactoryToUse, Nothing)
	End Function

	Public Overloads Function GetMultiEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeSalaryDetailCollection
		Return GetMultiEmployeeSalaryDetail(forceFetch, entityFactoryToUse, Nothing)
	End Function

	Public Overloads Function GetMultiEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As EmployeeSalaryDetailCollection
		Return GetMultiEmployeeSalaryDetail(forceFetch, _employeeSalaryDetail.EntityFactoryToUse, Filter)
	End Function

	''' <summary>
	''' Follows the same flag, transaction and suppress-flag steps as the other nine workers.
	''' </summary>
	Public Overridable Overloads Function GetMultiEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As EmployeeSalaryDetailCollection
		If ((Not _alreadyFetchedEmployeeSalaryDetail) Or forceFetch Or _alwaysFetchEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _employeeSalaryDetail.ParticipatesInTransaction Then
				Me.Transaction.Add(_employeeSalaryDetail)
			End If
			_employeeSalaryDetail.SuppressClearInGetMulti=Not forceFetch
			If entityFactoryToUse IsNot Nothing Then
				_employeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
			End If
			' The fourth of eight slots, the same layout as the employee voucher collections.
			_employeeSalaryDetail.GetMultiManyToOne(Nothing, Nothing, Nothing, Me, Nothing, Nothing, Nothing, Filter)
			_employeeSalaryDetail.SuppressClearInGetMulti=False
			_alreadyFetchedEmployeeSalaryDetail = True
		End If
		Return _employeeSalaryDetail
	End Function

	''' <summary>
	''' Sort and limit settings for the salary detail collection, applied at its next query.
	''' </summary>
	Public Overridable Sub SetCollectionParametersEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		_employeeSalaryDetail.SortClauses=sortClauses
		_employeeSalaryDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
	End Sub

#End Region

#End Region

End Class
End Namespace
