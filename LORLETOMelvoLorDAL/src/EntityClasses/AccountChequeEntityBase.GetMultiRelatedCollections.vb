Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.FetchPathElement
Imports SD.LLBLGen.Pro.ORMSupportClasses.EntityFields2
Imports SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	Partial Public MustInherit Class AccountChequeEntityBase
		Inherits CommonEntityBase

#Region "Collection Property Declarations"
		''' <summary>Gets / sets related entity collection EmployeePaymentVoucher. Uses the IEntityFactory object passed in.</summary>
		Public Function GetMultiEmployeePaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As EmployeePaymentVoucherCollection 
			' Passing Nothing for the filter means only the link to this cheque restricts the
			' rows.
			Return GetMultiEmployeePaymentVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Gets / sets related entity collection EmployeePaymentVoucher. Uses the supplied filter.</summary>
		Public Function GetMultiEmployeePaymentVoucher(forceFetch As Boolean, Filter As IPredicateExpression) As EmployeePaymentVoucherCollection 
			' Passing the collection's current factory keeps whatever factory an earlier call
			' installed.
			Return GetMultiEmployeePaymentVoucher(forceFetch, _employeePaymentVoucher.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Gets / sets related entity collection EmployeePaymentVoucher. Uses the IEntityFactory object passed in, the supplied filter.</summary>
		Public Overridable Function GetMultiEmployeePaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression) As EmployeePaymentVoucherCollection 
			' A load runs only when the collection has never been fetched, when the caller forces
			' it, or when always-fetch is on; otherwise the cached collection comes back
			' untouched. Serializing, deserializing and design mode never reach the database, so
			' the collection returned there may be empty or out of date.
			If (Not _alreadyFetchedEmployeePaymentVoucher Or forceFetch Or _alwaysFetchEmployeePaymentVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' Enlisting the collection makes its query run inside the cheque's transaction, so
				' it sees rows written there but not yet committed. The check prevents a second
				' Add on repeat calls.
				If ParticipatesInTransaction AndAlso Not _employeePaymentVoucher.ParticipatesInTransaction Then
					Transaction.Add(_employeePaymentVoucher)
				End If

				' Without forcing, the collection is not cleared before the fetch, so rows already
				' in it stay next to the fetched ones. Forcing clears it and reloads from the
				' database.
				_employeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				' A Nothing factory leaves the collection's current factory in place. A passed
				' factory also stays set for every later call.
				If entityFactoryToUse IsNot Nothing Then
					_employeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me fills the slot for the cheque, and the other slots are the collection's other
				' related entities, left open. The number of slots follows that collection's own
				' overload. There are six here and for salary details, five for miscellaneous
				' payments and vendor vouchers, and four for withdrawals, so this call cannot be
				' copied between collections unchanged.
				_employeePaymentVoucher.GetMultiManyToOne(Me, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Filter)
				' Resetting restores normal clearing for any GetMulti called directly on the
				' collection later.
				_employeePaymentVoucher.SuppressClearInGetMulti = False
				' The flag is set only after the fetch returns. If the query throws, the flag
				' keeps its old value and a first-time load is tried again on the next call.
				_alreadyFetchedEmployeePaymentVoucher = True
			End If
			Return _employeePaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for EmployeePaymentVoucher. These settings will be taken into account
		''' when the property EmployeePaymentVoucher is requested or GetMultiEmployeePaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeePaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' These settings only take effect on the next fetch. A collection that is already
			' loaded keeps its rows until a forced fetch or always-fetch reloads it.
			_employeePaymentVoucher.SortClauses = sortClauses
			_employeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets / sets related entity collection EmployeeSalaryDetail.</summary>
		Public Function GetMultiEmployeeSalaryDetail(forceFetch As Boolean) As EmployeeSalaryDetailCollection 
			Return GetMultiEmployeeSalaryDetail(forceFetch, _employeeSalaryDetail.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Gets / sets related entity collection EmployeeSalaryDetail. Uses the IEntityFactory object passed in.</summary>
		Public Function GetMultiEmployeeSalaryDetail(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As EmployeeSalaryDetailCollection 
			Return GetMultiEmployeeSalaryDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Gets / sets related entity collection EmployeeSalaryDetail. Uses the supplied filter.</summary>
		Public Function GetMultiEmployeeSalaryDetail(forceFetch As Boolean, Filter As IPredicateExpression) As EmployeeSalaryDetailCollection 
			Return GetMultiEmployeeSalaryDetail(forceFetch, _employeeSalaryDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Gets / sets related entity collection EmployeeSalaryDetail. Uses the IEntityFactory object passed in, the supplied filter.</summary>
		Public Overridable Function GetMultiEmployeeSalaryDetail(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression) As EmployeeSalaryDetailCollection 
			' Same guard as the employee voucher load: the cached collection is returned unless it
			' was never fetched, is forced, or is set to always fetch. There is no database access
			' while serializing or in design mode.
			If (Not _alreadyFetchedEmployeeSalaryDetail Or forceFetch Or _alwaysFetchEmployeeSalaryDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				' This joins the cheque's transaction once, so the salary details read uncommitted
				' rows written in it.
				If ParticipatesInTransaction AndAlso Not _employeeSalaryDetail.ParticipatesInTransaction Then
					Transaction.Add(_employeeSalaryDetail)
				End If

				' Unforced loads keep existing items, while forced loads clear them first.
				_employeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_employeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' This uses the six-slot overload, with the cheque first.
				_employeeSalaryDetail.GetMultiManyToOne(Me, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Filter)
				_employeeSalaryDetail.SuppressClearInGetMulti = False
				' The flag stays unchanged if the query throws.
				_alreadyFetchedEmployeeSalaryDetail = True
			End If
			Return _employeeSalaryDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for EmployeeSalaryDetail. These settings will be taken into account
		''' when the property EmployeeSalaryDetail is requested or GetMultiEmployeeSalaryDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeSalaryDetail(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_employeeSalaryDetail.SortClauses = sortClauses
			_employeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets / sets related entity collection MiscellaneousPayment.</summary>
		Public Function GetMultiMiscellaneousPayment(forceFetch As Boolean) As MiscellaneousPaymentCollection 
			Return GetMultiMiscellaneousPayment(forceFetch, _miscellaneousPayment.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Gets / sets related entity collection MiscellaneousPayment. Uses the IEntityFactory object passed in.</summary>
		Public Function GetMultiMiscellaneousPayment(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As MiscellaneousPaymentCollection 
			Return GetMultiMiscellaneousPayment(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Gets / sets related entity collection MiscellaneousPayment. Uses the supplied filter.</summary>
		Public Function GetMultiMiscellaneousPayment(forceFetch As Boolean, Filter As IPredicateExpression) As MiscellaneousPaymentCollection 
			Return GetMultiMiscellaneousPayment(forceFetch, _miscellaneousPayment.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Gets / sets related entity collection MiscellaneousPayment. Uses the IEntityFactory object passed in, the supplied filter.</summary>
		Public Overridable Function GetMultiMiscellaneousPayment(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression) As MiscellaneousPaymentCollection 
			' Same fetch rules as the other direct collections.
			If (Not _alreadyFetchedMiscellaneousPayment Or forceFetch Or _alwaysFetchMiscellaneousPayment) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _miscellaneousPayment.ParticipatesInTransaction Then
					Transaction.Add(_miscellaneousPayment)
				End If

				' Unforced loads keep existing items, while forced loads clear them first.
				_miscellaneousPayment.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_miscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				' This uses the five-slot overload for miscellaneous payments.
				_miscellaneousPayment.GetMultiManyToOne(Me, Nothing, Nothing, Nothing, Nothing, Nothing, Filter)
				_miscellaneousPayment.SuppressClearInGetMulti = False
				_alreadyFetchedMiscellaneousPayment = True
			End If
			Return _miscellaneousPayment
		End Function

		''' <summary>Sets the collection parameters for the collection for MiscellaneousPayment. These settings will be taken into account
		''' when the property MiscellaneousPayment is requested or GetMultiMiscellaneousPayment is called.</summary>
		Public Overridable Sub SetCollectionParametersMiscellaneousPayment(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_miscellaneousPayment.SortClauses = sortClauses
			_miscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets / sets related entity collection VendorPaymentVoucher.</summary>
		Public Function GetMultiVendorPaymentVoucher(forceFetch As Boolean) As VendorPaymentVoucherCollection 
			Return GetMultiVendorPaymentVoucher(forceFetch, _vendorPaymentVoucher.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Gets / sets related entity collection VendorPaymentVoucher. Uses the IEntityFactory object passed in.</summary>
		Public Function GetMultiVendorPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As VendorPaymentVoucherCollection 
			Return GetMultiVendorPaymentVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Gets / sets related entity collection VendorPaymentVoucher. Uses the supplied filter.</summary>
		Public Function GetMultiVendorPaymentVoucher(forceFetch As Boolean, Filter As IPredicateExpression) As VendorPaymentVoucherCollection 
			Return GetMultiVendorPaymentVoucher(forceFetch, _vendorPaymentVoucher.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Gets / sets related entity collection VendorPaymentVoucher. Uses the IEntityFactory object passed in, the supplied filter.</summary>
		Public Overridable Function GetMultiVendorPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression) As VendorPaymentVoucherCollection 
			' Same fetch rules as the other direct collections.
			If (Not _alreadyFetchedVendorPaymentVoucher Or forceFetch Or _alwaysFetchVendorPaymentVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _vendorPaymentVoucher.ParticipatesInTransaction Then
					Transaction.Add(_vendorPaymentVoucher)
				End If

				' Unforced loads keep existing items, while forced loads clear them first.
				_vendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_vendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' This uses the five-slot overload for vendor vouchers.
				_vendorPaymentVoucher.GetMultiManyToOne(Me, Nothing, Nothing, Nothing, Nothing, Nothing, Filter)
				_vendorPaymentVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedVendorPaymentVoucher = True
			End If
			Return _vendorPaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for VendorPaymentVoucher. These settings will be taken into account
		''' when the property VendorPaymentVoucher is requested or GetMultiVendorPaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersVendorPaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_vendorPaymentVoucher.SortClauses = sortClauses
			_vendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets / sets related entity collection Withdrawal.</summary>
		Public Function GetMultiWithdrawal(forceFetch As Boolean) As WithdrawalCollection 
			Return GetMultiWithdrawal(forceFetch, _withdrawal.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Gets / sets related entity collection Withdrawal. Uses the IEntityFactory object passed in.</summary>
		Public Function GetMultiWithdrawal(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As WithdrawalCollection 
			Return GetMultiWithdrawal(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Gets / sets related entity collection Withdrawal. Uses the supplied filter.</summary>
		Public Function GetMultiWithdrawal(forceFetch As Boolean, Filter As IPredicateExpression) As WithdrawalCollection 
			Return GetMultiWithdrawal(forceFetch, _withdrawal.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Gets / sets related entity collection Withdrawal. Uses the IEntityFactory object passed in, the supplied filter.</summary>
		Public Overridable Function GetMultiWithdrawal(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression) As WithdrawalCollection 
			' Same fetch rules as the other direct collections.
			If (Not _alreadyFetchedWithdrawal Or forceFetch Or _alwaysFetchWithdrawal) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _withdrawal.ParticipatesInTransaction Then
					Transaction.Add(_withdrawal)
				End If

				' Unforced loads keep existing items, while forced loads clear them first.
				_withdrawal.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_withdrawal.EntityFactoryToUse = entityFactoryToUse
				End If
				' Withdrawals take only four slots, with the cheque first.
				_withdrawal.GetMultiManyToOne(Me, Nothing, Nothing, Nothing, Nothing, Filter)
				_withdrawal.SuppressClearInGetMulti = False
				_alreadyFetchedWithdrawal = True
			End If
			Return _withdrawal
		End Function

		''' <summary>Sets the collection parameters for the collection for Withdrawal. These settings will be taken into account
		''' when the property Withdrawal is requested or GetMultiWithdrawal is called.</summary>
		Public Overridable Sub SetCollectionParametersWithdrawal(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_withdrawal.SortClauses = sortClauses
			_withdrawal.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets / sets related entity collection BankCollectionViaVendorPaymentVoucher.</summary>
		Public Function GetMultiBankCollectionViaVendorPaymentVoucher(forceFetch As Boolean) As BankCollection 
			' Linked collections have no filter overload, so the StrChequeId match is their only
			' restriction.
			Return GetMultiBankCollectionViaVendorPaymentVoucher(forceFetch, _bankCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Gets / sets related entity collection BankCollectionViaVendorPaymentVoucher. Uses the IEntityFactory object passed in.</summary>
		Public Overridable Function GetMultiBankCollectionViaVendorPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As BankCollection 
			' This has the same fetch guard as the direct collections. The result holds banks, not
			' bank accounts.
			If (Not _alreadyFetchedBankCollectionViaVendorPaymentVoucher Or forceFetch Or _alwaysFetchBankCollectionViaVendorPaymentVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _bankCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
					Transaction.Add(_bankCollectionViaVendorPaymentVoucher)
				End If
				' Collections reached through a linking entity have no direct foreign key to the
				' cheque, so the cheque is matched by its StrChequeId rather than by passing Me.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The predicate names the cheque table by the alias AccountChequeEntity__, so the
				' relations passed to GetMulti must alias the cheque side the same way. The id is
				' read at call time, so a later change to StrChequeId is not reflected in the
				' cached collection until a forced reload.
				filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))

				' Unforced loads keep existing items, while forced loads clear them first.
				_bankCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_bankCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The string picks the join path for this collection and has to stay in step with
				' the property name.
				_bankCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("BankCollectionViaVendorPaymentVoucher"))
				_bankCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedBankCollectionViaVendorPaymentVoucher = True
			End If
			Return _bankCollectionViaVendorPaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for BankCollectionViaVendorPaymentVoucher. These settings will be taken into account
		''' when the property BankCollectionViaVendorPaymentVoucher is requested or GetMultiBankCollectionViaVendorPaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersBankCollectionViaVendorPaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' Sort and limit apply to the joined query on its next run.
			_bankCollectionViaVendorPaymentVoucher.SortClauses = sortClauses
			_bankCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets / sets related entity collection BankAccountCollectionViaEmployeeSalaryDetail.</summary>
		Public Function GetMultiBankAccountCollectionViaEmployeeSalaryDetail(forceFetch As Boolean) As BankAccountCollection 
			Return GetMultiBankAccountCollectionViaEmployeeSalaryDetail(forceFetch, _bankAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		''' <summary>Gets / sets related entity collection BankAccountCollectionViaEmployeeSalaryDetail. Uses the IEntityFactory object passed in.</summary>
		Public Overridable Function GetMultiBankAccountCollectionViaEmployeeSalaryDetail(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As BankAccountCollection 
			' This has the same fetch guard. Accounts are reached through salary details linked to
			' this cheque.
			If (Not _alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail Or forceFetch Or _alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					Transaction.Add(_bankAccountCollectionViaEmployeeSalaryDetail)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias has to match the cheque side of the salary-detail join.
				filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))

				' Unforced loads keep existing items, while forced loads clear them first.
				_bankAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_bankAccountCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' The field name string has to match this property name.
				_bankAccountCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaEmployeeSalaryDetail"))
				_bankAccountCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
				_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = True
			End If
			Return _bankAccountCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary>Sets the collection parameters for the collection for BankAccountCollectionViaEmployeeSalaryDetail. These settings will be taken into account
		''' when the property BankAccountCollectionViaEmployeeSalaryDetail is requested or GetMultiBankAccountCollectionViaEmployeeSalaryDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaEmployeeSalaryDetail(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_bankAccountCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
			_bankAccountCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets / sets related entity collection BankAccountCollectionViaWithdrawal.</summary>
		Public Function GetMultiBankAccountCollectionViaWithdrawal(forceFetch As Boolean) As BankAccountCollection 
			Return GetMultiBankAccountCollectionViaWithdrawal(forceFetch, _bankAccountCollectionViaWithdrawal.EntityFactoryToUse)
		End Function

		''' <summary>Gets / sets related entity collection BankAccountCollectionViaWithdrawal. Uses the IEntityFactory object passed in.</summary>
		Public Overridable Function GetMultiBankAccountCollectionViaWithdrawal(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As BankAccountCollection 
			' This has the same fetch guard. Accounts are reached through withdrawals on this
			' cheque.
			If (Not _alreadyFetchedBankAccountCollectionViaWithdrawal Or forceFetch Or _alwaysFetchBankAccountCollectionViaWithdrawal) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaWithdrawal.ParticipatesInTransaction Then
					Transaction.Add(_bankAccountCollectionViaWithdrawal)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias has to match the cheque side of the withdrawal join.
				filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))

				' Unforced loads keep existing items, while forced loads clear them first.
				_bankAccountCollectionViaWithdrawal.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_bankAccountCollectionViaWithdrawal.EntityFactoryToUse = entityFactoryToUse
				End If
				' The field name string has to match this property name.
				_bankAccountCollectionViaWithdrawal.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaWithdrawal"))
				_bankAccountCollectionViaWithdrawal.SuppressClearInGetMulti = False
				_alreadyFetchedBankAccountCollectionViaWithdrawal = True
			End If
			Return _bankAccountCollectionViaWithdrawal
		End Function

		''' <summary>Sets the collection parameters for the collection for BankAccountCollectionViaWithdrawal. These settings will be taken into account
		''' when the property BankAccountCollectionViaWithdrawal is requested or GetMultiBankAccountCollectionViaWithdrawal is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaWithdrawal(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_bankAccountCollectionViaWithdrawal.SortClauses = sortClauses
			_bankAccountCollectionViaWithdrawal.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets / sets related entity collection BankAccountCollectionViaVendorPaymentVoucher.</summary>
		Public Function GetMultiBankAccountCollectionViaVendorPaymentVoucher(forceFetch As Boolean) As BankAccountCollection 
			Return GetMultiBankAccountCollectionViaVendorPaymentVoucher(forceFetch, _bankAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Gets / sets related entity collection BankAccountCollectionViaVendorPaymentVoucher. Uses the IEntityFactory object passed in.</summary>
		Public Overridable Function GetMultiBankAccountCollectionViaVendorPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As BankAccountCollection 
			' This has the same fetch guard. Accounts are reached through vendor vouchers on this
			' cheque.
			If (Not _alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher Or forceFetch Or _alwaysFetchBankAccountCollectionViaVendorPaymentVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaVendorPaymentVoucher.ParticipatesInTransaction Then
					Transaction.Add(_bankAccountCollectionViaVendorPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias has to match the cheque side of the vendor voucher join.
				filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))

				' Unforced loads keep existing items, while forced loads clear them first.
				_bankAccountCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_bankAccountCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The field name string has to match this property name.
				_bankAccountCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaVendorPaymentVoucher"))
				_bankAccountCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = True
			End If
			Return _bankAccountCollectionViaVendorPaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for BankAccountCollectionViaVendorPaymentVoucher. These settings will be taken into account
		''' when the property BankAccountCollectionViaVendorPaymentVoucher is requested or GetMultiBankAccountCollectionViaVendorPaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaVendorPaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_bankAccountCollectionViaVendorPaymentVoucher.SortClauses = sortClauses
			_bankAccountCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets / sets related entity collection BankAccountCollectionViaCustomerPaymentVoucher.</summary>
		Public Function GetMultiBankAccountCollectionViaCustomerPaymentVoucher(forceFetch As Boolean) As BankAccountCollection 
			Return GetMultiBankAccountCollectionViaCustomerPaymentVoucher(forceFetch, _bankAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>Gets / sets related entity collection BankAccountCollectionViaCustomerPaymentVoucher. Uses the IEntityFactory object passed in.</summary>
		Public Overridable Function GetMultiBankAccountCollectionViaCustomerPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As BankAccountCollection 
			' This has the same fetch guard. Accounts are reached through customer vouchers on
			' this cheque.
			If (Not _alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher Or forceFetch Or _alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
				If ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction Then
					Transaction.Add(_bankAccountCollectionViaCustomerPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias has to match the cheque side of the customer voucher join.
				filter.Add(New FieldCompareValuePredicate(AccountChequeFields.StrChequeId, ComparisonOperator.Equal, Me.StrChequeId, "AccountChequeEntity__"))

				' Unforced loads keep existing items, while forced loads clear them first.
				_bankAccountCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_bankAccountCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The field name string has to match this property name.
				_bankAccountCollectionViaCustomerPaymentVoucher.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaCustomerPaymentVoucher"))
				_bankAccountCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = True
			End If
			Return _bankAccountCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary>Sets the collection parameters for the collection for BankAccountCollectionViaCustomerPaymentVoucher. These settings will be taken into account
		''' when the property BankAccountCollectionViaCustomerPaymentVoucher is requested or GetMultiBankAccountCollectionViaCustomerPaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaCustomerPaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			_bankAccountCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
			_bankAccountCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>Gets / sets related entity collection BankAccountCollectionViaMiscellaneousPayment.</summary>
		Public Function GetMultiBankAccountCollectionViaMiscellaneousPayment(forceFetch As Boolean) As BankAccountCollection 
			' This keeps the collection's current factory, as the other default overloads do.
			Return GetMultiBankAccountCollectionViaMiscellaneousPayment(forceFetch, _bankAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

#End Region

	End Class
End Namespace
