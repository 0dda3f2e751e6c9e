' Lazily loads, caches and returns the collections of AccountCheque, Bank and BankAccount entities
' linked to this payment type through intermediate tables. Each relation has three parts: a
' private collection field, a pair of flags (already fetched and always fetch), and a GetMulti
' method that fills the collection once and then hands back the same instance. Each fetch filters
' on this entity's IntPaymentTypeId and joins through the relations that GetRelationsForField
' returns for the relation's name. The matching SetCollectionParameters method only changes the
' sort and row limit on the stored collection, so it must be called before the fetch it should
' affect.
Imports System
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.InheritanceInfoProviders
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class PaymentTypeEntityBase
		Inherits CommonEntityBase

		''' <summary>
		''' Fills the AccountCheque collection reached through employee salary detail rows and
		''' returns it. Later calls return the cached collection without querying again, unless
		''' forceFetch or the always-fetch flag is set.
		''' </summary>
		Public Overridable Function GetMultiAccountChequeCollectionViaEmployeeSalaryDetail(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountChequeCollection
			' A fetch runs if the collection was never loaded, or forceFetch is True, or the
			' always-fetch flag is set, and only outside serialization, deserialization and design
			' mode. For example, with already fetched True, forceFetch False and always fetch
			' False, the Or group is False, so the stored collection is returned as it is.
			If ((Not _alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail) _
						Or forceFetch _
						Or _alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				' Enlists the collection in this entity's transaction so the select runs on the
				' same connection and sees uncommitted changes. The check on the collection's own
				' flag keeps it from being added twice on repeated fetches.
				If (Me.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaEmployeeSalaryDetail.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_accountChequeCollectionViaEmployeeSalaryDetail)
				End If
				' Each fetch builds a fresh predicate, so a change to IntPaymentTypeId since the
				' last fetch is picked up.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' The alias "PaymentTypeEntity__" names the PaymentType side of the join path from
				' GetRelationsForField. Without it, the compare would not be bound to that aliased
				' table in the query.
				filter.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))
				' Without forceFetch, the existing contents are kept and the fetched rows merge
				' into them. With forceFetch True, the collection is cleared first and then
				' reloaded.
				_accountChequeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = (Not forceFetch)
				' Nothing leaves the collection's current factory in place. The one-argument
				' overloads pass the collection's own factory, so for them this assignment changes
				' nothing.
				If (entityFactoryToUse IsNot Nothing) Then
					_accountChequeCollectionViaEmployeeSalaryDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relation name string must match the name known to GetRelationsForField.
				' Otherwise the joins from PaymentType to AccountCheque through the intermediate
				' table are not supplied, and the filter on PaymentType fields cannot resolve.
				_accountChequeCollectionViaEmployeeSalaryDetail.GetMulti(filter, GetRelationsForField("AccountChequeCollectionViaEmployeeSalaryDetail"))
				' Reset so that a later GetMulti called straight on the collection clears it as
				' usual, instead of inheriting this call's merge setting.
				_accountChequeCollectionViaEmployeeSalaryDetail.SuppressClearInGetMulti = False
				' Set only after GetMulti returns. If the fetch throws, the flag stays False and
				' the next call tries again.
				_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = True
			End If
			' The same collection instance is always returned, so callers holding an earlier
			' reference see the refreshed contents.
			Return _accountChequeCollectionViaEmployeeSalaryDetail
		End Function

		''' <summary>
		''' Stores the sort and row limit on the collection. They take effect only on its next
		''' GetMulti; if the collection is already loaded, a fetch with forceFetch True is needed to
		''' apply them.
		''' </summary>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaEmployeeSalaryDetail(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set some parameters to a related collection in this entity. 
			Me._accountChequeCollectionViaEmployeeSalaryDetail.SortClauses = sortClauses
			Me._accountChequeCollectionViaEmployeeSalaryDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Passes the collection's current factory, so the fetch uses whatever factory the
		''' collection already has.
		''' </summary>
		Public Function GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean) As AccountChequeCollection
			Return GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(forceFetch, _accountChequeCollectionViaCustomerPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Same lazy fetch as the other relations, reading AccountCheque rows through customer
		''' payment voucher records for this payment type.
		''' </summary>
		Public Overridable Function GetMultiAccountChequeCollectionViaCustomerPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountChequeCollection
			If ((Not _alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher) _
						Or forceFetch _
						Or _alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				' Enlistment happens before the query, so the fetch belongs to the transaction
				' from its first statement.
				If (Me.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaCustomerPaymentVoucher.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_accountChequeCollectionViaCustomerPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))
				' A non-forced refetch triggered by the always-fetch flag keeps existing items
				' rather than clearing them.
				_accountChequeCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = (Not forceFetch)
				If (entityFactoryToUse IsNot Nothing) Then
					_accountChequeCollectionViaCustomerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relation name selects the join chain through the customer payment voucher
				' table.
				_accountChequeCollectionViaCustomerPaymentVoucher.GetMulti(filter, GetRelationsForField("AccountChequeCollectionViaCustomerPaymentVoucher"))
				_accountChequeCollectionViaCustomerPaymentVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = True
			End If
			Return _accountChequeCollectionViaCustomerPaymentVoucher
		End Function

		''' <summary>
		''' Affects only the customer payment voucher collection. The other AccountCheque
		''' collections keep their own sort and limit.
		''' </summary>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaCustomerPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set some parameters to a related collection in this entity. 
			Me._accountChequeCollectionViaCustomerPaymentVoucher.SortClauses = sortClauses
			Me._accountChequeCollectionViaCustomerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Delegates with the collection's current factory, so passing Nothing is never what
		''' reaches the two-argument version from here.
		''' </summary>
		Public Function GetMultiAccountChequeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As AccountChequeCollection
			Return GetMultiAccountChequeCollectionViaMiscellaneousPayment(forceFetch, _accountChequeCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Lazy fetch of AccountCheque rows linked through miscellaneous payment records, cached in
		''' its own field, apart from the other two AccountCheque collections.
		''' </summary>
		Public Overridable Function GetMultiAccountChequeCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountChequeCollection
			If ((Not _alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment) _
						Or forceFetch _
						Or _alwaysFetchAccountChequeCollectionViaMiscellaneousPayment) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If (Me.ParticipatesInTransaction AndAlso Not _accountChequeCollectionViaMiscellaneousPayment.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_accountChequeCollectionViaMiscellaneousPayment)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				' Every relation filters on the same PaymentType key. Only the relation name
				' passed to GetMulti differs between them.
				filter.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))
				_accountChequeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = (Not forceFetch)
				If (entityFactoryToUse IsNot Nothing) Then
					_accountChequeCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				_accountChequeCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("AccountChequeCollectionViaMiscellaneousPayment"))
				_accountChequeCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = False
				' This flag belongs to this collection alone. Loading one relation never marks
				' another as fetched.
				_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = True
			End If
			Return _accountChequeCollectionViaMiscellaneousPayment
		End Function

		''' <summary>
		''' Setting sortClauses to Nothing removes any sort on the next fetch.
		''' </summary>
		Public Overridable Sub SetCollectionParametersAccountChequeCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set some parameters to a related collection in this entity. 
			Me._accountChequeCollectionViaMiscellaneousPayment.SortClauses = sortClauses
			Me._accountChequeCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Uses the collection's present factory, which may have been set by an earlier call to the
		''' two-argument version.
		''' </summary>
		Public Function GetMultiBankCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean) As BankCollection
			Return GetMultiBankCollectionViaVendorReceiptVoucher(forceFetch, _bankCollectionViaVendorReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Lazy fetch of Bank rows reached through vendor receipt voucher records. While the entity
		''' is being serialized or deserialized, the collection is returned untouched, so no
		''' database call runs then.
		''' </summary>
		Public Overridable Function GetMultiBankCollectionViaVendorReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankCollection
			If ((Not _alreadyFetchedBankCollectionViaVendorReceiptVoucher) _
						Or forceFetch _
						Or _alwaysFetchBankCollectionViaVendorReceiptVoucher) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If (Me.ParticipatesInTransaction AndAlso Not _bankCollectionViaVendorReceiptVoucher.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_bankCollectionViaVendorReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))
				' With always fetch set and forceFetch False, each call runs a query but merges
				' into the existing contents instead of clearing them.
				_bankCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = (Not forceFetch)
				If (entityFactoryToUse IsNot Nothing) Then
					_bankCollectionViaVendorReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' The fetch uses the vendor receipt voucher join path.
				_bankCollectionViaVendorReceiptVoucher.GetMulti(filter, GetRelationsForField("BankCollectionViaVendorReceiptVoucher"))
				_bankCollectionViaVendorReceiptVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedBankCollectionViaVendorReceiptVoucher = True
			End If
			Return _bankCollectionViaVendorReceiptVoucher
		End Function

		''' <summary>
		''' Changing parameters does not reset the already-fetched flag, so the new sort or limit is
		''' not applied until a forced fetch.
		''' </summary>
		Public Overridable Sub SetCollectionParametersBankCollectionViaVendorReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set some parameters to a related collection in this entity. 
			Me._bankCollectionViaVendorReceiptVoucher.SortClauses = sortClauses
			Me._bankCollectionViaVendorReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Overload that keeps the current factory of the employee receipt voucher Bank collection.
		''' </summary>
		Public Function GetMultiBankCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As BankCollection
			Return GetMultiBankCollectionViaEmployeeReceiptVoucher(forceFetch, _bankCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Lazy fetch of Bank rows reached through employee receipt voucher records, cached apart
		''' from the other Bank collections.
		''' </summary>
		Public Overridable Function GetMultiBankCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankCollection
			If ((Not _alreadyFetchedBankCollectionViaEmployeeReceiptVoucher) _
						Or forceFetch _
						Or _alwaysFetchBankCollectionViaEmployeeReceiptVoucher) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If (Me.ParticipatesInTransaction AndAlso Not _bankCollectionViaEmployeeReceiptVoucher.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_bankCollectionViaEmployeeReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))
				' A non-forced fetch merges into the existing contents; only forceFetch clears
				' them first.
				_bankCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = (Not forceFetch)
				If (entityFactoryToUse IsNot Nothing) Then
					_bankCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				_bankCollectionViaEmployeeReceiptVoucher.GetMulti(filter, GetRelationsForField("BankCollectionViaEmployeeReceiptVoucher"))
				_bankCollectionViaEmployeeReceiptVoucher.SuppressClearInGetMulti = False
				' Marks the employee receipt voucher Bank collection as loaded, so later
				' non-forced calls skip the database.
				_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = True
			End If
			Return _bankCollectionViaEmployeeReceiptVoucher
		End Function

		''' <summary>
		''' Only the employee receipt voucher Bank collection is changed.
		''' </summary>
		Public Overridable Sub SetCollectionParametersBankCollectionViaEmployeeReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set some parameters to a related collection in this entity. 
			Me._bankCollectionViaEmployeeReceiptVoucher.SortClauses = sortClauses
			Me._bankCollectionViaEmployeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Overload that keeps the current factory of the miscellaneous revenue Bank collection.
		''' </summary>
		Public Function GetMultiBankCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean) As BankCollection
			Return GetMultiBankCollectionViaMiscellaneousRevenue(forceFetch, _bankCollectionViaMiscellaneousRevenue.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Lazy fetch of Bank rows reached through miscellaneous revenue records. In design mode no
		''' query runs and the collection is returned as it is.
		''' </summary>
		Public Overridable Function GetMultiBankCollectionViaMiscellaneousRevenue(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankCollection
			If ((Not _alreadyFetchedBankCollectionViaMiscellaneousRevenue) _
						Or forceFetch _
						Or _alwaysFetchBankCollectionViaMiscellaneousRevenue) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If (Me.ParticipatesInTransaction AndAlso Not _bankCollectionViaMiscellaneousRevenue.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_bankCollectionViaMiscellaneousRevenue)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))
				' Same merge-or-clear rule as the other relations, driven only by forceFetch.
				_bankCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = (Not forceFetch)
				If (entityFactoryToUse IsNot Nothing) Then
					_bankCollectionViaMiscellaneousRevenue.EntityFactoryToUse = entityFactoryToUse
				End If
				' The joins come from the miscellaneous revenue relation path.
				_bankCollectionViaMiscellaneousRevenue.GetMulti(filter, GetRelationsForField("BankCollectionViaMiscellaneousRevenue"))
				_bankCollectionViaMiscellaneousRevenue.SuppressClearInGetMulti = False
				_alreadyFetchedBankCollectionViaMiscellaneousRevenue = True
			End If
			Return _bankCollectionViaMiscellaneousRevenue
		End Function

		''' <summary>
		''' Sort and limit are read at the next fetch, not applied to items already loaded.
		''' </summary>
		Public Overridable Sub SetCollectionParametersBankCollectionViaMiscellaneousRevenue(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set some parameters to a related collection in this entity. 
			Me._bankCollectionViaMiscellaneousRevenue.SortClauses = sortClauses
			Me._bankCollectionViaMiscellaneousRevenue.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Overload that keeps the current factory of the vendor payment voucher Bank collection.
		''' </summary>
		Public Function GetMultiBankCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean) As BankCollection
			Return GetMultiBankCollectionViaVendorPaymentVoucher(forceFetch, _bankCollectionViaVendorPaymentVoucher.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Lazy fetch of Bank rows reached through vendor payment voucher records.
		''' </summary>
		Public Overridable Function GetMultiBankCollectionViaVendorPaymentVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankCollection
			If ((Not _alreadyFetchedBankCollectionViaVendorPaymentVoucher) _
						Or forceFetch _
						Or _alwaysFetchBankCollectionViaVendorPaymentVoucher) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				' A collection already in a transaction is not re-added, even if that transaction
				' differs from this entity's.
				If (Me.ParticipatesInTransaction AndAlso Not _bankCollectionViaVendorPaymentVoucher.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_bankCollectionViaVendorPaymentVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))
				_bankCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = (Not forceFetch)
				If (entityFactoryToUse IsNot Nothing) Then
					_bankCollectionViaVendorPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Uses the vendor payment voucher join path, applying any sort and limit set
				' earlier.
				_bankCollectionViaVendorPaymentVoucher.GetMulti(filter, GetRelationsForField("BankCollectionViaVendorPaymentVoucher"))
				_bankCollectionViaVendorPaymentVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedBankCollectionViaVendorPaymentVoucher = True
			End If
			Return _bankCollectionViaVendorPaymentVoucher
		End Function

		''' <summary>
		''' Parameters set here persist across fetches until they are set again.
		''' </summary>
		Public Overridable Sub SetCollectionParametersBankCollectionViaVendorPaymentVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set some parameters to a related collection in this entity. 
			Me._bankCollectionViaVendorPaymentVoucher.SortClauses = sortClauses
			Me._bankCollectionViaVendorPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Overload that keeps the current factory of the customer receipt voucher Bank collection.
		''' </summary>
		Public Function GetMultiBankCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean) As BankCollection
			Return GetMultiBankCollectionViaCustomerReceiptVoucher(forceFetch, _bankCollectionViaCustomerReceiptVoucher.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Lazy fetch of Bank rows reached through customer receipt voucher records.
		''' </summary>
		Public Overridable Function GetMultiBankCollectionViaCustomerReceiptVoucher(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankCollection
			If ((Not _alreadyFetchedBankCollectionViaCustomerReceiptVoucher) _
						Or forceFetch _
						Or _alwaysFetchBankCollectionViaCustomerReceiptVoucher) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If (Me.ParticipatesInTransaction AndAlso Not _bankCollectionViaCustomerReceiptVoucher.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_bankCollectionViaCustomerReceiptVoucher)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))
				' A forced fetch clears the collection first, which drops entities held by
				' reference there that are not saved.
				_bankCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = (Not forceFetch)
				If (entityFactoryToUse IsNot Nothing) Then
					_bankCollectionViaCustomerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Uses the customer receipt voucher join path.
				_bankCollectionViaCustomerReceiptVoucher.GetMulti(filter, GetRelationsForField("BankCollectionViaCustomerReceiptVoucher"))
				_bankCollectionViaCustomerReceiptVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = True
			End If
			Return _bankCollectionViaCustomerReceiptVoucher
		End Function

		''' <summary>
		''' Only the customer receipt voucher Bank collection is changed.
		''' </summary>
		Public Overridable Sub SetCollectionParametersBankCollectionViaCustomerReceiptVoucher(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set some parameters to a related collection in this entity. 
			Me._bankCollectionViaCustomerReceiptVoucher.SortClauses = sortClauses
			Me._bankCollectionViaCustomerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Overload that keeps the current factory of the miscellaneous payment BankAccount
		''' collection.
		''' </summary>
		Public Function GetMultiBankAccountCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean) As BankAccountCollection
			Return GetMultiBankAccountCollectionViaMiscellaneousPayment(forceFetch, _bankAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Lazy fetch of BankAccount rows through miscellaneous payment records. It shares that
		''' intermediate table with the AccountCheque relation but has its own cache.
		''' </summary>
		Public Overridable Function GetMultiBankAccountCollectionViaMiscellaneousPayment(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankAccountCollection
			If ((Not _alreadyFetchedBankAccountCollectionViaMiscellaneousPayment) _
						Or forceFetch _
						Or _alwaysFetchBankAccountCollectionViaMiscellaneousPayment) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If (Me.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaMiscellaneousPayment.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_bankAccountCollectionViaMiscellaneousPayment)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))
				_bankAccountCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = (Not forceFetch)
				If (entityFactoryToUse IsNot Nothing) Then
					_bankAccountCollectionViaMiscellaneousPayment.EntityFactoryToUse = entityFactoryToUse
				End If
				' Same intermediate table as the AccountCheque relation, but a different relation
				' name, so the joins end at BankAccount.
				_bankAccountCollectionViaMiscellaneousPayment.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaMiscellaneousPayment"))
				_bankAccountCollectionViaMiscellaneousPayment.SuppressClearInGetMulti = False
				' Separate from the AccountCheque flag for the same intermediate table, so loading
				' one leaves the other unloaded.
				_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = True
			End If
			Return _bankAccountCollectionViaMiscellaneousPayment
		End Function

		''' <summary>
		''' Affects only the miscellaneous payment BankAccount collection.
		''' </summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaMiscellaneousPayment(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set some parameters to a related collection in this entity. 
			Me._bankAccountCollectionViaMiscellaneousPayment.SortClauses = sortClauses
			Me._bankAccountCollectionViaMiscellaneousPayment.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Overload that keeps the current factory of the withdrawal BankAccount collection.
		''' </summary>
		Public Function GetMultiBankAccountCollectionViaWithdrawal(ByVal forceFetch As Boolean) As BankAccountCollection
			Return GetMultiBankAccountCollectionViaWithdrawal(forceFetch, _bankAccountCollectionViaWithdrawal.EntityFactoryToUse)
		End Function

		''' <summary>
		''' Lazy fetch of BankAccount rows reached through withdrawal records.
		''' </summary>
		Public Overridable Function GetMultiBankAccountCollectionViaWithdrawal(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As BankAccountCollection
			If ((Not _alreadyFetchedBankAccountCollectionViaWithdrawal) _
						Or forceFetch _
						Or _alwaysFetchBankAccountCollectionViaWithdrawal) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				If (Me.ParticipatesInTransaction AndAlso Not _bankAccountCollectionViaWithdrawal.ParticipatesInTransaction) Then
					MyBase.Transaction.Add(_bankAccountCollectionViaWithdrawal)
				End If
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(PaymentTypeFields.IntPaymentTypeId, ComparisonOperator.Equal, IntPaymentTypeId, "PaymentTypeEntity__"))
				_bankAccountCollectionViaWithdrawal.SuppressClearInGetMulti = (Not forceFetch)
				If (entityFactoryToUse IsNot Nothing) Then
					_bankAccountCollectionViaWithdrawal.EntityFactoryToUse = entityFactoryToUse
				End If
				' Uses the withdrawal join path.
				_bankAccountCollectionViaWithdrawal.GetMulti(filter, GetRelationsForField("BankAccountCollectionViaWithdrawal"))
				_bankAccountCollectionViaWithdrawal.SuppressClearInGetMulti = False
				_alreadyFetchedBankAccountCollectionViaWithdrawal = True
			End If
			Return _bankAccountCollectionViaWithdrawal
		End Function

		''' <summary>
		''' Only the withdrawal BankAccount collection is changed.
		''' </summary>
		Public Overridable Sub SetCollectionParametersBankAccountCollectionViaWithdrawal(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set some parameters to a related collection in this entity. 
			Me._bankAccountCollectionViaWithdrawal.SortClauses = sortClauses
			Me._bankAccountCollectionViaWithdrawal.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>
		''' Delegates to the two-argument version for the employee receipt voucher BankAccount
		''' relation, keeping that collection's current factory.
		''' </summary>
		Public Function GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(ByVal forceFetch As Boolean) As BankAccountCollection
			Return GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(forceFetch, _bankAccountCollectionViaEmployeeReceiptVoucher.EntityFactoryToUse)
		End Function

	End Class
End Namespace
