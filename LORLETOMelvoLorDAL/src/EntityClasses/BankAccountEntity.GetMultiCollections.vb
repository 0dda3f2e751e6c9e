' Lazily loads and caches the collections of records related to a bank account, one cached
' collection field per relation. Each three-argument getter runs a fetch only when the collection
' has not been loaded yet, a reload is forced, or the always-fetch flag is set. It skips the fetch
' while the entity is serializing, deserializing or in design mode, and enlists the collection in
' the entity's transaction first when needed. Direct relations are filtered by passing the entity
' itself to GetMultiManyToOne. The "Via" collections instead build a predicate on the account id
' and join through the intermediate table. Sort and size settings made through the
' SetCollectionParameters subs apply only to later fetches.
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	''' <summary>Base class for the BankAccountEntity class.</summary>
	Partial Public MustInherit Class BankAccountEntityBase
		Inherits CommonEntityBase

#Region "Collections"

#Region "Multi-Entity Collections"

		''' <summary>
		''' Central getter for the employee payment vouchers of this account; the shorter overloads
		''' of the other relations funnel into their own three-argument version in the same way. A
		''' Nothing Filter means only the relation itself restricts the rows.
		''' </summary>
		Public Overridable Function GetMultiEmployeePaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As EmployeePaymentVoucherCollection
			' Worked case: first call with forceFetch False has _alreadyFetched False, so it
			' fetches; a second call with forceFetch False and the always flag False skips
			' straight to the Return and gives back the cached items; forceFetch True reloads
			' regardless. The serialization and design-mode checks stop a property getter from
			' hitting the database while the object graph is being written, read or shown in a
			' designer.
			If ( Not _alreadyFetchedEmployeePaymentVoucher Or forceFetch Or _alwaysFetchEmployeePaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' The collection joins the entity's transaction so its read runs on the same
				' connection and sees rows written earlier in that transaction; it is added only
				' once, because a collection already participating is left alone.
				If MyBase.ParticipatesInTransaction AndAlso Not Me._employeePaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._employeePaymentVoucher)
				End If
				' On a normal lazy load the existing contents are not cleared before fetching; on
				' a forced reload clearing is allowed, so the collection holds only freshly read
				' rows.
				Me._employeePaymentVoucher.SuppressClearInGetMulti=not forceFetch
				' Nothing keeps whatever factory the collection already has, which is why the
				' short overloads can pass the collection's own current factory.
				If entityFactoryToUse isnot Nothing Then
					Me._employeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Each argument slot of GetMultiManyToOne stands for one related entity, and Me in
				' the second slot filters vouchers to those pointing at this account; the other
				' slots are Nothing so they add no restriction.
				Me._employeePaymentVoucher.GetMultiManyToOne(Nothing, Me, Nothing, Nothing, Nothing, Nothing, Nothing, Filter)
				' Restored right after the fetch so that later GetMulti calls made directly on the
				' collection clear it as usual.
				Me._employeePaymentVoucher.SuppressClearInGetMulti=False
				' Set even when the fetch returns no rows, so an empty result is also cached until
				' a forced reload.
				Me._alreadyFetchedEmployeePaymentVoucher = True
			End If
			' The same collection instance is returned on every call, so callers holding it see
			' later reloads.
			Return Me._employeePaymentVoucher
		End Function
		
		''' <summary>
		''' Only stores sort order and row limit on the collection; nothing is fetched here, and
		''' because the fetched flag is not reset, a collection already loaded needs forceFetch True
		''' before the new settings take effect.
		''' </summary>
		Public Overridable Sub SetCollectionParametersEmployeePaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the passed in paremeters
			Me._employeePaymentVoucher.SortClauses=sortClauses
			Me._employeePaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Uses the collection's current factory and no filter, which leaves the fetch behaviour of
		''' the main overload unchanged.
		''' </summary>
		Public Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As EmployeeReceiptVoucherCollection
			Return GetMultiEmployeeReceiptVoucher(forceFetch, Me._employeeReceiptVoucher.EntityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeReceiptVoucherCollection
			Return GetMultiEmployeeReceiptVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' Applies an extra predicate while keeping the current factory; the filtered result
		''' becomes the cached content until the next reload.
		''' </summary>
		Public Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As EmployeeReceiptVoucherCollection
			Return GetMultiEmployeeReceiptVoucher(forceFetch, Me._employeeReceiptVoucher.EntityFactoryToUse, Filter)
		End Function

		Public Overridable Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As EmployeeReceiptVoucherCollection
			' Same gate as the other getters: cached unless not yet loaded, forced, or the
			' always-fetch flag is on.
			If ( Not _alreadyFetchedEmployeeReceiptVoucher Or forceFetch Or _alwaysFetchEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not Me._employeeReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._employeeReceiptVoucher)
				End If
				Me._employeeReceiptVoucher.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse isnot Nothing Then
					Me._employeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me again sits in the second slot, tying each receipt voucher to this account
				' through that relation.
				Me._employeeReceiptVoucher.GetMultiManyToOne(Nothing, Me, Nothing, Nothing, Nothing, Nothing, Nothing, Filter)
				Me._employeeReceiptVoucher.SuppressClearInGetMulti=False
				Me._alreadyFetchedEmployeeReceiptVoucher = True
			End If
			Return Me._employeeReceiptVoucher
		End Function
		
		Public Overridable Sub SetCollectionParametersEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the passed in paremeters
			Me._employeeReceiptVoucher.SortClauses=sortClauses
			Me._employeeReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiEmployeeSalaryDetail(ByVal forceFetch As Boolean) As EmployeeSalaryDetailCollection
			Return GetMultiEmployeeSalaryDetail(forceFetch, Me._employeeSalaryDetail.EntityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeSalaryDetailCollection
			Return GetMultiEmployeeSalaryDetail(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' Filter variant for salary details; combine with forceFetch True if the collection was
		''' already loaded unfiltered, or the old cached rows come back.
		''' </summary>
		Public Function GetMultiEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As EmployeeSalaryDetailCollection
			Return GetMultiEmployeeSalaryDetail(forceFetch, Me._employeeSalaryDetail.EntityFactoryToUse, Filter)
		End Function

		Public Overridable Function GetMultiEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As EmployeeSalaryDetailCollection
			If ( Not _alreadyFetchedEmployeeSalaryDetail Or forceFetch Or _alwaysFetchEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not Me._employeeSalaryDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._employeeSalaryDetail)
				End If
				Me._employeeSalaryDetail.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse isnot Nothing Then
					Me._employeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' Salary details use the same eight-argument form as the employee vouchers, with
				' this account in the second position.
				Me._employeeSalaryDetail.GetMultiManyToOne(Nothing, Me, Nothing, Nothing, Nothing, Nothing, Nothing, Filter)
				Me._employeeSalaryDetail.SuppressClearInGetMulti=False
				Me._alreadyFetchedEmployeeSalaryDetail = True
			End If
			Return Me._employeeSalaryDetail
		End Function
		
		Public Overridable Sub SetCollectionParametersEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the passed in paremeters
			Me._employeeSalaryDetail.SortClauses=sortClauses
			' A row limit set here is read on the next fetch of salary details, not applied to
			' rows already in memory.
			Me._employeeSalaryDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiMiscellaneousPayment(ByVal forceFetch As Boolean) As MiscellaneousPaymentCollection
			Return GetMultiMiscellaneousPayment(forceFetch, Me._miscellaneousPayment.EntityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As MiscellaneousPaymentCollection
			Return GetMultiMiscellaneousPayment(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As MiscellaneousPaymentCollection
			Return GetMultiMiscellaneousPayment(forceFetch, Me._miscellaneousPayment.EntityFactoryToUse, Filter)
		End Function

		Public Overridable Function GetMultiMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As MiscellaneousPaymentCollection
			If ( Not _alreadyFetchedMiscellaneousPayment Or forceFetch Or _alwaysFetchMiscellaneousPayment) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not Me._miscellaneousPayment.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._miscellaneousPayment)
				End If
				' With forceFetch False, rows already in the miscellaneous payment collection stay
				' in place while the fetch runs.
				Me._miscellaneousPayment.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse isnot Nothing Then
					Me._miscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				' This overload takes seven arguments, one per relation slot plus the filter, so
				' the slot count differs between collection types and Me must be kept in the slot
				' of the bank account relation.
				Me._miscellaneousPayment.GetMultiManyToOne(Nothing, Me, Nothing, Nothing, Nothing, Nothing, Filter)
				Me._miscellaneousPayment.SuppressClearInGetMulti=False
				Me._alreadyFetchedMiscellaneousPayment = True
			End If
			Return Me._miscellaneousPayment
		End Function
		
		Public Overridable Sub SetCollectionParametersMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the passed in paremeters
			Me._miscellaneousPayment.SortClauses=sortClauses
			Me._miscellaneousPayment.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiMiscellaneousRevenue(ByVal forceFetch As Boolean) As MiscellaneousRevenueCollection
			Return GetMultiMiscellaneousRevenue(forceFetch, Me._miscellaneousRevenue.EntityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As MiscellaneousRevenueCollection
			Return GetMultiMiscellaneousRevenue(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As MiscellaneousRevenueCollection
			Return GetMultiMiscellaneousRevenue(forceFetch, Me._miscellaneousRevenue.EntityFactoryToUse, Filter)
		End Function

		Public Overridable Function GetMultiMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As MiscellaneousRevenueCollection
			If ( Not _alreadyFetchedMiscellaneousRevenue Or forceFetch Or _alwaysFetchMiscellaneousRevenue) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not Me._miscellaneousRevenue.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._miscellaneousRevenue)
				End If
				' Same suppress-clear handling as above, reset again after the fetch.
				Me._miscellaneousRevenue.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse isnot Nothing Then
					Me._miscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
				End If
				' Six arguments here: Me in the second slot selects the bank account relation of
				' miscellaneous revenue, and the last argument is the filter.
				Me._miscellaneousRevenue.GetMultiManyToOne(Nothing, Me, Nothing, Nothing, Nothing, Filter)
				Me._miscellaneousRevenue.SuppressClearInGetMulti=False
				Me._alreadyFetchedMiscellaneousRevenue = True
			End If
			Return Me._miscellaneousRevenue
		End Function
		
		Public Overridable Sub SetCollectionParametersMiscellaneousRevenue(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the passed in paremeters
			Me._miscellaneousRevenue.SortClauses=sortClauses
			Me._miscellaneousRevenue.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiVendorPaymentVoucher(ByVal forceFetch As Boolean) As VendorPaymentVoucherCollection
			Return GetMultiVendorPaymentVoucher(forceFetch, Me._vendorPaymentVoucher.EntityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As VendorPaymentVoucherCollection
			Return GetMultiVendorPaymentVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As VendorPaymentVoucherCollection
			Return GetMultiVendorPaymentVoucher(forceFetch, Me._vendorPaymentVoucher.EntityFactoryToUse, Filter)
		End Function

		Public Overridable Function GetMultiVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As VendorPaymentVoucherCollection
			' Vendor payment vouchers follow the same cache gate as the other relations.
			If ( Not _alreadyFetchedVendorPaymentVoucher Or forceFetch Or _alwaysFetchVendorPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not Me._vendorPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._vendorPaymentVoucher)
				End If
				Me._vendorPaymentVoucher.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse isnot Nothing Then
					Me._vendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Unlike the others, Me goes into the third slot, because in this collection's
				' relation list the bank account relation comes third; moving it would filter on a
				' different foreign key.
				Me._vendorPaymentVoucher.GetMultiManyToOne(Nothing, Nothing, Me, Nothing, Nothing, Nothing, Filter)
				Me._vendorPaymentVoucher.SuppressClearInGetMulti=False
				Me._alreadyFetchedVendorPaymentVoucher = True
			End If
			Return Me._vendorPaymentVoucher
		End Function
		
		Public Overridable Sub SetCollectionParametersVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the passed in paremeters
			Me._vendorPaymentVoucher.SortClauses=sortClauses
			Me._vendorPaymentVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiVendorReceiptVoucher(ByVal forceFetch As Boolean) As VendorReceiptVoucherCollection
			Return GetMultiVendorReceiptVoucher(forceFetch, Me._vendorReceiptVoucher.EntityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As VendorReceiptVoucherCollection
			Return GetMultiVendorReceiptVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As VendorReceiptVoucherCollection
			Return GetMultiVendorReceiptVoucher(forceFetch, Me._vendorReceiptVoucher.EntityFactoryToUse, Filter)
		End Function

		Public Overridable Function GetMultiVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As VendorReceiptVoucherCollection
			If ( Not _alreadyFetchedVendorReceiptVoucher Or forceFetch Or _alwaysFetchVendorReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not Me._vendorReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._vendorReceiptVoucher)
				End If
				Me._vendorReceiptVoucher.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse isnot Nothing Then
					Me._vendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Vendor receipt vouchers take six arguments with this account in the second slot.
				Me._vendorReceiptVoucher.GetMultiManyToOne(Nothing, Me, Nothing, Nothing, Nothing, Filter)
				Me._vendorReceiptVoucher.SuppressClearInGetMulti=False
				Me._alreadyFetchedVendorReceiptVoucher = True
			End If
			Return Me._vendorReceiptVoucher
		End Function
		
		Public Overridable Sub SetCollectionParametersVendorReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the passed in paremeters
			Me._vendorReceiptVoucher.SortClauses=sortClauses
			Me._vendorReceiptVoucher.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Convenience overload for withdrawals that keeps the current factory and applies no
		''' filter.
		''' </summary>
		Public Function GetMultiWithdrawal(ByVal forceFetch As Boolean) As WithdrawalCollection
			Return GetMultiWithdrawal(forceFetch, Me._withdrawal.EntityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiWithdrawal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As WithdrawalCollection
			Return GetMultiWithdrawal(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiWithdrawal(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As WithdrawalCollection
			Return GetMultiWithdrawal(forceFetch, Me._withdrawal.EntityFactoryToUse, Filter)
		End Function

		Public Overridable Function GetMultiWithdrawal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As WithdrawalCollection
			If ( Not _alreadyFetchedWithdrawal Or forceFetch Or _alwaysFetchWithdrawal) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not Me._withdrawal.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._withdrawal)
				End If
				Me._withdrawal.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse isnot Nothing Then
					Me._withdrawal.EntityFactoryToUse = entityFactoryToUse
				End If
				' Withdrawals are filtered on this account through the second slot of a
				' six-argument call.
				Me._withdrawal.GetMultiManyToOne(Nothing, Me, Nothing, Nothing, Nothing, Filter)
				Me._withdrawal.SuppressClearInGetMulti=False
				Me._alreadyFetchedWithdrawal = True
			End If
			Return Me._withdrawal
		End Function
		
		''' <summary>
		''' Changes sort and limit for the next withdrawal fetch only.
		''' </summary>
		Public Overridable Sub SetCollectionParametersWithdrawal(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the passed in paremeters
			Me._withdrawal.SortClauses=sortClauses
			Me._withdrawal.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Shorter overload for cheques reached through salary details; the many-to-many getters
		''' take no filter argument.
		''' </summary>
		Public Function GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean) As AccountChequeCollection
			Return GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(forceFetch, Me._accountChequeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Loads cheques linked to this account through the salary detail table, so a cheque
		''' appears once per path the join produces, subject to the collection's own settings.
		''' </summary>
		Public Overridable Function GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountChequeCollection
			If ( Not _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail Or forceFetch Or _alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not Me._accountChequeCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._accountChequeCollectionViaEmployeeSalaryDetail)
				End If
				' create a bucket filter with a FieldCompareValuePredicate to correctly filter to obtain the set of related objects
				Dim bucket As IPredicateExpression = New PredicateExpression
				' The predicate compares the bank account id column with this entity's current
				' StrBankAccountId; it carries an alias so it targets the bank-account table as
				' named inside the joined relations rather than the cheque table being fetched.
				bucket.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, StrBankAccountId, "BankAccountEntity__"))
				Me._accountChequeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse isnot Nothing Then
					Me._accountChequeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' GetRelationsForField supplies the join path by field name, so the string must
				' match the relation name exactly or the predicate's table is not part of the
				' query.
				Me._accountChequeCollectionViaEmployeeSalaryDetail.GetMulti(bucket, GetRelationsForField("AccountChequeCollectionViaEmployeeSalaryDetail"))
				Me._accountChequeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti=False
				' Marked fetched even if no cheques match, so the join is not repeated on later
				' non-forced calls.
				Me._alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = True
			End If
			Return Me._accountChequeCollectionViaEmployeeSalaryDetail
		End Function
		
		''' <summary>
		''' Settings for the cheques reached through salary details; they take effect at the next
		''' fetch.
		''' </summary>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the passed in paremeters
			Me._accountChequeCollectionViaEmployeeSalaryDetail.SortClauses=sortClauses
			Me._accountChequeCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiAccountChequeCollectionViaWithdrawal(ByVal forceFetch As Boolean) As AccountChequeCollection
			Return GetMultiAccountChequeCollectionViaWithdrawal(forceFetch, Me._accountChequeCollectionViaWithdrawal.EntityFactoryToUse)
		End Function

		Public Overridable Function GetMultiAccountChequeCollectionViaWithdrawal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountChequeCollection
			' Same caching rule applies to cheques reached through withdrawals, with its own
			' fetched and always-fetch flags.
			If ( Not _alreadyFetchedAccountChequeCollectionViaWithdrawal Or forceFetch Or _alwaysFetchAccountChequeCollectionViaWithdrawal) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not Me._accountChequeCollectionViaWithdrawal.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._accountChequeCollectionViaWithdrawal)
				End If
				' create a bucket filter with a FieldCompareValuePredicate to correctly filter to obtain the set of related objects
				Dim bucket As IPredicateExpression = New PredicateExpression
				' A fresh bucket is built on every fetch, so a changed StrBankAccountId is picked
				' up on the next forced reload.
				bucket.Add(New FieldCompareValuePredicate(BankAccountFields.StrBankAccountId, ComparisonOperator.Equal, StrBankAccountId, "BankAccountEntity__"))
				Me._accountChequeCollectionViaWithdrawal.SuppressClearInGetMulti=not forceFetch
				If entityFactoryToUse isnot Nothing Then
					Me._accountChequeCollectionViaWithdrawal.EntityFactoryToUse = entityFactoryToUse
				End If
				' Joins through the withdrawal table rather than salary details; the two Via
				' collections are cached independently even though both hold cheques.
				Me._accountChequeCollectionViaWithdrawal.GetMulti(bucket, GetRelationsForField("AccountChequeCollectionViaWithdrawal"))
				Me._accountChequeCollectionViaWithdrawal.SuppressClearInGetMulti=False
				Me._alreadyFetchedAccountChequeCollectionViaWithdrawal = True
			End If
			Return Me._accountChequeCollectionViaWithdrawal
		End Function
		
		''' <summary>
		''' Sort and limit for the withdrawal-based cheque collection, read at the next fetch.
		''' </summary>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaWithdrawal(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the passed in paremeters
			Me._accountChequeCollectionViaWithdrawal.SortClauses=sortClauses
			Me._accountChequeCollectionViaWithdrawal.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Convenience overload for cheques reached through miscellaneous payments; it passes the
		''' collection's current factory, so the factory stays as it is.
		''' </summary>
		Public Function GetMultiAccountChequeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As AccountChequeCollection
			Return GetMultiAccountChequeCollectionViaMiscellaneousPayment(forceFetch, Me._accountChequeCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

#End Region
		

#End Region

	End Class
End Namespace
