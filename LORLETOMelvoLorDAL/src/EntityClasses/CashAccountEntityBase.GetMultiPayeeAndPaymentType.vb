Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace EntityClasses
''' <summary>Entity base class which represents the base class of the Entity <see cref="CashAccountEntity"/>. </summary>
Partial Public MustInherit Class CashAccountEntityBase
	Inherits CommonEntityBase

		''' <summary>Gets a collection of EmployeePurposeEntity instances, using the relation which resolves to the Field instances that are related to the current Entity instance</summary>
		Public Overridable Function GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
			' The collection is loaded on first use, on forceFetch, or every time when the
			' always-fetch flag is set. Otherwise the copy already held is returned without a
			' database call. While the entity is being serialized or deserialized, or runs in a
			' designer, no query is made even with forceFetch, and the current contents come back
			' unchanged.
			If (Not _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher Or forceFetch Or _alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' Adding the collection to the entity's transaction makes the fetch run inside
				' that transaction. The check keeps it from being added twice on repeated fetches.
				If MyBase.ParticipatesInTransaction AndAlso Not _employeePurposeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeePurposeCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The predicate names the cash account table by the alias "CashAccountEntity__".
				' The relations passed to GetMulti for this field must therefore join that table
				' under the same alias, and renaming one without the other breaks the query. The
				' filter is on this entity's own key, so only rows linked to this cash account
				' through the intermediate records come back.
				filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
				' Es muessen nur noch die Entitaeten entsprechend des Filters aus der DB geholt werden.
				' Der Filter wird hierbei als Parameter mit uebergeben.
				_employeePurposeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				' A null factory leaves the collection's current factory in place. A factory
				' passed here stays set on the collection for later fetches as well.
				If (entityFactoryToUse IsNot Nothing) Then
					_employeePurposeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' SuppressClearInGetMulti was set to Not forceFetch just above. A forced fetch
				' empties the collection before loading. A first load or an always-fetch load
				' keeps the entities already in it, such as ones a caller added but has not saved.
				_employeePurposeCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("EmployeePurposeCollectionViaEmployeePaymentVoucher"))
				' The flag is reset right after the fetch so that GetMulti called directly on this
				' shared collection elsewhere clears it as usual. If GetMulti throws, this line
				' and the next are skipped: the suppress flag stays as set and the collection is
				' not marked fetched, so the next call runs the query again.
				_employeePurposeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = False
				' This is set only after a successful load. From here on, calls without forceFetch
				' or always-fetch return the cached collection.
				_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = True
			End If
			' The same collection instance is returned on every call, so changes one caller makes
			' to it are seen by every other caller of this entity.
			Return _employeePurposeCollectionViaEmployeePaymentVoucher
		End Function


		''' <summary>Sets the collection parameters for the collection for 'EmployeePurposeCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
		''' when the property EmployeePurposeCollectionViaEmployeePaymentVoucher is requested or GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeePurposeCollectionViaEmployeePaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)

			' Set the sortClauses and MaxNumberOfItemsToReturn on the referenced Get Multi Method parameters
			_employeePurposeCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			' Sorting and the limit are stored on the collection and only used by its next fetch.
			' After the first load, a call here changes nothing until a fetch runs again through
			' forceFetch or the always-fetch flag.
			_employeePurposeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Gets a collection of EmployeePurposeEntity instances, using the relation which resolves to the Field instances that are related to the current Entity instance</summary>
		Public Function GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
			' Passing the collection's own factory leaves it as it is, so this overload fetches
			' with whatever factory the collection already has.
			Return GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(forceFetch, _employeePurposeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Gets a collection of EmployeePurposeEntity instances, using the relation which resolves to the Field instances that are related to the current Entity instance</summary>
		Public Overridable Function GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
			' This follows the same load rules as the payment-voucher purpose fetch: first use,
			' forceFetch or always-fetch, and never while serializing, deserializing or in design
			' mode.
			If (Not _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher Or forceFetch Or _alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _employeePurposeCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeePurposeCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The "CashAccountEntity__" alias here has to match the one used by the relations
				' for EmployeePurposeCollectionViaEmployeeReceiptVoucher.
				filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
				' Es muessen nur noch die Entitaeten entsprechend des Filters aus der DB geholt werden.
				' Der Filter wird hierbei als Parameter mit uebergeben.
				_employeePurposeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_employeePurposeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_employeePurposeCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("EmployeePurposeCollectionViaEmployeeReceiptVoucher"))
				' If GetMulti throws, this reset and the fetched mark are skipped, so the next
				' call queries again.
				_employeePurposeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = True
			End If
			Return _employeePurposeCollectionViaEmployeeReceiptVoucher
		End Function


		''' <summary>Sets the collection parameters for the collection for 'EmployeePurposeCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
		''' when the property EmployeePurposeCollectionViaEmployeeReceiptVoucher is requested or GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeePurposeCollectionViaEmployeeReceiptVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)

			' Set the sortClauses and MaxNumberOfItemsToReturn on the referenced Get Multi Method parameters
			_employeePurposeCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
			' These settings apply only to the next fetch, not to a collection that is already
			' loaded.
			_employeePurposeCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Gets a collection of EmployeeSalaryEntity instances, using the relation which resolves to the Field instances that are related to the current Entity instance</summary>
		Public Function GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection
			' Reuses the collection's current factory, so the factory stays as it is.
			Return GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(forceFetch, _employeeSalaryCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		''' <summary>Gets a collection of EmployeeSalaryEntity instances, using the relation which resolves to the Field instances that are related to the current Entity instance</summary>
		Public Overridable Function GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection
			' Loads on first use, forceFetch or always-fetch, but never while serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail Or forceFetch Or _alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeSalaryCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeSalaryCollectionViaEmployeeSalaryDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' This alias must match the one in the relations for
				' EmployeeSalaryCollectionViaEmployeeSalaryDetail.
				filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
				' Es muessen nur noch die Entitaeten entsprechend des Filters aus der DB geholt werden.
				' Der Filter wird hierbei als Parameter mit uebergeben.
				_employeeSalaryCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_employeeSalaryCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				_employeeSalaryCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("EmployeeSalaryCollectionViaEmployeeSalaryDetail"))
				' If GetMulti throws, this reset is skipped and the collection stays unmarked, so
				' the query runs again next time.
				_employeeSalaryCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
				_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = True
			End If
			Return _employeeSalaryCollectionViaEmployeeSalaryDetail
		End Function


		''' <summary>Sets the collection parameters for the collection for 'EmployeeSalaryCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
		''' when the property EmployeeSalaryCollectionViaEmployeeSalaryDetail is requested or GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeSalaryCollectionViaEmployeeSalaryDetail(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)

			' Set the sortClauses and MaxNumberOfItemsToReturn on the referenced Get Multi Method parameters
			_employeeSalaryCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
			' A new limit or sort is not applied until the collection is fetched again.
			_employeeSalaryCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Gets a collection of PayeeEntity instances, using the relation which resolves to the Field instances that are related to the current Entity instance</summary>
		Public Function GetMultiPayeeCollectionViaMiscellaneousPayment(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
			' Reuses the collection's current factory, so the factory stays as it is.
			Return GetMultiPayeeCollectionViaMiscellaneousPayment(forceFetch, _payeeCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		''' <summary>Gets a collection of PayeeEntity instances, using the relation which resolves to the Field instances that are related to the current Entity instance</summary>
		Public Overridable Function GetMultiPayeeCollectionViaMiscellaneousPayment(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
			' Loads on first use, forceFetch or always-fetch, but never while serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedPayeeCollectionViaMiscellaneousPayment Or forceFetch Or _alwaysFetchPayeeCollectionViaMiscellaneousPayment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _payeeCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_payeeCollectionViaMiscellaneousPayment)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' This alias must match the one in the relations for
				' PayeeCollectionViaMiscellaneousPayment.
				filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
				' Es muessen nur noch die Entitaeten entsprechend des Filters aus der DB geholt werden.
				' Der Filter wird hierbei als Parameter mit uebergeben.
				_payeeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_payeeCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				_payeeCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("PayeeCollectionViaMiscellaneousPayment"))
				' If GetMulti throws, this reset is skipped and the collection stays unmarked, so
				' the query runs again next time.
				_payeeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = False
				_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = True
			End If
			Return _payeeCollectionViaMiscellaneousPayment
		End Function


		''' <summary>Sets the collection parameters for the collection for 'PayeeCollectionViaMiscellaneousPayment'. These settings will be taken into account
		''' when the property PayeeCollectionViaMiscellaneousPayment is requested or GetMultiPayeeCollectionViaMiscellaneousPayment is called.</summary>
		Public Overridable Sub SetCollectionParametersPayeeCollectionViaMiscellaneousPayment(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)

			' Set the sortClauses and MaxNumberOfItemsToReturn on the referenced Get Multi Method parameters
			_payeeCollectionViaMiscellaneousPayment.SortClauses = sortClauses
			' A new limit or sort is not applied until the collection is fetched again.
			_payeeCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Gets a collection of PayeeEntity instances, using the relation which resolves to the Field instances that are related to the current Entity instance</summary>
		Public Function GetMultiPayeeCollectionViaWithdrawal(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
			' Reuses the collection's current factory, so the factory stays as it is.
			Return GetMultiPayeeCollectionViaWithdrawal(forceFetch, _payeeCollectionViaWithdrawal.EntityFactoryToUse)
		End Function

		''' <summary>Gets a collection of PayeeEntity instances, using the relation which resolves to the Field instances that are related to the current Entity instance</summary>
		Public Overridable Function GetMultiPayeeCollectionViaWithdrawal(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection
			' Loads on first use, forceFetch or always-fetch, but never while serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedPayeeCollectionViaWithdrawal Or forceFetch Or _alwaysFetchPayeeCollectionViaWithdrawal) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _payeeCollectionViaWithdrawal.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_payeeCollectionViaWithdrawal)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' This alias must match the one in the relations for PayeeCollectionViaWithdrawal.
				filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
				' Es muessen nur noch die Entitaeten entsprechend des Filters aus der DB geholt werden.
				' Der Filter wird hierbei als Parameter mit uebergeben.
				_payeeCollectionViaWithdrawal.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_payeeCollectionViaWithdrawal.EntityFactoryToUse = entityFactoryToUse
				End If
				_payeeCollectionViaWithdrawal.GetMulti(filter, GetRelationsForField("PayeeCollectionViaWithdrawal"))
				' If GetMulti throws, this reset is skipped and the collection stays unmarked, so
				' the query runs again next time.
				_payeeCollectionViaWithdrawal.SuppressClearInGetMulti = False
				_alreadyFetchedPayeeCollectionViaWithdrawal = True
			End If
			Return _payeeCollectionViaWithdrawal
		End Function


		''' <summary>Sets the collection parameters for the collection for 'PayeeCollectionViaWithdrawal'. These settings will be taken into account
		''' when the property PayeeCollectionViaWithdrawal is requested or GetMultiPayeeCollectionViaWithdrawal is called.</summary>
		Public Overridable Sub SetCollectionParametersPayeeCollectionViaWithdrawal(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)

			' Set the sortClauses and MaxNumberOfItemsToReturn on the referenced Get Multi Method parameters
			_payeeCollectionViaWithdrawal.SortClauses = sortClauses
			' A new limit or sort is not applied until the collection is fetched again.
			_payeeCollectionViaWithdrawal.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Gets a collection of PaymentTypeEntity instances, using the relation which resolves to the Field instances that are related to the current Entity instance</summary>
		Public Function GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Reuses the collection's current factory, so the factory stays as it is.
			Return GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher(forceFetch, _paymentTypeCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Gets a collection of PaymentTypeEntity instances, using the relation which resolves to the Field instances that are related to the current Entity instance</summary>
		Public Overridable Function GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Loads on first use, forceFetch or always-fetch, but never while serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_paymentTypeCollectionViaCustomerReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' This alias must match the one in the relations for
				' PaymentTypeCollectionViaCustomerReceiptVoucher.
				filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
				' Es muessen nur noch die Entitaeten entsprechend des Filters aus der DB geholt werden.
				' Der Filter wird hierbei als Parameter mit uebergeben.
				_paymentTypeCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_paymentTypeCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_paymentTypeCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaCustomerReceiptVoucher"))
				' If GetMulti throws, this reset is skipped and the collection stays unmarked, so
				' the query runs again next time.
				_paymentTypeCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = True
			End If
			Return _paymentTypeCollectionViaCustomerReceiptVoucher
		End Function


		''' <summary>Sets the collection parameters for the collection for 'PaymentTypeCollectionViaCustomerReceiptVoucher'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaCustomerReceiptVoucher is requested or GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaCustomerReceiptVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)

			' Set the sortClauses and MaxNumberOfItemsToReturn on the referenced Get Multi Method parameters
			_paymentTypeCollectionViaCustomerReceiptVoucher.SortClauses = sortClauses
			' A new limit or sort is not applied until the collection is fetched again.
			_paymentTypeCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Gets a collection of PaymentTypeEntity instances, using the relation which resolves to the Field instances that are related to the current Entity instance</summary>
		Public Function GetMultiPaymentTypeCollectionViaWithdrawal(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Reuses the collection's current factory, so the factory stays as it is.
			Return GetMultiPaymentTypeCollectionViaWithdrawal(forceFetch, _paymentTypeCollectionViaWithdrawal.EntityFactoryToUse)
		End Function

		''' <summary>Gets a collection of PaymentTypeEntity instances, using the relation which resolves to the Field instances that are related to the current Entity instance</summary>
		Public Overridable Function GetMultiPaymentTypeCollectionViaWithdrawal(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Loads on first use, forceFetch or always-fetch, but never while serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedPaymentTypeCollectionViaWithdrawal Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaWithdrawal) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaWithdrawal.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_paymentTypeCollectionViaWithdrawal)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' This alias must match the one in the relations for
				' PaymentTypeCollectionViaWithdrawal.
				filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
				' Es muessen nur noch die Entitaeten entsprechend des Filters aus der DB geholt werden.
				' Der Filter wird hierbei als Parameter mit uebergeben.
				_paymentTypeCollectionViaWithdrawal.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_paymentTypeCollectionViaWithdrawal.EntityFactoryToUse = entityFactoryToUse
				End If
				_paymentTypeCollectionViaWithdrawal.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaWithdrawal"))
				' If GetMulti throws, this reset is skipped and the collection stays unmarked, so
				' the query runs again next time.
				_paymentTypeCollectionViaWithdrawal.SuppressClearInGetMulti = False
				_alreadyFetchedPaymentTypeCollectionViaWithdrawal = True
			End If
			Return _paymentTypeCollectionViaWithdrawal
		End Function


		''' <summary>Sets the collection parameters for the collection for 'PaymentTypeCollectionViaWithdrawal'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaWithdrawal is requested or GetMultiPaymentTypeCollectionViaWithdrawal is called.</summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaWithdrawal(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)

			' Set the sortClauses and MaxNumberOfItemsToReturn on the referenced Get Multi Method parameters
			_paymentTypeCollectionViaWithdrawal.SortClauses = sortClauses
			' A new limit or sort is not applied until the collection is fetched again.
			_paymentTypeCollectionViaWithdrawal.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Gets a collection of PaymentTypeEntity instances, using the relation which resolves to the Field instances that are related to the current Entity instance</summary>
		Public Function GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Reuses the collection's current factory, so the factory stays as it is.
			Return GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher(forceFetch, _paymentTypeCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Gets a collection of PaymentTypeEntity instances, using the relation which resolves to the Field instances that are related to the current Entity instance</summary>
		Public Overridable Function GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Loads on first use, forceFetch or always-fetch, but never while serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_paymentTypeCollectionViaCustomerPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' This alias must match the one in the relations for
				' PaymentTypeCollectionViaCustomerPaymentVoucher.
				filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
				' Es muessen nur noch die Entitaeten entsprechend des Filters aus der DB geholt werden.
				' Der Filter wird hierbei als Parameter mit uebergeben.
				_paymentTypeCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_paymentTypeCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_paymentTypeCollectionViaCustomerPaymentVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaCustomerPaymentVoucher"))
				' If GetMulti throws, this reset is skipped and the collection stays unmarked, so
				' the query runs again next time.
				_paymentTypeCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = True
			End If
			Return _paymentTypeCollectionViaCustomerPaymentVoucher
		End Function


		''' <summary>Sets the collection parameters for the collection for 'PaymentTypeCollectionViaCustomerPaymentVoucher'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaCustomerPaymentVoucher is requested or GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaCustomerPaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)

			' Set the sortClauses and MaxNumberOfItemsToReturn on the referenced Get Multi Method parameters
			_paymentTypeCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
			' A new limit or sort is not applied until the collection is fetched again.
			_paymentTypeCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Gets a collection of PaymentTypeEntity instances, using the relation which resolves to the Field instances that are related to the current Entity instance</summary>
		Public Function GetMultiPaymentTypeCollectionViaVendorReceiptVoucher(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Reuses the collection's current factory, so the factory stays as it is.
			Return GetMultiPaymentTypeCollectionViaVendorReceiptVoucher(forceFetch, _paymentTypeCollectionViaVendorReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Gets a collection of PaymentTypeEntity instances, using the relation which resolves to the Field instances that are related to the current Entity instance</summary>
		Public Overridable Function GetMultiPaymentTypeCollectionViaVendorReceiptVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Loads on first use, forceFetch or always-fetch, but never while serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaVendorReceiptVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_paymentTypeCollectionViaVendorReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' This alias must match the one in the relations for
				' PaymentTypeCollectionViaVendorReceiptVoucher.
				filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
				' Es muessen nur noch die Entitaeten entsprechend des Filters aus der DB geholt werden.
				' Der Filter wird hierbei als Parameter mit uebergeben.
				_paymentTypeCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_paymentTypeCollectionViaVendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_paymentTypeCollectionViaVendorReceiptVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaVendorReceiptVoucher"))
				' If GetMulti throws, this reset is skipped and the collection stays unmarked, so
				' the query runs again next time.
				_paymentTypeCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = True
			End If
			Return _paymentTypeCollectionViaVendorReceiptVoucher
		End Function


		''' <summary>Sets the collection parameters for the collection for 'PaymentTypeCollectionViaVendorReceiptVoucher'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaVendorReceiptVoucher is requested or GetMultiPaymentTypeCollectionViaVendorReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaVendorReceiptVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)

			' Set the sortClauses and MaxNumberOfItemsToReturn on the referenced Get Multi Method parameters
			_paymentTypeCollectionViaVendorReceiptVoucher.SortClauses = sortClauses
			' A new limit or sort is not applied until the collection is fetched again.
			_paymentTypeCollectionViaVendorReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Gets a collection of PaymentTypeEntity instances, using the relation which resolves to the Field instances that are related to the current Entity instance</summary>
		Public Function GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Reuses the collection's current factory, so the factory stays as it is.
			Return GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(forceFetch, _paymentTypeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		''' <summary>Gets a collection of PaymentTypeEntity instances, using the relation which resolves to the Field instances that are related to the current Entity instance</summary>
		Public Overridable Function GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			' Loads on first use, forceFetch or always-fetch, but never while serializing,
			' deserializing or in design mode.
			If (Not _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_paymentTypeCollectionViaEmployeeSalaryDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' This alias must match the one in the relations for
				' PaymentTypeCollectionViaEmployeeSalaryDetail.
				filter.Add(New FieldCompareValuePredicate(CashAccountFields.StrCashAccountId, ComparisonOperator.Equal, Me.StrCashAccountId, "CashAccountEntity__"))
				' Es muessen nur noch die Entitaeten entsprechend des Filters aus der DB geholt werden.
				' Der Filter wird hierbei als Parameter mit uebergeben.
				_paymentTypeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_paymentTypeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				_paymentTypeCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaEmployeeSalaryDetail"))
				' If GetMulti throws, this reset is skipped and the collection stays unmarked, so
				' the query runs again next time.
				_paymentTypeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
				_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = True
			End If
			Return _paymentTypeCollectionViaEmployeeSalaryDetail
		End Function


		''' <summary>Sets the collection parameters for the collection for 'PaymentTypeCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaEmployeeSalaryDetail is requested or GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaEmployeeSalaryDetail(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)

			' Set the sortClauses and MaxNumberOfItemsToReturn on the referenced Get Multi Method parameters
			_paymentTypeCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
			' A new limit or sort is not applied until the collection is fetched again.
			_paymentTypeCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


End Class
End Namespace
