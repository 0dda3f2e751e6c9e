Option Strict Off
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class BankAccountEntityBase
		Inherits CommonEntityBase

#Region "Class Property Declarations"

		''' <summary>Retrieves the related entities of type 'CustomerEntity' which are related to this entity by a many-to-many relation over CustomerReceiptVoucher</summary>
		Public Overridable Function GetMultiCustomerCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerCollection
			' Queries only on the first call, on a forced fetch, or when always-fetch is set.
			' While serializing, deserializing or in design mode nothing is queried and the
			' current contents are returned as they are. That may be an empty collection if
			' nothing was fetched yet.
			If ((Not _alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher) Or forceFetch Or _alwaysFetchCustomerCollectionViaCustomerReceiptVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' Enlists the collection so its query runs in this entity's transaction. The check
				' keeps it from being added a second time on repeated fetches.
				If ParticipatesInTransaction AndAlso Not _customerCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction Then
					Transaction.Add(_customerCollectionViaCustomerReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' This alias must match the one the bank account table carries in the relation set
				' from GetRelationsForField. Otherwise the predicate names a table that is not
				' part of the join. The value compared is this entity's StrBankAccountId as it is
				' at call time.
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, StrBankAccountId, "BankAccountEntity__"))
				' When the fetch is not forced, the collection is not cleared first. Rows read now
				' are merged with the entities already in it, including any added in memory. A
				' forced fetch clears it first, so afterwards it holds only what the database
				' returned.
				_customerCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				' Passing Nothing keeps the factory the collection already has.
				If entityFactoryToUse IsNot Nothing Then
					_customerCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_customerCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("CustomerCollectionViaCustomerReceiptVoucher"))
				' Reset straight after the fetch so that a later direct GetMulti on this
				' collection clears it as usual. The suppression applies only to this lazy load.
				_customerCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti=False
				' Set only after GetMulti returns. If the fetch throws, the flag stays False and
				' the next call queries again.
				_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher  = True
			End If
			' Always the same collection instance, so a reference a caller kept from an earlier
			' call shows the reloaded contents after a forced fetch.
			Return _customerCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'CustomerCollectionViaCustomerReceiptVoucher'. These settings will be taken into account
		''' when the property CustomerCollectionViaCustomerReceiptVoucher is requested or GetMultiCustomerCollectionViaCustomerReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCustomerCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Sort and limit are stored on the collection and take effect at the next fetch.
			' Entities already loaded are neither re-sorted nor trimmed. A later fetch without
			' forceFetch merges into them, so only a forced fetch gives a list that honours both
			' settings.
			_customerCollectionViaCustomerReceiptVoucher.SortClauses=sortClauses
			_customerCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves the related entity of type 'EmployeeEntity' which is related to this entity by a many-to-many relation over EmployeePaymentVoucher</summary>
		Public Function GetMultiEmployeeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As EmployeeCollection
			' Hands the collection's own current factory back in, so this overload never changes
			' the factory.
			Return GetMultiEmployeeCollectionViaEmployeePaymentVoucher(forceFetch, _employeeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'EmployeeEntity' which are related to this entity by a many-to-many relation over EmployeePaymentVoucher</summary>
		Public Overridable Function GetMultiEmployeeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeCollection
			' Same loading rules as the customer fetch above. This employee list is cached apart
			' from the lists reached over salary details and receipt vouchers. Fetching one
			' neither fills nor marks the others as fetched.
			If ((Not _alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher) Or forceFetch Or _alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					Transaction.Add(_employeeCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, StrBankAccountId, "BankAccountEntity__"))
				' Not forced means merge into what is loaded; forced means clear first, as in the
				' customer fetch.
				_employeeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_employeeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_employeeCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeePaymentVoucher"))
				' Restored so direct GetMulti calls on this collection clear again.
				_employeeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti=False
				' Stays False if the fetch above throws, so the next call retries.
				_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher  = True
			End If
			Return _employeeCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
		''' when the property EmployeeCollectionViaEmployeePaymentVoucher is requested or GetMultiEmployeeCollectionViaEmployeePaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Stored for the next fetch only; loaded entities are not re-sorted or trimmed.
			_employeeCollectionViaEmployeePaymentVoucher.SortClauses=sortClauses
			_employeeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves the related entity of type 'EmployeeEntity' which is related to this entity by a many-to-many relation over EmployeeSalaryDetail</summary>
		Public Function GetMultiEmployeeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As EmployeeCollection
			' Passes the collection's current factory back in, so the factory stays as it is.
			Return GetMultiEmployeeCollectionViaEmployeeSalaryDetail(forceFetch, _employeeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'EmployeeEntity' which are related to this entity by a many-to-many relation over EmployeeSalaryDetail</summary>
		Public Overridable Function GetMultiEmployeeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeCollection
			' Same rules as the other fetches, filtered on this account's id. This cache is
			' separate from the employee lists over payment and receipt vouchers.
			If ((Not _alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail) Or forceFetch Or _alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					Transaction.Add(_employeeCollectionViaEmployeeSalaryDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, StrBankAccountId, "BankAccountEntity__"))
				' Merge without forcing, clear first when forced.
				_employeeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_employeeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				_employeeCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeeSalaryDetail"))
				_employeeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=False
				' Marked only after a successful fetch.
				_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail  = True
			End If
			Return _employeeCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
		''' when the property EmployeeCollectionViaEmployeeSalaryDetail is requested or GetMultiEmployeeCollectionViaEmployeeSalaryDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Stored for the next fetch only; force a fetch to see it applied.
			_employeeCollectionViaEmployeeSalaryDetail.SortClauses=sortClauses
			_employeeCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves the related entity of type 'EmployeeEntity' which is related to this entity by a many-to-many relation over EmployeeReceiptVoucher</summary>
		Public Function GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As EmployeeCollection
			' Passes the collection's current factory back in, so the factory stays as it is.
			Return GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(forceFetch, _employeeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'EmployeeEntity' which are related to this entity by a many-to-many relation over EmployeeReceiptVoucher</summary>
		Public Overridable Function GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeCollection
			' Same rules again; this employee list over receipt vouchers has its own fetched flag
			' and its own sort and limit settings.
			If ((Not _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher) Or forceFetch Or _alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					Transaction.Add(_employeeCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, StrBankAccountId, "BankAccountEntity__"))
				' Merge without forcing, clear first when forced.
				_employeeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_employeeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_employeeCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeeReceiptVoucher"))
				_employeeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=False
				' Marked only after a successful fetch.
				_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher  = True
			End If
			Return _employeeCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
		''' when the property EmployeeCollectionViaEmployeeReceiptVoucher is requested or GetMultiEmployeeCollectionViaEmployeeReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Stored for the next fetch only; force a fetch to see it applied.
			_employeeCollectionViaEmployeeReceiptVoucher.SortClauses=sortClauses
			_employeeCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves the related entity of type 'EmployeePurposeEntity' which is related to this entity by a many-to-many relation over EmployeeReceiptVoucher</summary>
		Public Function GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As EmployeePurposeCollection
			' Passes the collection's current factory back in, so the factory stays as it is.
			Return GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(forceFetch, _employeePurposeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'EmployeePurposeEntity' which are related to this entity by a many-to-many relation over EmployeeReceiptVoucher</summary>
		Public Overridable Function GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeePurposeCollection
			' Purposes over receipt vouchers. Loading follows the same rules, with a cache
			' separate from the purposes over payment vouchers.
			If ((Not _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher) Or forceFetch Or _alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _employeePurposeCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					Transaction.Add(_employeePurposeCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, StrBankAccountId, "BankAccountEntity__"))
				' Merge without forcing, clear first when forced.
				_employeePurposeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_employeePurposeCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_employeePurposeCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("EmployeePurposeCollectionViaEmployeeReceiptVoucher"))
				_employeePurposeCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher  = True
			End If
			Return _employeePurposeCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeePurposeCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
		''' when the property EmployeePurposeCollectionViaEmployeeReceiptVoucher is requested or GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeePurposeCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Stored for the next fetch only; force a fetch to see it applied.
			_employeePurposeCollectionViaEmployeeReceiptVoucher.SortClauses=sortClauses
			_employeePurposeCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves the related entity of type 'EmployeePurposeEntity' which is related to this entity by a many-to-many relation over EmployeePaymentVoucher</summary>
		Public Function GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As EmployeePurposeCollection
			' Passes the collection's current factory back in, so the factory stays as it is.
			Return GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(forceFetch, _employeePurposeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'EmployeePurposeEntity' which are related to this entity by a many-to-many relation over EmployeePaymentVoucher</summary>
		Public Overridable Function GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeePurposeCollection
			' Purposes over payment vouchers. Same rules, separate cache and flags from the
			' receipt-voucher list.
			If ((Not _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher) Or forceFetch Or _alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _employeePurposeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					Transaction.Add(_employeePurposeCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, StrBankAccountId, "BankAccountEntity__"))
				' Merge without forcing, clear first when forced.
				_employeePurposeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_employeePurposeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_employeePurposeCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("EmployeePurposeCollectionViaEmployeePaymentVoucher"))
				_employeePurposeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher  = True
			End If
			Return _employeePurposeCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeePurposeCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
		''' when the property EmployeePurposeCollectionViaEmployeePaymentVoucher is requested or GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeePurposeCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Stored for the next fetch only; force a fetch to see it applied.
			_employeePurposeCollectionViaEmployeePaymentVoucher.SortClauses=sortClauses
			_employeePurposeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves the related entity of type 'EmployeeSalaryEntity' which is related to this entity by a many-to-many relation over EmployeeSalaryDetail</summary>
		Public Function GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As EmployeeSalaryCollection
			' Passes the collection's current factory back in, so the factory stays as it is.
			Return GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(forceFetch, _employeeSalaryCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'EmployeeSalaryEntity' which are related to this entity by a many-to-many relation over EmployeeSalaryDetail</summary>
		Public Overridable Function GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeSalaryCollection
			' Salaries over salary details. The employee list over the same salary details is a
			' separate cache, so loading one does not load the other.
			If ((Not _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail) Or forceFetch Or _alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _employeeSalaryCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					Transaction.Add(_employeeSalaryCollectionViaEmployeeSalaryDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, StrBankAccountId, "BankAccountEntity__"))
				' Merge without forcing, clear first when forced.
				_employeeSalaryCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_employeeSalaryCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				_employeeSalaryCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("EmployeeSalaryCollectionViaEmployeeSalaryDetail"))
				_employeeSalaryCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail  = True
			End If
			Return _employeeSalaryCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeSalaryCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
		''' when the property EmployeeSalaryCollectionViaEmployeeSalaryDetail is requested or GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeSalaryCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Stored for the next fetch only; force a fetch to see it applied.
			_employeeSalaryCollectionViaEmployeeSalaryDetail.SortClauses=sortClauses
			_employeeSalaryCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves the related entity of type 'PayeeEntity' which is related to this entity by a many-to-many relation over MiscellaneousPayment</summary>
		Public Function GetMultiPayeeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As PayeeCollection
			' Passes the collection's current factory back in, so the factory stays as it is.
			Return GetMultiPayeeCollectionViaMiscellaneousPayment(forceFetch, _payeeCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'PayeeEntity' which are related to this entity by a many-to-many relation over MiscellaneousPayment</summary>
		Public Overridable Function GetMultiPayeeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PayeeCollection
			' Payees over miscellaneous payments. Kept apart from the payees over withdrawals, so
			' a payee linked both ways can appear in both lists.
			If ((Not _alreadyFetchedPayeeCollectionViaMiscellaneousPayment) Or forceFetch Or _alwaysFetchPayeeCollectionViaMiscellaneousPayment) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _payeeCollectionViaMiscellaneousPayment.ParticipatesInTransaction Then
					Transaction.Add(_payeeCollectionViaMiscellaneousPayment)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, StrBankAccountId, "BankAccountEntity__"))
				' Merge without forcing, clear first when forced.
				_payeeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_payeeCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				_payeeCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("PayeeCollectionViaMiscellaneousPayment"))
				_payeeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti=False
				_alreadyFetchedPayeeCollectionViaMiscellaneousPayment  = True
			End If
			Return _payeeCollectionViaMiscellaneousPayment
		End Function

		''' <summary>Sets the collection parameters for the collection for 'PayeeCollectionViaMiscellaneousPayment'. These settings will be taken into account
		''' when the property PayeeCollectionViaMiscellaneousPayment is requested or GetMultiPayeeCollectionViaMiscellaneousPayment is called.</summary>
		Public Overridable Sub SetCollectionParametersPayeeCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Stored for the next fetch only; force a fetch to see it applied.
			_payeeCollectionViaMiscellaneousPayment.SortClauses=sortClauses
			_payeeCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves the related entity of type 'PayeeEntity' which is related to this entity by a many-to-many relation over Withdrawal</summary>
		Public Function GetMultiPayeeCollectionViaWithdrawal(ByVal forceFetch As Boolean) As PayeeCollection
			' Passes the collection's current factory back in, so the factory stays as it is.
			Return GetMultiPayeeCollectionViaWithdrawal(forceFetch, _payeeCollectionViaWithdrawal.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'PayeeEntity' which are related to this entity by a many-to-many relation over Withdrawal</summary>
		Public Overridable Function GetMultiPayeeCollectionViaWithdrawal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PayeeCollection
			' Payees over withdrawals. Same rules, with a cache of its own.
			If ((Not _alreadyFetchedPayeeCollectionViaWithdrawal) Or forceFetch Or _alwaysFetchPayeeCollectionViaWithdrawal) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _payeeCollectionViaWithdrawal.ParticipatesInTransaction Then
					Transaction.Add(_payeeCollectionViaWithdrawal)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, StrBankAccountId, "BankAccountEntity__"))
				' Merge without forcing, clear first when forced.
				_payeeCollectionViaWithdrawal.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_payeeCollectionViaWithdrawal.EntityFactoryToUse = entityFactoryToUse
				End If
				_payeeCollectionViaWithdrawal.GetMulti(filter, GetRelationsForField("PayeeCollectionViaWithdrawal"))
				_payeeCollectionViaWithdrawal.SuppressClearInGetMulti=False
				_alreadyFetchedPayeeCollectionViaWithdrawal  = True
			End If
			Return _payeeCollectionViaWithdrawal
		End Function

		''' <summary>Sets the collection parameters for the collection for 'PayeeCollectionViaWithdrawal'. These settings will be taken into account
		''' when the property PayeeCollectionViaWithdrawal is requested or GetMultiPayeeCollectionViaWithdrawal is called.</summary>
		Public Overridable Sub SetCollectionParametersPayeeCollectionViaWithdrawal(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Stored for the next fetch only; force a fetch to see it applied.
			_payeeCollectionViaWithdrawal.SortClauses=sortClauses
			_payeeCollectionViaWithdrawal.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves the related entity of type 'PaymentTypeEntity' which is related to this entity by a many-to-many relation over CustomerPaymentVoucher</summary>
		Public Function GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As PaymentTypeCollection
			' Passes the collection's current factory back in, so the factory stays as it is.
			Return GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher(forceFetch, _paymentTypeCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves the related entities of type 'PaymentTypeEntity' which are related to this entity by a many-to-many relation over CustomerPaymentVoucher</summary>
		Public Overridable Function GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As PaymentTypeCollection
			' Payment types over customer payment vouchers. Same loading rules as the other lists.
			If ((Not _alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher) Or forceFetch Or _alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _paymentTypeCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
					Transaction.Add(_paymentTypeCollectionViaCustomerPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, StrBankAccountId, "BankAccountEntity__"))
				' Merge without forcing, clear first when forced.
				_paymentTypeCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_paymentTypeCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_paymentTypeCollectionViaCustomerPaymentVoucher.GetMulti(filter, GetRelationsForField("PaymentTypeCollectionViaCustomerPaymentVoucher"))
				_paymentTypeCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher  = True
			End If
			Return _paymentTypeCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for 'PaymentTypeCollectionViaCustomerPaymentVoucher'. These settings will be taken into account
		''' when the property PaymentTypeCollectionViaCustomerPaymentVoucher is requested or GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersPaymentTypeCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Stored for the next fetch only; force a fetch to see it applied.
			_paymentTypeCollectionViaCustomerPaymentVoucher.SortClauses=sortClauses
			_paymentTypeCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


#End Region

	End Class
End Namespace
