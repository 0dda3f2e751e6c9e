' Lazily loads the collections of currencies, customers, employees, employee purposes, employee
' salaries, payees and payment types that are linked to one cheque through salary-detail,
' payment-voucher, withdrawal and miscellaneous-payment rows, and lets callers set sort order and
' row limits for those loads. Each relation follows one pattern. A short overload forwards to the
' full GetMulti overload with the collection's current entity factory. The full overload queries
' only when needed and caches the result behind an already-fetched flag kept per collection.
' SetCollectionParameters values are read only when a fetch runs, so they must be set before the
' call that should use them.
Option Strict Off
Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports System.Xml.Serialization


Namespace EntityClasses
	Partial Public MustInherit Class AccountChequeEntityBase
		Inherits Global.LORLETO.MelvoLor.DAL.EntityClasses.CommonEntityBase

		''' <summary> Retrieves the related entity collection 'CurrencyCollectionViaMiscellaneousPayment' to this entity.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch the collection from the persistent storage</param>
		''' <param name="entityFactoryToUse">The entity factory to use to get the related entity collection. If not specified, the entity factory associated with the related entity will be used.</param>
		''' <returns>Collection with related entities</returns>
		Public Overridable Function GetMultiCurrencyCollectionViaMiscellaneousPayment(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' A query runs when the collection was never loaded, when the caller forces it, or
			' when the always-fetch flag is set, but never while the entity is being serialized,
			' deserialized or used in design mode. Trace: the first call with forceFetch False
			' queries and sets the flag to True. A second call with False returns the same cached
			' instance without a query. A call with True queries again. A skipped call during
			' serialization leaves the flag False, so the next ordinary call still loads.
			If (Not _alreadyFetchedCurrencyCollectionViaMiscellaneousPayment Or forceFetch Or _alwaysFetchCurrencyCollectionViaMiscellaneousPayment) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' Enlists the collection in the entity's transaction, so the fetch reads through
				' the same transaction as the entity and sees its uncommitted changes. The check
				' stops the same collection from being added twice on repeated fetches.
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_currencyCollectionViaMiscellaneousPayment)
				End If
				' A fresh predicate is built on every fetch, so a changed StrChequeId is picked up
				' the next time the collection is loaded.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The predicate tests the cheque's own key, not a field of the currency, so the
				' query needs the joins returned by GetRelationsForField to reach currencies
				' through miscellaneous payments. The alias names the cheque table inside those
				' joins and must match the alias those relations use, or the filter would point at
				' a table that is not in the query.
				filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))
				' When the call is not forced, the collection keeps its current contents and the
				' fetched rows are added to them. A forced call clears the collection first, so it
				' holds only fresh rows.
				_currencyCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
				' A Nothing factory leaves the factory the collection already has, so the short
				' overload, which passes that same factory back in, changes nothing.
				If Not entityFactoryToUse Is Nothing Then
					_currencyCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relation name picks the join path. Payee and payment-type collections are
				' reached by more than one path below, and each path is chosen only by this
				' string.
				_currencyCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaMiscellaneousPayment"))
				' Restored to False so that later direct GetMulti calls on this collection clear
				' it as usual, whatever forceFetch was here.
				_currencyCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = False
				' Set only after GetMulti returns. If the fetch throws, the flag stays as it was
				' and a later call tries again.
				_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = True
			End If
			' Returns the cached collection instance in every case, so callers share one object,
			' and a skipped fetch returns whatever it already held.
			Return _currencyCollectionViaMiscellaneousPayment
		End Function

		''' <summary>
		''' Stores sorting and a row cap on the collection without querying. Example: calling this
		''' with 10 and a sort, then GetMulti with forceFetch True, loads at most 10 sorted
		''' currencies. If the collection is already loaded and the fetch is not forced, the new
		''' values wait until the next real fetch.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaMiscellaneousPayment(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_currencyCollectionViaMiscellaneousPayment.SortClauses = sortClauses
			_currencyCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Reuses the collection's own factory, so callers that pass only forceFetch keep whatever
		''' factory an earlier full-overload call installed.
		''' </summary>
		Public Function GetMultiCurrencyCollectionViaEmployeeSalaryDetail(forceFetch As Boolean) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Return GetMultiCurrencyCollectionViaEmployeeSalaryDetail(forceFetch, _currencyCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		Public Overridable Function GetMultiCurrencyCollectionViaEmployeeSalaryDetail(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			' Same fetch rule as the other relations, with a separate already-fetched flag.
			' Loading this collection does not mark or refresh the currencies reached through
			' miscellaneous payments.
			If (Not _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail Or forceFetch Or _alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' Enlisting happens before the query so that the GetMulti below runs inside the
				' entity's transaction.
				If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_currencyCollectionViaEmployeeSalaryDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The predicate is identical in every method here. Only the relations passed to
				' GetMulti decide which target table is joined through salary-detail rows.
				filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))
				' An unforced fetch merges into the current contents, so repeated unforced loads
				' under an always-fetch flag add to the collection instead of replacing it.
				_currencyCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_currencyCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Currencies are joined to the cheque through salary-detail rows by the relation
				' set named here.
				_currencyCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeeSalaryDetail"))
				_currencyCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
				_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = True
			End If
			Return _currencyCollectionViaEmployeeSalaryDetail
		End Function

		Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeeSalaryDetail(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_currencyCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
			_currencyCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiCustomerCollectionViaCustomerPaymentVoucher(forceFetch As Boolean) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			' Forwards with the collection's current factory, so a factory set by an earlier call
			' stays in use.
			Return GetMultiCustomerCollectionViaCustomerPaymentVoucher(forceFetch, _customerCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		Public Overridable Function GetMultiCustomerCollectionViaCustomerPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			' Skips the query during serialization and deserialization, so building or rebuilding
			' the entity does not trigger database reads.
			If (Not _alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerPaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_customerCollectionViaCustomerPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The comparison value is read from this entity at call time.
				filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))
				_customerCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_customerCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Customers are joined to the cheque through customer payment voucher rows.
				_customerCollectionViaCustomerPaymentVoucher.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerPaymentVoucher"))
				_customerCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
				' Marks this collection only. Every relation's cache state is independent of the
				' others.
				_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = True
			End If
			Return _customerCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary>
		''' A sort clause of Nothing is stored as given and takes effect on the next fetch.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerPaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_customerCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
			_customerCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiEmployeeCollectionViaEmployeePaymentVoucher(forceFetch As Boolean) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			' Delegates to the full overload below.
			Return GetMultiEmployeeCollectionViaEmployeePaymentVoucher(forceFetch, _employeeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		Public Overridable Function GetMultiEmployeeCollectionViaEmployeePaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			' A forced call always queries unless serialization, deserialization or design mode is
			' active.
			If (Not _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher Or forceFetch Or _alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))
				' The forced path clears employees loaded by earlier calls before refilling.
				_employeeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_employeeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Employees are reached through employee payment voucher rows. The salary-detail
				' path below loads a separate collection that can hold some of the same employees.
				_employeeCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeePaymentVoucher"))
				_employeeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = True
			End If
			' Callers that keep this reference see later refreshes, because the same instance is
			' refilled.
			Return _employeeCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary>
		''' Sets the sort and cap for the voucher path only. The salary-detail employee collection
		''' has its own setter.
		''' </summary>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeePaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_employeeCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			_employeeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiEmployeeCollectionViaEmployeeSalaryDetail(forceFetch As Boolean) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			' Delegates to the full overload below with the collection's current factory.
			Return GetMultiEmployeeCollectionViaEmployeeSalaryDetail(forceFetch, _employeeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		Public Overridable Function GetMultiEmployeeCollectionViaEmployeeSalaryDetail(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			' Cache state is separate from the payment-voucher employee collection, so loading one
			' leaves the other unloaded.
			If (Not _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail Or forceFetch Or _alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeCollectionViaEmployeeSalaryDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))
				' Merging or clearing follows forceFetch, as in the other relations.
				_employeeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_employeeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' This relation name selects the join through salary-detail rows.
				_employeeCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeeSalaryDetail"))
				_employeeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
				' Marks this collection as loaded once GetMulti has returned.
				_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = True
			End If
			Return _employeeCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary>
		''' The cap and sort are applied on the next fetch of this collection only.
		''' </summary>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeeSalaryDetail(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_employeeCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
			_employeeCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(forceFetch As Boolean) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
			' Forwards to the full overload below.
			Return GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(forceFetch, _employeePurposeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		Public Overridable Function GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
			' Same fetch rule, with its own already-fetched and always-fetch flags.
			If (Not _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher Or forceFetch Or _alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _employeePurposeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeePurposeCollectionViaEmployeePaymentVoucher)
				End If
				' The filter is rebuilt on each fetch, with no state carried between calls.
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))
				_employeePurposeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_employeePurposeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Employee purposes are reached through employee payment voucher rows.
				_employeePurposeCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("EmployeePurposeCollectionViaEmployeePaymentVoucher"))
				_employeePurposeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
				' Once set, only a forced call or the always-fetch flag can reload this
				' collection.
				_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = True
			End If
			Return _employeePurposeCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary>
		''' Takes effect on the next actual fetch of this collection.
		''' </summary>
		Public Overridable Sub SetCollectionParametersEmployeePurposeCollectionViaEmployeePaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_employeePurposeCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			_employeePurposeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(forceFetch As Boolean) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection
			' Forwards to the full overload below.
			Return GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(forceFetch, _employeeSalaryCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		Public Overridable Function GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection
			' Same conditions as the other relations. The collection is loaded on first use.
			If (Not _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail Or forceFetch Or _alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeSalaryCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeSalaryCollectionViaEmployeeSalaryDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))
				' An unforced fetch adds rows to the existing contents. A forced fetch clears them
				' first.
				_employeeSalaryCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_employeeSalaryCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Employee salaries are joined through salary-detail rows.
				_employeeSalaryCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("EmployeeSalaryCollectionViaEmployeeSalaryDetail"))
				_employeeSalaryCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
				_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = True
			End If
			Return _employeeSalaryCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary>
		''' The sort and cap apply to the next salary fetch.
		''' </summary>
		Public Overridable Sub SetCollectionParametersEmployeeSalaryCollectionViaEmployeeSalaryDetail(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_employeeSalaryCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
			_employeeSalaryCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiPayeeCollectionViaWithdrawal(forceFetch As Boolean) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
			' Forwards to the full overload below.
			Return GetMultiPayeeCollectionViaWithdrawal(forceFetch, _payeeCollectionViaWithdrawal.EntityFactoryToUse)
		End Function

		Public Overridable Function GetMultiPayeeCollectionViaWithdrawal(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
			' This payee collection caches separately from the miscellaneous-payment payee
			' collection below.
			If (Not _alreadyFetchedPayeeCollectionViaWithdrawal Or forceFetch Or _alwaysFetchPayeeCollectionViaWithdrawal) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _payeeCollectionViaWithdrawal.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_payeeCollectionViaWithdrawal)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The predicate is the same for both payee paths. Only the relation string below
				' tells them apart.
				filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))
				_payeeCollectionViaWithdrawal.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_payeeCollectionViaWithdrawal.EntityFactoryToUse = entityFactoryToUse
				End If
				' Payees are joined through withdrawal rows.
				_payeeCollectionViaWithdrawal.GetMulti(filter, GetRelationsForField("PayeeCollectionViaWithdrawal"))
				_payeeCollectionViaWithdrawal.SuppressClearInGetMulti = False
				_alreadyFetchedPayeeCollectionViaWithdrawal = True
			End If
			Return _payeeCollectionViaWithdrawal
		End Function

		''' <summary>
		''' Sets the sort and cap for the withdrawal path only.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPayeeCollectionViaWithdrawal(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_payeeCollectionViaWithdrawal.SortClauses = sortClauses
			_payeeCollectionViaWithdrawal.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiPayeeCollectionViaMiscellaneousPayment(forceFetch As Boolean) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
			' Forwards to the full overload below.
			Return GetMultiPayeeCollectionViaMiscellaneousPayment(forceFetch, _payeeCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		Public Overridable Function GetMultiPayeeCollectionViaMiscellaneousPayment(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
			' The fetch and cache state are independent of the withdrawal payee collection.
			If (Not _alreadyFetchedPayeeCollectionViaMiscellaneousPayment Or forceFetch Or _alwaysFetchPayeeCollectionViaMiscellaneousPayment) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _payeeCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_payeeCollectionViaMiscellaneousPayment)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))
				' Merge-or-clear behavior follows forceFetch.
				_payeeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_payeeCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				' Payees are joined through miscellaneous payment rows.
				_payeeCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("PayeeCollectionViaMiscellaneousPayment"))
				_payeeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = False
				_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = True
			End If
			Return _payeeCollectionViaMiscellaneousPayment
		End Function

		''' <summary>
		''' Applies on the next fetch of this payee collection.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPayeeCollectionViaMiscellaneousPayment(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_payeeCollectionViaMiscellaneousPayment.SortClauses = sortClauses
			_payeeCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(forceFetch As Boolean) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Forwards to the full overload below.
			Return GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(forceFetch, _paymentTypeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		Public Overridable Function GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' The payment-type collection reached through employee vouchers caches apart from the
			' one reached through customer vouchers.
			If (Not _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_paymentTypeCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The predicate is the same as in the other methods. The voucher path is chosen by
				' the relation string below.
				filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))
				_paymentTypeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_paymentTypeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Payment types are joined through employee payment voucher rows.
				_paymentTypeCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaEmployeePaymentVoucher"))
				_paymentTypeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
				' Marks only the employee-voucher payment types as loaded.
				_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = True
			End If
			Return _paymentTypeCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary>
		''' Applies on the next fetch of this payment-type collection.
		''' </summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaEmployeePaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_paymentTypeCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			_paymentTypeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Passes the collection's current factory to the two-argument overload, which loads
		''' payment types reached through customer payment voucher rows.
		''' </summary>
		Public Function GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher(forceFetch As Boolean) As Global.LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Return GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher(forceFetch, _paymentTypeCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

	End Class
End Namespace
