' Lazily loads and caches the collections of vouchers and revenue records related to a bank
' entity, along with account and account-cheque collections reached through intermediate tables.
' Shorter public overloads fill in defaults and pass them to a fuller Overridable overload for the
' same relation. That overload fetches only when the relation has not been fetched yet, the caller
' forces it, or the relation's always-fetch flag is set, and it skips fetching while the entity is
' serializing, deserializing or in design mode. For each relation, the collection field, its
' already-fetched flag and its always-fetch flag are shared state. The SetCollectionParameters
' methods change sort and row limit on that same collection object, so they only affect fetches
' that run after them.
Imports System.Collections.ObjectModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	Partial Public MustInherit Class BankEntityBase
		Inherits CommonEntityBase


#Region "Class Property Declarations"

		''' <summary>
		''' Passes Nothing as the filter, so only the foreign-key link to this bank limits the rows.
		''' The caller's factory is still honoured unless it is Nothing, in which case the
		''' collection keeps its current factory.
		''' </summary>
		Public Overloads Function GetMultiCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReceiptVoucherCollection
			Return GetMultiCustomerReceiptVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' Reuses the collection's current entity factory, so a factory set by an earlier call
		''' stays in effect and only the filter changes.
		''' </summary>
		Public Overloads Function GetMultiCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReceiptVoucherCollection
			Return GetMultiCustomerReceiptVoucher(forceFetch, _customerReceiptVoucher.EntityFactoryToUse, Filter)
		End Function

		''' <summary>
		''' Returns the cached collection, fetching it first if needed. The same field is returned
		''' every time, so callers holding an earlier result see it refilled in place when a later
		''' call fetches again.
		''' </summary>
		Public Overridable Overloads Function GetMultiCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReceiptVoucherCollection
			' Or is evaluated in full, and any one of the three triggers causes a fetch. Example:
			' the first call with forceFetch False fetches because the already-fetched flag is
			' False. A second identical call returns the cached collection without querying. A
			' call with forceFetch True queries again. During serialization, deserialization or
			' design mode the collection is returned unchanged, even when forced.
			If ((Not _alreadyFetchedCustomerReceiptVoucher) Or forceFetch Or _alwaysFetchCustomerReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then

				' The collection is enlisted in this entity's transaction so that its query runs
				' on the same transaction as the entity. The check keeps it from being added
				' twice.
				If Me.ParticipatesInTransaction AndAlso Not _customerReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_customerReceiptVoucher)
				End If

				' A normal fetch suppresses clearing, while a forced fetch (forceFetch True gives
				' False here) lets the collection clear its existing contents before it is
				' refilled.
				_customerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				' Nothing keeps whatever factory the collection already has, so a factory set once
				' persists across later calls that pass Nothing.
				If (entityFactoryToUse IsNot Nothing) Then
					_customerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The position of Me in the argument list selects which related-entity slot this
				' bank fills for the many-to-one query. Here it is the first slot, with the
				' caller's filter last. Moving Me to another slot would filter on a different
				' foreign key.
				_customerReceiptVoucher.GetMultiManyToOne(Me, Nothing, Nothing, Nothing, Nothing, Nothing, Filter)
				' Restores the default, so later GetMulti calls made directly on this collection
				' clear it as usual.
				_customerReceiptVoucher.SuppressClearInGetMulti=false
				' The flag is set only after the fetch returns. If the query throws, the flag
				' stays as it was and the next call tries the fetch again.
				_alreadyFetchedCustomerReceiptVoucher = True

			End If
			Return _customerReceiptVoucher

		End Function

		''' <summary>
		''' Only stores sort order and row limit on the collection and does not fetch. Once the
		''' relation has been fetched, the new settings take effect only on a call with forceFetch
		''' True or with the always-fetch flag set.
		''' </summary>
		Public Overridable Sub SetCollectionParametersCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)

			' ### Set the parameters on the Entity Collection for use in subsequent GetMultis
			_customerReceiptVoucher.SortClauses = sortClauses
			' MaxNumberOfItemsToReturn is an Int64 that limits how many rows later fetches of this
			' collection load.
			_customerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>
		''' Uses the collection's current factory and no extra filter. This is the plain lazy-load
		''' entry point for the relation.
		''' </summary>
		Public Overloads Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection
			Return GetMultiEmployeeReceiptVoucher(forceFetch, _employeeReceiptVoucher.EntityFactoryToUse, Nothing)
		End Function

		Public Overloads Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection
			Return GetMultiEmployeeReceiptVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>
		''' Keeps the collection's current factory and adds the caller's predicate on top of the
		''' foreign-key restriction to this bank.
		''' </summary>
		Public Overloads Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection
			Return GetMultiEmployeeReceiptVoucher(forceFetch, _employeeReceiptVoucher.EntityFactoryToUse, Filter)
		End Function

		''' <summary>
		''' Follows the same fetch, enlist, suppress-clear and flag sequence as the other voucher
		''' relations in this class, but for the employee receipt voucher collection.
		''' </summary>
		Public Overridable Overloads Function GetMultiEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection
			If ((Not _alreadyFetchedEmployeeReceiptVoucher) Or forceFetch Or _alwaysFetchEmployeeReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then

				If Me.ParticipatesInTransaction AndAlso Not _employeeReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_employeeReceiptVoucher)
				End If

				_employeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_employeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' This many-to-one call takes one more related-entity slot than the customer
				' receipt voucher call. Me sits in the first slot and the filter comes last, so
				' the argument count must match the collection's signature.
				_employeeReceiptVoucher.GetMultiManyToOne(Me, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Filter)
				_employeeReceiptVoucher.SuppressClearInGetMulti=false
				_alreadyFetchedEmployeeReceiptVoucher = True

			End If
			Return _employeeReceiptVoucher

		End Function

		Public Overridable Sub SetCollectionParametersEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)

			' ### Set the parameters on the Entity Collection for use in subsequent GetMultis
			_employeeReceiptVoucher.SortClauses = sortClauses
			_employeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>
		''' Loads the bank's miscellaneous revenue records with the collection's current factory and
		''' no extra filter.
		''' </summary>
		Public Overloads Function GetMultiMiscellaneousRevenue(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection
			Return GetMultiMiscellaneousRevenue(forceFetch, _miscellaneousRevenue.EntityFactoryToUse, Nothing)
		End Function

		Public Overloads Function GetMultiMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection
			Return GetMultiMiscellaneousRevenue(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Overloads Function GetMultiMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection
			Return GetMultiMiscellaneousRevenue(forceFetch, _miscellaneousRevenue.EntityFactoryToUse, Filter)
		End Function

		''' <summary>
		''' Follows the lazy-fetch pattern used above. Only the argument layout of the many-to-one
		''' call differs.
		''' </summary>
		Public Overridable Overloads Function GetMultiMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.MiscellaneousRevenueCollection
			If ((Not _alreadyFetchedMiscellaneousRevenue) Or forceFetch Or _alwaysFetchMiscellaneousRevenue) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then

				If Me.ParticipatesInTransaction AndAlso Not _miscellaneousRevenue.ParticipatesInTransaction Then
					Me.Transaction.Add(_miscellaneousRevenue)
				End If

				_miscellaneousRevenue.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_miscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is passed as the first of five related-entity arguments, with the caller's
				' filter after them.
				_miscellaneousRevenue.GetMultiManyToOne(Me, Nothing, Nothing, Nothing, Nothing, Filter)
				_miscellaneousRevenue.SuppressClearInGetMulti=false
				_alreadyFetchedMiscellaneousRevenue = True

			End If
			Return _miscellaneousRevenue

		End Function

		Public Overridable Sub SetCollectionParametersMiscellaneousRevenue(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)

			' ### Set the parameters on the Entity Collection for use in subsequent GetMultis
			_miscellaneousRevenue.SortClauses = sortClauses
			_miscellaneousRevenue.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>
		''' Loads payment vouchers for this bank with the collection's current factory and no extra
		''' filter.
		''' </summary>
		Public Overloads Function GetMultiPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherCollection
			Return GetMultiPaymentVoucher(forceFetch, _paymentVoucher.EntityFactoryToUse, Nothing)
		End Function

		Public Overloads Function GetMultiPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherCollection
			Return GetMultiPaymentVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Overloads Function GetMultiPaymentVoucher(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherCollection
			Return GetMultiPaymentVoucher(forceFetch, _paymentVoucher.EntityFactoryToUse, Filter)
		End Function

		''' <summary>
		''' Follows the lazy-fetch pattern used above. This bank is matched through the second
		''' related-entity slot rather than the first.
		''' </summary>
		Public Overridable Overloads Function GetMultiPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherCollection
			If ((Not _alreadyFetchedPaymentVoucher) Or forceFetch Or _alwaysFetchPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then

				If Me.ParticipatesInTransaction AndAlso Not _paymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_paymentVoucher)
				End If

				_paymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_paymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me goes in the second slot, so the query restricts payment vouchers on the
				' foreign key for that position. Other related entities are left as Nothing, so
				' they do not narrow the result.
				_paymentVoucher.GetMultiManyToOne(Nothing, Me, Nothing, Filter)
				_paymentVoucher.SuppressClearInGetMulti=false
				_alreadyFetchedPaymentVoucher = True

			End If
			Return _paymentVoucher

		End Function

		Public Overridable Sub SetCollectionParametersPaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)

			' ### Set the parameters on the Entity Collection for use in subsequent GetMultis
			_paymentVoucher.SortClauses = sortClauses
			_paymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>
		''' Loads receipt vouchers for this bank with the collection's current factory and no extra
		''' filter.
		''' </summary>
		Public Overloads Function GetMultiReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection
			Return GetMultiReceiptVoucher(forceFetch, _receiptVoucher.EntityFactoryToUse, Nothing)
		End Function

		Public Overloads Function GetMultiReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection
			Return GetMultiReceiptVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Overloads Function GetMultiReceiptVoucher(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection
			Return GetMultiReceiptVoucher(forceFetch, _receiptVoucher.EntityFactoryToUse, Filter)
		End Function

		Public Overridable Overloads Function GetMultiReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection
			If ((Not _alreadyFetchedReceiptVoucher) Or forceFetch Or _alwaysFetchReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then

				If Me.ParticipatesInTransaction AndAlso Not _receiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_receiptVoucher)
				End If

				_receiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_receiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' As with payment vouchers, Me fills the second of three related-entity slots and
				' the caller's filter is passed last.
				_receiptVoucher.GetMultiManyToOne(Nothing, Me, Nothing, Filter)
				_receiptVoucher.SuppressClearInGetMulti=false
				_alreadyFetchedReceiptVoucher = True

			End If
			Return _receiptVoucher

		End Function

		Public Overridable Sub SetCollectionParametersReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)

			' ### Set the parameters on the Entity Collection for use in subsequent GetMultis
			_receiptVoucher.SortClauses = sortClauses
			_receiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>
		''' Loads vendor payment vouchers for this bank with the collection's current factory and no
		''' extra filter.
		''' </summary>
		Public Overloads Function GetMultiVendorPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection
			Return GetMultiVendorPaymentVoucher(forceFetch, _vendorPaymentVoucher.EntityFactoryToUse, Nothing)
		End Function

		Public Overloads Function GetMultiVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection
			Return GetMultiVendorPaymentVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Overloads Function GetMultiVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection
			Return GetMultiVendorPaymentVoucher(forceFetch, _vendorPaymentVoucher.EntityFactoryToUse, Filter)
		End Function

		Public Overridable Overloads Function GetMultiVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorPaymentVoucherCollection
			If ((Not _alreadyFetchedVendorPaymentVoucher) Or forceFetch Or _alwaysFetchVendorPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then

				If Me.ParticipatesInTransaction AndAlso Not _vendorPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_vendorPaymentVoucher)
				End If

				_vendorPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_vendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is the second of six related-entity arguments. Keeping that position is what
				' ties the rows to this bank.
				_vendorPaymentVoucher.GetMultiManyToOne(Nothing, Me, Nothing, Nothing, Nothing, Nothing, Filter)
				_vendorPaymentVoucher.SuppressClearInGetMulti=false
				_alreadyFetchedVendorPaymentVoucher = True

			End If
			Return _vendorPaymentVoucher

		End Function

		Public Overridable Sub SetCollectionParametersVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)

			' ### Set the parameters on the Entity Collection for use in subsequent GetMultis
			_vendorPaymentVoucher.SortClauses = sortClauses
			_vendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>
		''' Loads vendor receipt vouchers for this bank with the collection's current factory and no
		''' extra filter.
		''' </summary>
		Public Overloads Function GetMultiVendorReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection
			Return GetMultiVendorReceiptVoucher(forceFetch, _vendorReceiptVoucher.EntityFactoryToUse, Nothing)
		End Function

		Public Overloads Function GetMultiVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection
			Return GetMultiVendorReceiptVoucher(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Overloads Function GetMultiVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection
			Return GetMultiVendorReceiptVoucher(forceFetch, _vendorReceiptVoucher.EntityFactoryToUse, Filter)
		End Function

		Public Overridable Overloads Function GetMultiVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorReceiptVoucherCollection
			If ((Not _alreadyFetchedVendorReceiptVoucher) Or forceFetch Or _alwaysFetchVendorReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then

				If Me.ParticipatesInTransaction AndAlso Not _vendorReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_vendorReceiptVoucher)
				End If

				_vendorReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_vendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is the first of five related-entity arguments, followed by the filter.
				_vendorReceiptVoucher.GetMultiManyToOne(Me, Nothing, Nothing, Nothing, Nothing, Filter)
				_vendorReceiptVoucher.SuppressClearInGetMulti=false
				_alreadyFetchedVendorReceiptVoucher = True

			End If
			Return _vendorReceiptVoucher

		End Function

		Public Overridable Sub SetCollectionParametersVendorReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)

			' ### Set the parameters on the Entity Collection for use in subsequent GetMultis
			_vendorReceiptVoucher.SortClauses = sortClauses
			_vendorReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>
		''' Reaches accounts through payment vouchers. It takes no caller filter, because the
		''' restriction to this bank is built inside the overload it calls.
		''' </summary>
		Public Overloads Function GetMultiAccountCollectionViaPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
			Return GetMultiAccountCollectionViaPaymentVoucher(forceFetch, _accountCollectionViaPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Unlike the voucher relations, this relation runs a plain GetMulti over joined relations
		''' instead of a many-to-one query. The bank is matched by its key field in the join.
		''' </summary>
		Public Overridable Overloads Function GetMultiAccountCollectionViaPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
			' Uses the same fetch triggers and skip conditions as the direct relations.
			If ((Not _alreadyFetchedAccountCollectionViaPaymentVoucher) Or forceFetch Or _alwaysFetchAccountCollectionViaPaymentVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then

				If Me.ParticipatesInTransaction AndAlso Not _accountCollectionViaPaymentVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_accountCollectionViaPaymentVoucher)
				End If
				' The filter is rebuilt on every fetch, so it always uses the current value of
				' StrBankId rather than a value captured earlier.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Matches the bank's StrBankId under the alias "BankEntity__", so the predicate
				' targets the Bank side of the joined relations. If StrBankId changes after a
				' fetch, the cached result is stale until the next forced fetch.
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))

				' Uses the same suppress-clear handling as the direct relations. A forced fetch
				' clears old accounts before reloading.
				_accountCollectionViaPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_accountCollectionViaPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' GetRelationsForField turns the field name into the join path through the
				' intermediate table. The string must exactly match a name that
				' GetRelationsForField recognises.
				_accountCollectionViaPaymentVoucher.GetMulti(filter, GetRelationsForField("AccountCollectionViaPaymentVoucher"))
				_accountCollectionViaPaymentVoucher.SuppressClearInGetMulti=false
				' Marks the relation as loaded, so later calls without force or always-fetch reuse
				' these accounts.
				_alreadyFetchedAccountCollectionViaPaymentVoucher = True

			End If
			Return _accountCollectionViaPaymentVoucher

		End Function

		''' <summary>
		''' Sort and limit set here apply to the joined account query the next time it actually
		''' runs.
		''' </summary>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaPaymentVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)

			' ### Set the parameters on the Entity Collection for use in subsequent GetMultis
			_accountCollectionViaPaymentVoucher.SortClauses = sortClauses
			_accountCollectionViaPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>
		''' Reaches accounts through receipt vouchers, using the collection's current factory and
		''' the same key filter on this bank.
		''' </summary>
		Public Overloads Function GetMultiAccountCollectionViaReceiptVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
			Return GetMultiAccountCollectionViaReceiptVoucher(forceFetch, _accountCollectionViaReceiptVoucher.EntityFactoryToUse)
		End Function

		Public Overridable Overloads Function GetMultiAccountCollectionViaReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
			If ((Not _alreadyFetchedAccountCollectionViaReceiptVoucher) Or forceFetch Or _alwaysFetchAccountCollectionViaReceiptVoucher) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then

				If Me.ParticipatesInTransaction AndAlso Not _accountCollectionViaReceiptVoucher.ParticipatesInTransaction Then
					Me.Transaction.Add(_accountCollectionViaReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))

				_accountCollectionViaReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_accountCollectionViaReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Uses the join path registered for the receipt voucher field name. The filter is
				' the same as for payment vouchers, but the intermediate table differs, so the
				' accounts returned can differ.
				_accountCollectionViaReceiptVoucher.GetMulti(filter, GetRelationsForField("AccountCollectionViaReceiptVoucher"))
				_accountCollectionViaReceiptVoucher.SuppressClearInGetMulti=false
				_alreadyFetchedAccountCollectionViaReceiptVoucher = True

			End If
			Return _accountCollectionViaReceiptVoucher

		End Function

		Public Overridable Sub SetCollectionParametersAccountCollectionViaReceiptVoucher(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)

			' ### Set the parameters on the Entity Collection for use in subsequent GetMultis
			_accountCollectionViaReceiptVoucher.SortClauses = sortClauses
			_accountCollectionViaReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>
		''' Reaches accounts through bank accounts, with the collection's current factory.
		''' </summary>
		Public Overloads Function GetMultiAccountCollectionViaBankAccount(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
			Return GetMultiAccountCollectionViaBankAccount(forceFetch, _accountCollectionViaBankAccount.EntityFactoryToUse)
		End Function

		Public Overridable Overloads Function GetMultiAccountCollectionViaBankAccount(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection
			If ((Not _alreadyFetchedAccountCollectionViaBankAccount) Or forceFetch Or _alwaysFetchAccountCollectionViaBankAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then

				If Me.ParticipatesInTransaction AndAlso Not _accountCollectionViaBankAccount.ParticipatesInTransaction Then
					Me.Transaction.Add(_accountCollectionViaBankAccount)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(BankFields.StrBankId, ComparisonOperator.Equal, Me.StrBankId, "BankEntity__"))

				_accountCollectionViaBankAccount.SuppressClearInGetMulti = Not forceFetch
				If (entityFactoryToUse IsNot Nothing) Then
					_accountCollectionViaBankAccount.EntityFactoryToUse = entityFactoryToUse
				End If
				' Uses the join path for "AccountCollectionViaBankAccount" together with the same
				' StrBankId filter, so only accounts linked to this bank through that table are
				' loaded.
				_accountCollectionViaBankAccount.GetMulti(filter, GetRelationsForField("AccountCollectionViaBankAccount"))
				_accountCollectionViaBankAccount.SuppressClearInGetMulti=false
				_alreadyFetchedAccountCollectionViaBankAccount = True

			End If
			Return _accountCollectionViaBankAccount

		End Function

		Public Overridable Sub SetCollectionParametersAccountCollectionViaBankAccount(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)

			' ### Set the parameters on the Entity Collection for use in subsequent GetMultis
			_accountCollectionViaBankAccount.SortClauses = sortClauses
			_accountCollectionViaBankAccount.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>
		''' Passes the collection's current factory, so a factory chosen earlier for account cheques
		''' reached through vendor payment vouchers stays in effect.
		''' </summary>
		Public Overloads Function GetMultiAccountChequeCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			Return GetMultiAccountChequeCollectionViaVendorPaymentVoucher(forceFetch, _accountChequeCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function


#End Region


	End Class
End Namespace
