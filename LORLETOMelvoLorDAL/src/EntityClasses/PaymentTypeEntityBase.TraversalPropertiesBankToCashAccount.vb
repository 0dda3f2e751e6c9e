Imports System
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	Partial Public MustInherit Class PaymentTypeEntityBase 
		Inherits LORLETO.MelvoLor.DAL.EntityClasses.CommonEntityBase

#Region "Traversal Property - Collection - AccountChequeCollectionViaMiscellaneousPayment"
		''' <summary>Gets the related AccountChequeCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaMiscellaneousPayment() As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			Get
				' Passing False means reading this property does not itself force a fetch, as the
				' summary above states. Because the property is Overridable, a subclass that
				' replaces it without calling this method also skips whatever loading
				' GetMultiAccountChequeCollectionViaMiscellaneousPayment does.
				Return GetMultiAccountChequeCollectionViaMiscellaneousPayment(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the AccountChequeCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return Me._alwaysFetchAccountChequeCollectionViaMiscellaneousPayment
			End Get
			Set(Value As Boolean)
				' The value is only stored here. Nothing is cleared or reloaded at this point, so
				' a change affects later accesses to the collection, not its current contents.
				Me._alwaysFetchAccountChequeCollectionViaMiscellaneousPayment = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the AccountChequeCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return Me._alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment
			End Get
			Set(Value As Boolean)
				' This test reads the old flag before the assignment below overwrites it, so items
				' are cleared only on a True-to-False change. If the two statements were swapped,
				' the flag would already equal Value and this condition could never hold.
				If Me._alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment AndAlso Not Value AndAlso (Not Me._accountChequeCollectionViaMiscellaneousPayment Is Nothing) Then
					' Clearing on reset stops cheques from an earlier fetch from passing as
					' current data. The Nothing check above covers a collection that has not been
					' created yet, which would otherwise throw here.
					Me._accountChequeCollectionViaMiscellaneousPayment.Clear()
				End If
				' Setting True never touches the items. A collection can therefore be marked as
				' fetched while it is still empty or holds only entries added by hand.
				Me._alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - BankCollectionViaVendorReceiptVoucher"
		''' <summary>Gets the related BankCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property BankCollectionViaVendorReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			Get
				' Passing False keeps this read from forcing a database fetch on its own.
				Return GetMultiBankCollectionViaVendorReceiptVoucher(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the BankCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return Me._alwaysFetchBankCollectionViaVendorReceiptVoucher
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchBankCollectionViaVendorReceiptVoucher = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the BankCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return Me._alreadyFetchedBankCollectionViaVendorReceiptVoucher
			End Get
			Set(Value As Boolean)
				' The condition uses the previous flag value, so only a True-to-False change
				' empties the collection. Setting False twice, or setting True, leaves the items
				' alone.
				If Me._alreadyFetchedBankCollectionViaVendorReceiptVoucher AndAlso Not Value AndAlso (Not Me._bankCollectionViaVendorReceiptVoucher Is Nothing) Then
					Me._bankCollectionViaVendorReceiptVoucher.Clear()
				End If
				' This must run after the check above, or the True-to-False change could not be
				' detected.
				Me._alreadyFetchedBankCollectionViaVendorReceiptVoucher = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - BankCollectionViaEmployeeReceiptVoucher"
		''' <summary>Gets the related BankCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property BankCollectionViaEmployeeReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			Get
				' No fetch is forced here. Whether data is loaded is decided inside
				' GetMultiBankCollectionViaEmployeeReceiptVoucher.
				Return GetMultiBankCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the BankCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return Me._alwaysFetchBankCollectionViaEmployeeReceiptVoucher
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchBankCollectionViaEmployeeReceiptVoucher = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the BankCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return Me._alreadyFetchedBankCollectionViaEmployeeReceiptVoucher
			End Get
			Set(Value As Boolean)
				' Banks left over from a previous fetch are dropped only when the flag goes from
				' True to False. A collection that was never created is skipped rather than
				' dereferenced.
				If Me._alreadyFetchedBankCollectionViaEmployeeReceiptVoucher AndAlso Not Value AndAlso (Not Me._bankCollectionViaEmployeeReceiptVoucher Is Nothing) Then
					Me._bankCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				Me._alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - BankCollectionViaMiscellaneousRevenue"
		''' <summary>Gets the related BankCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property BankCollectionViaMiscellaneousRevenue() As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			Get
				' Reading this property passes False, so it never demands a refetch by itself.
				Return GetMultiBankCollectionViaMiscellaneousRevenue(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the BankCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return Me._alwaysFetchBankCollectionViaMiscellaneousRevenue
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchBankCollectionViaMiscellaneousRevenue = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the BankCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return Me._alreadyFetchedBankCollectionViaMiscellaneousRevenue
			End Get
			Set(Value As Boolean)
				' The old flag is tested before it is overwritten. Reversing the order below would
				' disable the clear entirely.
				If Me._alreadyFetchedBankCollectionViaMiscellaneousRevenue AndAlso Not Value AndAlso (Not Me._bankCollectionViaMiscellaneousRevenue Is Nothing) Then
					Me._bankCollectionViaMiscellaneousRevenue.Clear()
				End If
				' Setting True keeps whatever items are present, even none.
				Me._alreadyFetchedBankCollectionViaMiscellaneousRevenue = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - BankCollectionViaVendorPaymentVoucher"
		''' <summary>Gets the related BankCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property BankCollectionViaVendorPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			Get
				' False is passed, so this getter does not force a reload of the related banks.
				Return GetMultiBankCollectionViaVendorPaymentVoucher(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the BankCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return Me._alwaysFetchBankCollectionViaVendorPaymentVoucher
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchBankCollectionViaVendorPaymentVoucher = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the BankCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return Me._alreadyFetchedBankCollectionViaVendorPaymentVoucher
			End Get
			Set(Value As Boolean)
				' Only a reset from True to False discards the in-memory banks, and only when the
				' collection object exists.
				If Me._alreadyFetchedBankCollectionViaVendorPaymentVoucher AndAlso Not Value AndAlso (Not Me._bankCollectionViaVendorPaymentVoucher Is Nothing) Then
					Me._bankCollectionViaVendorPaymentVoucher.Clear()
				End If
				Me._alreadyFetchedBankCollectionViaVendorPaymentVoucher = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - BankCollectionViaCustomerReceiptVoucher"
		''' <summary>Gets the related BankCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property BankCollectionViaCustomerReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankCollection
			Get
				' Passing False means this read never forces a fetch of its own.
				Return GetMultiBankCollectionViaCustomerReceiptVoucher(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the BankCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return Me._alwaysFetchBankCollectionViaCustomerReceiptVoucher
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchBankCollectionViaCustomerReceiptVoucher = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the BankCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return Me._alreadyFetchedBankCollectionViaCustomerReceiptVoucher
			End Get
			Set(Value As Boolean)
				' The clear depends on the flag still holding its previous value, so the
				' assignment has to follow it.
				If Me._alreadyFetchedBankCollectionViaCustomerReceiptVoucher AndAlso Not Value AndAlso (Not Me._bankCollectionViaCustomerReceiptVoucher Is Nothing) Then
					Me._bankCollectionViaCustomerReceiptVoucher.Clear()
				End If
				' Marking as fetched with True leaves the collection exactly as it is.
				Me._alreadyFetchedBankCollectionViaCustomerReceiptVoucher = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - BankAccountCollectionViaMiscellaneousPayment"
		''' <summary>Gets the related BankAccountCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaMiscellaneousPayment() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Get
				' The accessor passes False and so does not itself trigger a database round trip.
				Return GetMultiBankAccountCollectionViaMiscellaneousPayment(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the BankAccountCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return Me._alwaysFetchBankAccountCollectionViaMiscellaneousPayment
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchBankAccountCollectionViaMiscellaneousPayment = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the BankAccountCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return Me._alreadyFetchedBankAccountCollectionViaMiscellaneousPayment
			End Get
			Set(Value As Boolean)
				' Emptying the collection on a True-to-False reset keeps bank accounts from an
				' earlier load from being read as current. The Nothing check handles the case
				' where the collection was never built.
				If Me._alreadyFetchedBankAccountCollectionViaMiscellaneousPayment AndAlso Not Value AndAlso (Not Me._bankAccountCollectionViaMiscellaneousPayment Is Nothing) Then
					Me._bankAccountCollectionViaMiscellaneousPayment.Clear()
				End If
				Me._alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - BankAccountCollectionViaWithdrawal"
		''' <summary>Gets the related BankAccountCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaWithdrawal() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Get
				' No fetch is forced by this read, because False is passed.
				Return GetMultiBankAccountCollectionViaWithdrawal(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the BankAccountCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaWithdrawal() As Boolean
			Get
				Return Me._alwaysFetchBankAccountCollectionViaWithdrawal
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchBankAccountCollectionViaWithdrawal = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the BankAccountCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaWithdrawal() As Boolean
			Get
				Return Me._alreadyFetchedBankAccountCollectionViaWithdrawal
			End Get
			Set(Value As Boolean)
				' The old flag is compared before the new value is written. This ordering is what
				' makes the True-to-False change detectable.
				If Me._alreadyFetchedBankAccountCollectionViaWithdrawal AndAlso Not Value AndAlso (Not Me._bankAccountCollectionViaWithdrawal Is Nothing) Then
					Me._bankAccountCollectionViaWithdrawal.Clear()
				End If
				' A True value does not reload or clear anything. It only changes what later reads
				' treat as fetched.
				Me._alreadyFetchedBankAccountCollectionViaWithdrawal = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - BankAccountCollectionViaEmployeeReceiptVoucher"
		''' <summary>Gets the related BankAccountCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaEmployeeReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Get
				' This passes False, so it returns the collection without forcing a fetch.
				Return GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the BankAccountCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return Me._alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the BankAccountCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return Me._alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set(Value As Boolean)
				' Stale bank accounts are removed only on a True-to-False change, and only if the
				' collection has been created.
				If Me._alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher AndAlso Not Value AndAlso (Not Me._bankAccountCollectionViaEmployeeReceiptVoucher Is Nothing) Then
					Me._bankAccountCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				Me._alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - BankAccountCollectionViaMiscellaneousRevenue"
		''' <summary>Gets the related BankAccountCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaMiscellaneousRevenue() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Get
				' Reading here never forces a fetch itself, because False is passed.
				Return GetMultiBankAccountCollectionViaMiscellaneousRevenue(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the BankAccountCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return Me._alwaysFetchBankAccountCollectionViaMiscellaneousRevenue
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchBankAccountCollectionViaMiscellaneousRevenue = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the BankAccountCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return Me._alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue
			End Get
			Set(Value As Boolean)
				' Setting False when the flag is already False skips this branch, so items added
				' since the last reset survive.
				If Me._alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue AndAlso Not Value AndAlso (Not Me._bankAccountCollectionViaMiscellaneousRevenue Is Nothing) Then
					Me._bankAccountCollectionViaMiscellaneousRevenue.Clear()
				End If
				Me._alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - BankAccountCollectionViaCustomerPaymentVoucher"
		''' <summary>Gets the related BankAccountCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaCustomerPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Get
				' Passing False leaves the fetch decision to
				' GetMultiBankAccountCollectionViaCustomerPaymentVoucher rather than forcing one.
				Return GetMultiBankAccountCollectionViaCustomerPaymentVoucher(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the BankAccountCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return Me._alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the BankAccountCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return Me._alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher
			End Get
			Set(Value As Boolean)
				' The previous flag must still be in place for this test to work, so it precedes
				' the assignment below.
				If Me._alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher AndAlso Not Value AndAlso (Not Me._bankAccountCollectionViaCustomerPaymentVoucher Is Nothing) Then
					Me._bankAccountCollectionViaCustomerPaymentVoucher.Clear()
				End If
				' Setting True here never empties the collection.
				Me._alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - BankAccountCollectionViaEmployeePaymentVoucher"
		''' <summary>Gets the related BankAccountCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaEmployeePaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Get
				' False is passed, so this read does not force a refetch.
				Return GetMultiBankAccountCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the BankAccountCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return Me._alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the BankAccountCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher
			End Get
			Set(Value As Boolean)
				' Only a True-to-False transition clears the in-memory bank accounts. The Nothing
				' guard skips a collection that has not been created.
				If Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher AndAlso Not Value AndAlso (Not Me._bankAccountCollectionViaEmployeePaymentVoucher Is Nothing) Then
					Me._bankAccountCollectionViaEmployeePaymentVoucher.Clear()
				End If
				Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - BankAccountCollectionViaEmployeeSalaryDetail"
		''' <summary>Gets the related BankAccountCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaEmployeeSalaryDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Get
				' This read does not force a fetch, because the argument is False.
				Return GetMultiBankAccountCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the BankAccountCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return Me._alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the BankAccountCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return Me._alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail
			End Get
			Set(Value As Boolean)
				' Clearing before the flag is lowered drops rows from the earlier fetch. With the
				' assignment first, this branch could never run.
				If Me._alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail AndAlso Not Value AndAlso (Not Me._bankAccountCollectionViaEmployeeSalaryDetail Is Nothing) Then
					Me._bankAccountCollectionViaEmployeeSalaryDetail.Clear()
				End If
				Me._alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - BankAccountCollectionViaCustomerReceiptVoucher"
		''' <summary>Gets the related BankAccountCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaCustomerReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Get
				' Passing False means no forced reload happens when this property is read.
				Return GetMultiBankAccountCollectionViaCustomerReceiptVoucher(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the BankAccountCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return Me._alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the BankAccountCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return Me._alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher
			End Get
			Set(Value As Boolean)
				' A reset from True to False empties the collection, while any other change of the
				' flag keeps the items.
				If Me._alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher AndAlso Not Value AndAlso (Not Me._bankAccountCollectionViaCustomerReceiptVoucher Is Nothing) Then
					Me._bankAccountCollectionViaCustomerReceiptVoucher.Clear()
				End If
				Me._alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - BankAccountCollectionViaVendorReceiptVoucher"
		''' <summary>Gets the related BankAccountCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaVendorReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Get
				' The getter passes False and therefore never forces a fetch on its own.
				Return GetMultiBankAccountCollectionViaVendorReceiptVoucher(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the BankAccountCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return Me._alwaysFetchBankAccountCollectionViaVendorReceiptVoucher
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchBankAccountCollectionViaVendorReceiptVoucher = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the BankAccountCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return Me._alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher
			End Get
			Set(Value As Boolean)
				' The condition sees the flag value from before this call, which is why the
				' assignment comes after it.
				If Me._alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher AndAlso Not Value AndAlso (Not Me._bankAccountCollectionViaVendorReceiptVoucher Is Nothing) Then
					Me._bankAccountCollectionViaVendorReceiptVoucher.Clear()
				End If
				Me._alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - BankAccountCollectionViaVendorPaymentVoucher"
		''' <summary>Gets the related BankAccountCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaVendorPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection
			Get
				' No forced fetch is done here, since False is passed.
				Return GetMultiBankAccountCollectionViaVendorPaymentVoucher(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the BankAccountCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return Me._alwaysFetchBankAccountCollectionViaVendorPaymentVoucher
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchBankAccountCollectionViaVendorPaymentVoucher = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the BankAccountCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return Me._alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher
			End Get
			Set(Value As Boolean)
				' Bank accounts from a previous load are discarded only when the flag drops from
				' True to False and the collection exists.
				If Me._alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher AndAlso Not Value AndAlso (Not Me._bankAccountCollectionViaVendorPaymentVoucher Is Nothing) Then
					Me._bankAccountCollectionViaVendorPaymentVoucher.Clear()
				End If
				Me._alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - BankDepositCollectionViaBankDepositDetail"
		''' <summary>Gets the related BankDepositCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property BankDepositCollectionViaBankDepositDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCollection
			Get
				' Passing False keeps this read from forcing the related bank deposits to reload.
				Return GetMultiBankDepositCollectionViaBankDepositDetail(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the BankDepositCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankDepositCollectionViaBankDepositDetail() As Boolean
			Get
				Return Me._alwaysFetchBankDepositCollectionViaBankDepositDetail
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchBankDepositCollectionViaBankDepositDetail = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the BankDepositCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankDepositCollectionViaBankDepositDetail() As Boolean
			Get
				Return Me._alreadyFetchedBankDepositCollectionViaBankDepositDetail
			End Get
			Set(Value As Boolean)
				' The old flag is checked first, so only a True-to-False change clears the
				' deposits. A collection that was never created is left as Nothing.
				If Me._alreadyFetchedBankDepositCollectionViaBankDepositDetail AndAlso Not Value AndAlso (Not Me._bankDepositCollectionViaBankDepositDetail Is Nothing) Then
					Me._bankDepositCollectionViaBankDepositDetail.Clear()
				End If
				' Setting True records the deposits as fetched without loading or clearing them.
				Me._alreadyFetchedBankDepositCollectionViaBankDepositDetail = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - CashAccountCollectionViaWithdrawal"
		''' <summary>Gets the related CashAccountCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaWithdrawal() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Get
				' False is passed, so reading this property does not force a fetch.
				Return GetMultiCashAccountCollectionViaWithdrawal(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the CashAccountCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaWithdrawal() As Boolean
			Get
				Return Me._alwaysFetchCashAccountCollectionViaWithdrawal
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchCashAccountCollectionViaWithdrawal = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the CashAccountCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaWithdrawal() As Boolean
			Get
				Return Me._alreadyFetchedCashAccountCollectionViaWithdrawal
			End Get
			Set(Value As Boolean)
				' Only a True-to-False reset clears the cash accounts held in memory. The Nothing
				' check avoids dereferencing a collection that was never created.
				If Me._alreadyFetchedCashAccountCollectionViaWithdrawal AndAlso Not Value AndAlso (Not Me._cashAccountCollectionViaWithdrawal Is Nothing) Then
					Me._cashAccountCollectionViaWithdrawal.Clear()
				End If
				Me._alreadyFetchedCashAccountCollectionViaWithdrawal = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - CashAccountCollectionViaVendorPaymentVoucher"
		''' <summary>Gets the related CashAccountCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaVendorPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Get
				' This read passes False and never forces a reload on its own.
				Return GetMultiCashAccountCollectionViaVendorPaymentVoucher(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the CashAccountCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return Me._alwaysFetchCashAccountCollectionViaVendorPaymentVoucher
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchCashAccountCollectionViaVendorPaymentVoucher = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the CashAccountCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return Me._alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher
			End Get
			Set(Value As Boolean)
				' The test relies on the flag's previous value, so it must stay ahead of the
				' assignment below.
				If Me._alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher AndAlso Not Value AndAlso (Not Me._cashAccountCollectionViaVendorPaymentVoucher Is Nothing) Then
					Me._cashAccountCollectionViaVendorPaymentVoucher.Clear()
				End If
				Me._alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - CashAccountCollectionViaVendorReceiptVoucher"
		''' <summary>Gets the related CashAccountCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaVendorReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Get
				' No fetch is forced by this getter, because its argument is False.
				Return GetMultiCashAccountCollectionViaVendorReceiptVoucher(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the CashAccountCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return Me._alwaysFetchCashAccountCollectionViaVendorReceiptVoucher
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchCashAccountCollectionViaVendorReceiptVoucher = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the CashAccountCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return Me._alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher
			End Get
			Set(Value As Boolean)
				' Cash accounts from an earlier load are dropped only when the flag goes from True
				' to False.
				If Me._alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher AndAlso Not Value AndAlso (Not Me._cashAccountCollectionViaVendorReceiptVoucher Is Nothing) Then
					Me._cashAccountCollectionViaVendorReceiptVoucher.Clear()
				End If
				Me._alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - CashAccountCollectionViaMiscellaneousPayment"
		''' <summary>Gets the related CashAccountCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaMiscellaneousPayment() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Get
				' Passing False means this property does not itself force a fetch.
				Return GetMultiCashAccountCollectionViaMiscellaneousPayment(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the CashAccountCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return Me._alwaysFetchCashAccountCollectionViaMiscellaneousPayment
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchCashAccountCollectionViaMiscellaneousPayment = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the CashAccountCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return Me._alreadyFetchedCashAccountCollectionViaMiscellaneousPayment
			End Get
			Set(Value As Boolean)
				' Setting False on a flag that is already False skips the clear, so items put in
				' by hand remain.
				If Me._alreadyFetchedCashAccountCollectionViaMiscellaneousPayment AndAlso Not Value AndAlso (Not Me._cashAccountCollectionViaMiscellaneousPayment Is Nothing) Then
					Me._cashAccountCollectionViaMiscellaneousPayment.Clear()
				End If
				Me._alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - CashAccountCollectionViaMiscellaneousRevenue"
		''' <summary>Gets the related CashAccountCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaMiscellaneousRevenue() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Get
				' This getter passes False and so does not demand a refetch.
				Return GetMultiCashAccountCollectionViaMiscellaneousRevenue(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the CashAccountCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return Me._alwaysFetchCashAccountCollectionViaMiscellaneousRevenue
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchCashAccountCollectionViaMiscellaneousRevenue = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the CashAccountCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return Me._alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue
			End Get
			Set(Value As Boolean)
				' Clearing happens only on a True-to-False change, and only for a collection that
				' has already been created.
				If Me._alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue AndAlso Not Value AndAlso (Not Me._cashAccountCollectionViaMiscellaneousRevenue Is Nothing) Then
					Me._cashAccountCollectionViaMiscellaneousRevenue.Clear()
				End If
				Me._alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - CashAccountCollectionViaEmployeeSalaryDetail"
		''' <summary>Gets the related CashAccountCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaEmployeeSalaryDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Get
				' False is passed, so no fetch is forced when this property is read.
				Return GetMultiCashAccountCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the CashAccountCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return Me._alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the CashAccountCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail
			End Get
			Set(Value As Boolean)
				' The previous flag value is tested before it is replaced. Swapping the order
				' would stop stale cash accounts from ever being cleared.
				If Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail AndAlso Not Value AndAlso (Not Me._cashAccountCollectionViaEmployeeSalaryDetail Is Nothing) Then
					Me._cashAccountCollectionViaEmployeeSalaryDetail.Clear()
				End If
				Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - CashAccountCollectionViaEmployeeReceiptVoucher"
		''' <summary>Gets the related CashAccountCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaEmployeeReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Get
				' Reading here does not force a fetch, because the argument is False.
				Return GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the CashAccountCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return Me._alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the CashAccountCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return Me._alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set(Value As Boolean)
				' Only a reset from True to False empties the collection, and the Nothing guard
				' covers a collection that was never created.
				If Me._alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher AndAlso Not Value AndAlso (Not Me._cashAccountCollectionViaEmployeeReceiptVoucher Is Nothing) Then
					Me._cashAccountCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				Me._alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = Value
			End Set
		End Property

#End Region

#Region "Traversal Property - Collection - CashAccountCollectionViaEmployeePaymentVoucher"
		''' <summary>Gets the related CashAccountCollection collection, without forcing a fetch.</summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaEmployeePaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Get
				' Passing False keeps this read from forcing a reload of the related cash
				' accounts.
				Return GetMultiCashAccountCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property
		''' <summary>Sets the fetch behavior of the CashAccountCollection collection; if this property is set to True, the collection will always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return Me._alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher = Value
			End Set
		End Property

		''' <summary>Sets the AlreadyFetched behavior of the CashAccountCollection collection; if this property is set to True, the collection will appear to have already been fetched, even if it wasn't fetched; otherwise, it'll check if any items are present, if not, it'll assume no values are present.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher
			End Get
			Set(Value As Boolean)
				' The clear depends on the flag still being True from before, so this check must
				' precede the assignment.
				If Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher AndAlso Not Value AndAlso (Not Me._cashAccountCollectionViaEmployeePaymentVoucher Is Nothing) Then
					Me._cashAccountCollectionViaEmployeePaymentVoucher.Clear()
				End If
				' Setting True leaves the current items untouched, including an empty collection.
				Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = Value
			End Set
		End Property

#End Region

	End Class
End Namespace
