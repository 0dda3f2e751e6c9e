Imports System
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	Partial Public MustInherit Class EmployeeEntityBase
		Inherits CommonEntityBase

#Region "Collection Property Declarations"
		Public Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean) As EmployeePaymentVoucherCollection
			' Passing the collection's own factory keeps the one it already uses. No filter means
			' all payment vouchers of this employee.
			Return GetMultiEmployeePaymentVoucher(forceFetch, _employeePaymentVoucher.EntityFactoryToUse, Nothing)
		End Function
		''' <summary>
		''' With no filter, every payment voucher of this employee is loaded.
		''' </summary>
		Public Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeePaymentVoucherCollection
			Return GetMultiEmployeePaymentVoucher(forceFetch, entityFactoryToUse,Nothing)
		End Function
		''' <summary>
		''' The filter only narrows the rows of this employee, and the collection's current factory
		''' is kept.
		''' </summary>
		Public Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As EmployeePaymentVoucherCollection
			Return GetMultiEmployeePaymentVoucher(forceFetch, _employeePaymentVoucher.EntityFactoryToUse, Filter)
		End Function
		''' <summary>Retrieves in the calling EmployeeEntity object all the EmployeePaymentVoucherEntity objects which are related via a relation of type 'many-to-one' with the calling EmployeeEntity object
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded collection in the calling EmployeeEntity object and force fetches the collection again from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Factory to use instead of the default one.</param>
		''' <returns>Collection with the related entities.</returns>
		Public Overridable Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As EmployeePaymentVoucherCollection
			' A fetch runs when the collection was never loaded, when the caller forces it, or
			' when the always-fetch flag is set. An always-fetch without forceFetch queries again
			' but does not clear first. During serialization, deserialization or design mode no
			' query runs, and the collection is returned as it stands, which may be empty.
			If ((Not _alreadyFetchedEmployeePaymentVoucher) Or forceFetch Or _alwaysFetchEmployeePaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' This enlists the collection in the entity's running transaction so the read
				' takes part in it. The check stops the collection being added twice on repeated
				' calls.
				If MyBase.ParticipatesInTransaction AndAlso Not _employeePaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeePaymentVoucher)
				End If
				' When forceFetch is False the collection is not cleared before the fetch, so
				' items already in it stay and fetched rows are added to them. When it is True the
				' collection is emptied and reloaded. This flag has to be set before
				' GetMultiManyToOne runs.
				Me._employeePaymentVoucher.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					' A factory passed in stays on the collection and is used by later calls that
					' take no factory. This works because the short overloads hand the
					' collection's current factory back in. Nothing leaves the current factory
					' unchanged.
					Me._employeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The employee goes in the slot for the voucher's employee relation, and every
				' other related-entity slot is Nothing. The rows are therefore matched on this
				' employee alone. A Nothing filter returns all of them, within the sort and limit
				' set through SetCollectionParametersEmployeePaymentVoucher.
				Me._employeePaymentVoucher.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Me, Nothing, Nothing, Filter)
				' This is reset straight after the fetch. Otherwise a GetMulti called directly on
				' this collection elsewhere would keep this call's setting and not clear the
				' collection first.
				Me._employeePaymentVoucher.SuppressClearInGetMulti=False
				' The flag is set only after the fetch returns. If the query throws, it stays
				' False and the next call tries again.
				_alreadyFetchedEmployeePaymentVoucher = True
			End If
			' The same collection instance is returned on every call. A caller that holds it sees
			' the effect of any later refetch or clear.
			Return _employeePaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'EmployeePaymentVoucher'. These settings will be taken into account
		''' when the property EmployeePaymentVoucher is requested or GetMultiEmployeePaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			_employeePaymentVoucher.SortClauses = sortClauses
			' set the maximum number of Items to Return
			_employeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As EmployeeReceiptVoucherCollection
			' This keeps the collection's current factory and applies no filter.
			Return GetMultiEmployeeReceiptVoucher(forceFetch, _employeeReceiptVoucher.EntityFactoryToUse, Nothing)
		End Function
		Public Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeReceiptVoucherCollection
			Return GetMultiEmployeeReceiptVoucher(forceFetch, entityFactoryToUse,Nothing)
		End Function
		Public Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As EmployeeReceiptVoucherCollection
			Return GetMultiEmployeeReceiptVoucher(forceFetch, _employeeReceiptVoucher.EntityFactoryToUse, Filter)
		End Function
		''' <summary>Retrieves in the calling EmployeeEntity object all the EmployeeReceiptVoucherEntity objects which are related via a relation of type 'many-to-one' with the calling EmployeeEntity object
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded collection in the calling EmployeeEntity object and force fetches the collection again from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Factory to use instead of the default one.</param>
		''' <returns>Collection with the related entities.</returns>
		Public Overridable Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As EmployeeReceiptVoucherCollection
			' This follows the same fetch rules as GetMultiEmployeePaymentVoucher: no query while
			' serializing, deserializing or in design mode.
			If ((Not _alreadyFetchedEmployeeReceiptVoucher) Or forceFetch Or _alwaysFetchEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeReceiptVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeReceiptVoucher)
				End If
				' When not forcing, existing items are kept and fetched rows are added. This must
				' be set before GetMultiManyToOne.
				Me._employeeReceiptVoucher.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._employeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Only the employee slot is filled, so the filter narrows this employee's receipt
				' vouchers.
				Me._employeeReceiptVoucher.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Me, Nothing, Nothing, Filter)
				' Reset so that later direct GetMulti calls on this collection clear it as usual.
				Me._employeeReceiptVoucher.SuppressClearInGetMulti=False
				' This is not reached if the fetch throws, so the next call retries.
				_alreadyFetchedEmployeeReceiptVoucher = True
			End If
			Return _employeeReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'EmployeeReceiptVoucher'. These settings will be taken into account
		''' when the property EmployeeReceiptVoucher is requested or GetMultiEmployeeReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			_employeeReceiptVoucher.SortClauses = sortClauses
			' set the maximum number of Items to Return
			_employeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiEmployeeSalaryDetail(ByVal forceFetch As Boolean) As EmployeeSalaryDetailCollection
			' This keeps the collection's current factory and applies no filter.
			Return GetMultiEmployeeSalaryDetail(forceFetch, _employeeSalaryDetail.EntityFactoryToUse, Nothing)
		End Function
		Public Function GetMultiEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeSalaryDetailCollection
			Return GetMultiEmployeeSalaryDetail(forceFetch, entityFactoryToUse,Nothing)
		End Function
		Public Function GetMultiEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As EmployeeSalaryDetailCollection
			Return GetMultiEmployeeSalaryDetail(forceFetch, _employeeSalaryDetail.EntityFactoryToUse, Filter)
		End Function
		''' <summary>Retrieves in the calling EmployeeEntity object all the EmployeeSalaryDetailEntity objects which are related via a relation of type 'many-to-one' with the calling EmployeeEntity object
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded collection in the calling EmployeeEntity object and force fetches the collection again from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Factory to use instead of the default one.</param>
		''' <returns>Collection with the related entities.</returns>
		Public Overridable Function GetMultiEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As EmployeeSalaryDetailCollection
			' This follows the same fetch rules as the other lists: no query while serializing,
			' deserializing or in design mode.
			If ((Not _alreadyFetchedEmployeeSalaryDetail) Or forceFetch Or _alwaysFetchEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeSalaryDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeSalaryDetail)
				End If
				' When not forcing, existing items are kept and fetched rows are added. This must
				' be set before GetMultiManyToOne.
				Me._employeeSalaryDetail.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._employeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Only the employee slot is filled, so the filter narrows this employee's salary
				' details.
				Me._employeeSalaryDetail.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Me, Nothing, Nothing, Filter)
				' Reset so that later direct GetMulti calls on this collection clear it as usual.
				Me._employeeSalaryDetail.SuppressClearInGetMulti=False
				' This is not reached if the fetch throws, so the next call retries.
				_alreadyFetchedEmployeeSalaryDetail = True
			End If
			Return _employeeSalaryDetail
		End Function

		''' <summary> Sets the collection parameters for the collection for 'EmployeeSalaryDetail'. These settings will be taken into account
		''' when the property EmployeeSalaryDetail is requested or GetMultiEmployeeSalaryDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			_employeeSalaryDetail.SortClauses = sortClauses
			' set the maximum number of Items to Return
			_employeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' There is no filter overload here, because the filter on the employee is built inside the
		''' fetch.
		''' </summary>
		Public Function GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As AccountChequeCollection
			Return GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(forceFetch, _accountChequeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function
		''' <summary>Retrieves in the calling EmployeeEntity object all the AccountChequeEntity objects which are related to the calling EmployeeEntity object via the intermediate table: EmployeeSalaryDetail as a m:n relation. <br/><br/>
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded collection in the calling EmployeeEntity object and force fetches the collection again from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Factory to use instead of the default one.</param>
		''' <returns>Collection with the related entities.</returns>
		Public Overridable Function GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountChequeCollection
			' Cheques are reached only through salary detail rows, so no query runs for them here.
			If ((Not _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail) Or forceFetch Or _alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_accountChequeCollectionViaEmployeeSalaryDetail)
				End If
				' A new predicate is built on every fetch, so the employee id is read fresh each
				' time.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias "EmployeeEntity__" ties this predicate to the employee side of the
				' join that GetRelationsForField returns. The filter and the relation set must
				' name the same alias. The value compared is StrEmployeeId as it stands when the
				' fetch runs.
				filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, StrEmployeeId,"EmployeeEntity__"))
				Me._accountChequeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._accountChequeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' This string picks the join path through the intermediate EmployeeSalaryDetail
				' table. It must match the name that GetRelationsForField handles for this
				' collection.
				Me._accountChequeCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("AccountChequeCollectionViaEmployeeSalaryDetail"))
				Me._accountChequeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=False
				_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = True
			End If
			Return _accountChequeCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary> Sets the collection parameters for the collection for 'AccountChequeCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
		''' when the property AccountChequeCollectionViaEmployeeSalaryDetail is requested or GetMultiAccountChequeCollectionViaEmployeeSalaryDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			_accountChequeCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
			' set the maximum number of Items to Return
			_accountChequeCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As AccountChequeCollection
			Return GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(forceFetch, _accountChequeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function
		''' <summary>Retrieves in the calling EmployeeEntity object all the AccountChequeEntity objects which are related to the calling EmployeeEntity object via the intermediate table: EmployeePaymentVoucher as a m:n relation. <br/><br/>
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded collection in the calling EmployeeEntity object and force fetches the collection again from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Factory to use instead of the default one.</param>
		''' <returns>Collection with the related entities.</returns>
		Public Overridable Function GetMultiAccountChequeCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountChequeCollection
			If ((Not _alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher) Or forceFetch Or _alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_accountChequeCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the employee alias in the relation set for
				' "AccountChequeCollectionViaEmployeePaymentVoucher".
				filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, StrEmployeeId,"EmployeeEntity__"))
				Me._accountChequeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._accountChequeCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' This string must match the name that GetRelationsForField handles for the
				' payment-voucher join path.
				Me._accountChequeCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("AccountChequeCollectionViaEmployeePaymentVoucher"))
				Me._accountChequeCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = True
			End If
			Return _accountChequeCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'AccountChequeCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
		''' when the property AccountChequeCollectionViaEmployeePaymentVoucher is requested or GetMultiAccountChequeCollectionViaEmployeePaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			_accountChequeCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			' set the maximum number of Items to Return
			_accountChequeCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiBankCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As BankCollection
			Return GetMultiBankCollectionViaEmployeeReceiptVoucher(forceFetch, _bankCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function
		''' <summary>Retrieves in the calling EmployeeEntity object all the BankEntity objects which are related to the calling EmployeeEntity object via the intermediate table: EmployeeReceiptVoucher as a m:n relation. <br/><br/>
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded collection in the calling EmployeeEntity object and force fetches the collection again from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Factory to use instead of the default one.</param>
		''' <returns>Collection with the related entities.</returns>
		Public Overridable Function GetMultiBankCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankCollection
			If ((Not _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher) Or forceFetch Or _alwaysFetchBankCollectionViaEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _bankCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_bankCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the employee alias in the relation set for
				' "BankCollectionViaEmployeeReceiptVoucher".
				filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, StrEmployeeId,"EmployeeEntity__"))
				Me._bankCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._bankCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' This string must match the name that GetRelationsForField handles for the
				' receipt-voucher join path to banks.
				Me._bankCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("BankCollectionViaEmployeeReceiptVoucher"))
				Me._bankCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = True
			End If
			Return _bankCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
		''' when the property BankCollectionViaEmployeeReceiptVoucher is requested or GetMultiBankCollectionViaEmployeeReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersBankCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			_bankCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
			' set the maximum number of Items to Return
			_bankCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As BankAccountCollection
			Return GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(forceFetch, _bankAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function
		''' <summary>Retrieves in the calling EmployeeEntity object all the BankAccountEntity objects which are related to the calling EmployeeEntity object via the intermediate table: EmployeeReceiptVoucher as a m:n relation. <br/><br/>
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded collection in the calling EmployeeEntity object and force fetches the collection again from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Factory to use instead of the default one.</param>
		''' <returns>Collection with the related entities.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankAccountCollection
			If ((Not _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher) Or forceFetch Or _alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_bankAccountCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the employee alias in the relation set for
				' "BankAccountCollectionViaEmployeeReceiptVoucher".
				filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, StrEmployeeId,"EmployeeEntity__"))
				Me._bankAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._bankAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' This string must match the name that GetRelationsForField handles for the
				' receipt-voucher join path to bank accounts.
				Me._bankAccountCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaEmployeeReceiptVoucher"))
				Me._bankAccountCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = True
			End If
			Return _bankAccountCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaEmployeeReceiptVoucher'. These settings will be taken into account
		''' when the property BankAccountCollectionViaEmployeeReceiptVoucher is requested or GetMultiBankAccountCollectionViaEmployeeReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			_bankAccountCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
			' set the maximum number of Items to Return
			_bankAccountCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiBankAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean) As BankAccountCollection
			Return GetMultiBankAccountCollectionViaEmployeePaymentVoucher(forceFetch, _bankAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse)
		End Function
		''' <summary>Retrieves in the calling EmployeeEntity object all the BankAccountEntity objects which are related to the calling EmployeeEntity object via the intermediate table: EmployeePaymentVoucher as a m:n relation. <br/><br/>
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded collection in the calling EmployeeEntity object and force fetches the collection again from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Factory to use instead of the default one.</param>
		''' <returns>Collection with the related entities.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankAccountCollection
			If ((Not _alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher) Or forceFetch Or _alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaEmployeePaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_bankAccountCollectionViaEmployeePaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the employee alias in the relation set for
				' "BankAccountCollectionViaEmployeePaymentVoucher".
				filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, StrEmployeeId,"EmployeeEntity__"))
				Me._bankAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._bankAccountCollectionViaEmployeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' This string must match the name that GetRelationsForField handles for the
				' payment-voucher join path to bank accounts.
				Me._bankAccountCollectionViaEmployeePaymentVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaEmployeePaymentVoucher"))
				Me._bankAccountCollectionViaEmployeePaymentVoucher.SuppressClearInGetMulti=False
				_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = True
			End If
			Return _bankAccountCollectionViaEmployeePaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaEmployeePaymentVoucher'. These settings will be taken into account
		''' when the property BankAccountCollectionViaEmployeePaymentVoucher is requested or GetMultiBankAccountCollectionViaEmployeePaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			_bankAccountCollectionViaEmployeePaymentVoucher.SortClauses = sortClauses
			' set the maximum number of Items to Return
			_bankAccountCollectionViaEmployeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiBankAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As BankAccountCollection
			Return GetMultiBankAccountCollectionViaEmployeeSalaryDetail(forceFetch, _bankAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function
		''' <summary>Retrieves in the calling EmployeeEntity object all the BankAccountEntity objects which are related to the calling EmployeeEntity object via the intermediate table: EmployeeSalaryDetail as a m:n relation. <br/><br/>
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded collection in the calling EmployeeEntity object and force fetches the collection again from the persistent storage.</param>
		''' <param name="entityFactoryToUse">Factory to use instead of the default one.</param>
		''' <returns>Collection with the related entities.</returns>
		Public Overridable Function GetMultiBankAccountCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankAccountCollection
			If ((Not _alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail) Or forceFetch Or _alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_bankAccountCollectionViaEmployeeSalaryDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias must match the employee alias in the relation set for
				' "BankAccountCollectionViaEmployeeSalaryDetail".
				filter.Add(New FieldCompareValuePredicate(EmployeeFields.StrEmployeeId, ComparisonOperator.Equal, StrEmployeeId,"EmployeeEntity__"))
				Me._bankAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					Me._bankAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' This string must match the name that GetRelationsForField handles for the
				' salary-detail join path to bank accounts.
				Me._bankAccountCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaEmployeeSalaryDetail"))
				Me._bankAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=False
				_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = True
			End If
			Return _bankAccountCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccountCollectionViaEmployeeSalaryDetail'. These settings will be taken into account
		''' when the property BankAccountCollectionViaEmployeeSalaryDetail is requested or GetMultiBankAccountCollectionViaEmployeeSalaryDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the sort clauses
			_bankAccountCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
			' set the maximum number of Items to Return
			_bankAccountCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' This passes the collection's current factory to the two-argument overload, so the
		''' factory in use does not change.
		''' </summary>
		Public Function GetMultiBenefitTypeCollectionViaEmployeeBenefitsCalculation(ByVal forceFetch As Boolean) As BenefitTypeCollection
			Return GetMultiBenefitTypeCollectionViaEmployeeBenefitsCalculation(forceFetch, _benefitTypeCollectionViaEmployeeBenefitsCalculation.EntityFactoryToUse)
		End Function
#End Region

	End Class
End Namespace
