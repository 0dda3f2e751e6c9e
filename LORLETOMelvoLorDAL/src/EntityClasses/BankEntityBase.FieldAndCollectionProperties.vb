' Exposes the Bank entity's column values and its related collections as typed properties on top
' of the LLBLGen Pro entity base. Each column property maps to one BankFieldIndex slot and goes
' through MyBase.GetValue or MyBase.SetValue, so all reads and writes use the base class's field
' storage. Each related collection comes as a trio: a read-only getter that hands off to the
' matching GetMulti method with False, a stored AlwaysFetch flag, and an AlreadyFetched flag whose
' setter empties the held collection when it is switched off. The typed results come from
' narrowing the base's Object values with CInt, CStr, CShort and CDate.
Option Strict Off
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses

	Partial Public MustInherit Class BankEntityBase
		Inherits CommonEntityBase

#Region "Class Property Declarations"
		''' <summary>
		''' Hidden from design-time property grids and left out of XmlSerializer output. The getter
		''' adds nothing of its own: it returns exactly what the base class's FieldsCustomProperties
		''' yields, a map from a String key to an inner String-to-String map.
		''' </summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As System.Collections.Generic.Dictionary(Of String, System.Collections.Generic.Dictionary(Of String, String))
			Get
				Return MyBase.FieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' Has only a getter, so this key column cannot be assigned through this property. If
		''' GetValue yields Nothing, CInt turns it into 0. A 0 read here therefore does not prove
		''' that a 0 is stored.
		''' </summary>
		Public Overridable ReadOnly Property CntId As Integer
			Get
				' The enum member is cast to Integer because GetValue takes a numeric field index.
				' Every getter in this file passes the same True as the second argument, so all
				' columns are read the same way.
				Return CInt(MyBase.GetValue(CInt(BankFieldIndex.CntId), True))
			End Get
		End Property

		''' <summary>
		''' The setter boxes the Integer into Object for SetValue at the IntFiscalYear index. The
		''' getter narrows it back with CInt. For example, assigning 3 stores 3 and reads back as 3.
		''' </summary>
		Public Overridable Property IntFiscalYear As Integer
			Get
				Return CInt(MyBase.GetValue(CInt(BankFieldIndex.IntFiscalYear), True))
			End Get
			Set(ByVal value As Integer)
				MyBase.SetValue(CInt(BankFieldIndex.IntFiscalYear), value, True)
			End Set
		End Property

		''' <summary>
		''' Same shape as IntFiscalYear but a separate slot. Writing IntSort never touches
		''' IntFiscalYear, because each property uses its own BankFieldIndex member.
		''' </summary>
		Public Overridable Property IntSort As Integer
			Get
				Return CInt(MyBase.GetValue(CInt(BankFieldIndex.IntSort), True))
			End Get
			Set(ByVal value As Integer)
				MyBase.SetValue(CInt(BankFieldIndex.IntSort), value, True)
			End Set
		End Property

		''' <summary>
		''' If GetValue yields Nothing, CStr of Nothing is Nothing, not an empty string. Callers
		''' comparing with "" should allow for both.
		''' </summary>
		Public Overridable Property StrBankId As String
			Get
				Return CStr(MyBase.GetValue(CInt(BankFieldIndex.StrBankId), True))
			End Get
			Set(ByVal value As String)
				MyBase.SetValue(CInt(BankFieldIndex.StrBankId), value, True)
			End Set
		End Property

		''' <summary>
		''' Reads and writes only the StrBankNameEn slot. The Ar variant below is an independent
		''' column, so setting one name leaves the other unchanged.
		''' </summary>
		Public Overridable Property StrBankNameEn As String
			Get
				Return CStr(MyBase.GetValue(CInt(BankFieldIndex.StrBankNameEn), True))
			End Get
			Set(ByVal value As String)
				MyBase.SetValue(CInt(BankFieldIndex.StrBankNameEn), value, True)
			End Set
		End Property

		''' <summary>
		''' Independent of StrBankNameEn. The setter passes value through unchanged, with no
		''' trimming or length check at this level.
		''' </summary>
		Public Overridable Property StrBankNameAr As String
			Get
				Return CStr(MyBase.GetValue(CInt(BankFieldIndex.StrBankNameAr), True))
			End Get
			Set(ByVal value As String)
				MyBase.SetValue(CInt(BankFieldIndex.StrBankNameAr), value, True)
			End Set
		End Property

		''' <summary>
		''' CShort narrows the stored Object. If it holds a number outside -32768 to 32767, the
		''' conversion raises OverflowException rather than wrapping.
		''' </summary>
		Public Overridable Property SintRecVer As Short
			Get
				Return CShort(MyBase.GetValue(CInt(BankFieldIndex.SintRecVer), True))
			End Get
			Set(ByVal value As Short)
				MyBase.SetValue(CInt(BankFieldIndex.SintRecVer), value, True)
			End Set
		End Property

		''' <summary>
		''' If GetValue yields Nothing, CDate returns Date's default (Date.MinValue) instead of
		''' failing. An unset value can therefore look like a real, very early date.
		''' </summary>
		Public Overridable Property DtmDateEntered As Date
			Get
				Return CDate(MyBase.GetValue(CInt(BankFieldIndex.DtmDateEntered), True))
			End Get
			Set(ByVal value As Date)
				MyBase.SetValue(CInt(BankFieldIndex.DtmDateEntered), value, True)
			End Set
		End Property

		''' <summary>
		''' A plain String pass-through like the other Str columns. Only the shape of the value is
		''' handled here.
		''' </summary>
		Public Overridable Property StrUserName As String
			Get
				Return CStr(MyBase.GetValue(CInt(BankFieldIndex.StrUserName), True))
			End Get
			Set(ByVal value As String)
				MyBase.SetValue(CInt(BankFieldIndex.StrUserName), value, True)
			End Set
		End Property

		''' <summary>
		''' Stored and read at its own index. Nothing in this property fills it automatically;
		''' whatever the caller assigns is what SetValue receives.
		''' </summary>
		Public Overridable Property StrTerminalName As String
			Get
				Return CStr(MyBase.GetValue(CInt(BankFieldIndex.StrTerminalName), True))
			End Get
			Set(ByVal value As String)
				MyBase.SetValue(CInt(BankFieldIndex.StrTerminalName), value, True)
			End Set
		End Property

		''' <summary>
		''' A String column kept apart from the Short SintRecVer. Each has its own index, so writing
		''' one does not update the other.
		''' </summary>
		Public Overridable Property StrVer As String
			Get
				Return CStr(MyBase.GetValue(CInt(BankFieldIndex.StrVer), True))
			End Get
			Set(ByVal value As String)
				MyBase.SetValue(CInt(BankFieldIndex.StrVer), value, True)
			End Set
		End Property

		''' <summary>
		''' The getter does no caching or null check of its own. Loading, reuse of the held
		''' collection, and what the False argument means are all decided inside
		''' GetMultiBankAccount.
		''' </summary>
		Public Overridable ReadOnly Property BankAccount() As BankAccountCollection
			Get
				Return GetMultiBankAccount(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchBankAccount() As Boolean
			Get
				Return _alwaysFetchBankAccount
			End Get
			Set(ByVal value As Boolean)
				' Only stores the flag. Changing it here neither fetches nor clears anything.
				_alwaysFetchBankAccount = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedBankAccount() As Boolean
			Get
				Return _alreadyFetchedBankAccount
			End Get
			Set(ByVal value As Boolean)
				' Clears only on a change from True to False while a collection is held. For
				' example, with the flag True and 5 rows held, setting False leaves _bankAccount
				' with 0 items, and the same object stays referenced. Setting True loads nothing;
				' it only marks the collection as fetched.
				If _alreadyFetchedBankAccount AndAlso Not value AndAlso _bankAccount IsNot Nothing Then
					_bankAccount.Clear()
				End If
				' Assigned after the Clear, so the test above still sees the old value. Swapping
				' the two lines would make the True-to-False case never clear.
				_alreadyFetchedBankAccount = value
			End Set
		End Property

		''' <summary>
		''' Backed by GetMultiCustomerReceiptVoucher(False). Reading this property twice calls that
		''' method twice, so whether the first result is reused is up to that method.
		''' </summary>
		Public Overridable ReadOnly Property CustomerReceiptVoucher() As CustomerReceiptVoucherCollection
			Get
				Return GetMultiCustomerReceiptVoucher(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomerReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCustomerReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Stored only. No side effect follows from setting True or False.
				_alwaysFetchCustomerReceiptVoucher = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomerReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCustomerReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Setting False twice in a row clears only once. The second call finds the flag
				' already False and skips Clear.
				If _alreadyFetchedCustomerReceiptVoucher AndAlso Not value AndAlso _customerReceiptVoucher IsNot Nothing Then
					_customerReceiptVoucher.Clear()
				End If
				_alreadyFetchedCustomerReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' Same pattern as BankAccount, with its own pair of flags. Changing one relation's flags
		''' has no effect on any other relation's collection.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeReceiptVoucher() As EmployeeReceiptVoucherCollection
			Get
				Return GetMultiEmployeeReceiptVoucher(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeReceiptVoucher = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' If _employeeReceiptVoucher is still Nothing, turning the flag off only records
				' False; there is nothing to clear and no error.
				If _alreadyFetchedEmployeeReceiptVoucher AndAlso Not value AndAlso _employeeReceiptVoucher IsNot Nothing Then
					_employeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' Whatever GetMultiMiscellaneousRevenue returns for False is passed straight to the
		''' caller, with no wrapping or copying here.
		''' </summary>
		Public Overridable ReadOnly Property MiscellaneousRevenue() As MiscellaneousRevenueCollection
			Get
				Return GetMultiMiscellaneousRevenue(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchMiscellaneousRevenue() As Boolean
			Get
				Return _alwaysFetchMiscellaneousRevenue
			End Get
			Set(ByVal value As Boolean)
				' Stored only. Nothing here fetches or clears when this flag changes, in either
				' direction.
				_alwaysFetchMiscellaneousRevenue = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedMiscellaneousRevenue() As Boolean
			Get
				Return _alreadyFetchedMiscellaneousRevenue
			End Get
			Set(ByVal value As Boolean)
				' Clear empties the existing collection in place rather than replacing it. Any
				' caller still holding the object returned earlier by MiscellaneousRevenue will
				' see it empty too.
				If _alreadyFetchedMiscellaneousRevenue AndAlso Not value AndAlso _miscellaneousRevenue IsNot Nothing Then
					_miscellaneousRevenue.Clear()
				End If
				_alreadyFetchedMiscellaneousRevenue = value
			End Set
		End Property

		''' <summary>
		''' Delegates to GetMultiPaymentVoucher(False), the same way the other collection getters
		''' delegate to their own GetMulti methods.
		''' </summary>
		Public Overridable ReadOnly Property PaymentVoucher() As PaymentVoucherCollection
			Get
				Return GetMultiPaymentVoucher(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPaymentVoucher = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Of the four possible changes, only True to False clears. True to True, False to
				' False and False to True leave _paymentVoucher untouched.
				If _alreadyFetchedPaymentVoucher AndAlso Not value AndAlso _paymentVoucher IsNot Nothing Then
					_paymentVoucher.Clear()
				End If
				_alreadyFetchedPaymentVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property ReceiptVoucher() As ReceiptVoucherCollection
			Get
				' Same delegation pattern, using the ReceiptVoucher-specific GetMulti method and
				' backing field.
				Return GetMultiReceiptVoucher(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchReceiptVoucher = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' The guard uses AndAlso, so _receiptVoucher is checked against Nothing only after
				' the flag test passes. Clear is never called on a missing collection.
				If _alreadyFetchedReceiptVoucher AndAlso Not value AndAlso _receiptVoucher IsNot Nothing Then
					_receiptVoucher.Clear()
				End If
				_alreadyFetchedReceiptVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property VendorPaymentVoucher() As VendorPaymentVoucherCollection
			Get
				' Each relation getter in this file passes the literal False. No getter here
				' offers a way to pass True.
				Return GetMultiVendorPaymentVoucher(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchVendorPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchVendorPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchVendorPaymentVoucher = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedVendorPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Setting True after a clear does not refill the collection. It stays empty until
				' something else loads it, even though the flag then reports it as fetched.
				If _alreadyFetchedVendorPaymentVoucher AndAlso Not value AndAlso _vendorPaymentVoucher IsNot Nothing Then
					_vendorPaymentVoucher.Clear()
				End If
				_alreadyFetchedVendorPaymentVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property VendorReceiptVoucher() As VendorReceiptVoucherCollection
			Get
				' Returns the VendorReceiptVoucher collection through its own GetMulti method; the
				' flags below belong to this relation alone.
				Return GetMultiVendorReceiptVoucher(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchVendorReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchVendorReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchVendorReceiptVoucher = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedVendorReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedVendorReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Same True-to-False clear rule as the other AlreadyFetched setters, applied to
				' _vendorReceiptVoucher only.
				If _alreadyFetchedVendorReceiptVoucher AndAlso Not value AndAlso _vendorReceiptVoucher IsNot Nothing Then
					_vendorReceiptVoucher.Clear()
				End If
				_alreadyFetchedVendorReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' Three properties in this file return AccountCollection: via PaymentVoucher,
		''' ReceiptVoucher and BankAccount. Each has its own backing field and flags, so clearing
		''' one leaves the other two collections' rows in place.
		''' </summary>
		Public Overridable ReadOnly Property AccountCollectionViaPaymentVoucher() As AccountCollection
			Get
				Return GetMultiAccountCollectionViaPaymentVoucher(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchAccountCollectionViaPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAccountCollectionViaPaymentVoucher = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedAccountCollectionViaPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Clears _accountCollectionViaPaymentVoucher only. The AccountCollection held for
				' the ReceiptVoucher and BankAccount variants is not affected.
				If _alreadyFetchedAccountCollectionViaPaymentVoucher AndAlso Not value AndAlso _accountCollectionViaPaymentVoucher IsNot Nothing Then
					_accountCollectionViaPaymentVoucher.Clear()
				End If
				_alreadyFetchedAccountCollectionViaPaymentVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property AccountCollectionViaReceiptVoucher() As AccountCollection
			Get
				' Separate from AccountCollectionViaPaymentVoucher despite the shared result type.
				' Each calls a different GetMulti method.
				Return GetMultiAccountCollectionViaReceiptVoucher(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchAccountCollectionViaReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAccountCollectionViaReceiptVoucher = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedAccountCollectionViaReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' For example, if both the PaymentVoucher and ReceiptVoucher account flags are
				' True and only this one is set False, only this relation's collection is emptied.
				If _alreadyFetchedAccountCollectionViaReceiptVoucher AndAlso Not value AndAlso _accountCollectionViaReceiptVoucher IsNot Nothing Then
					_accountCollectionViaReceiptVoucher.Clear()
				End If
				_alreadyFetchedAccountCollectionViaReceiptVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property AccountCollectionViaBankAccount() As AccountCollection
			Get
				' The third AccountCollection property. It is backed by
				' GetMultiAccountCollectionViaBankAccount and is unrelated to the BankAccount
				' property's BankAccountCollection.
				Return GetMultiAccountCollectionViaBankAccount(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaBankAccount() As Boolean
			Get
				Return _alwaysFetchAccountCollectionViaBankAccount
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAccountCollectionViaBankAccount = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaBankAccount() As Boolean
			Get
				Return _alreadyFetchedAccountCollectionViaBankAccount
			End Get
			Set(ByVal value As Boolean)
				' The clear happens before the flag is overwritten, matching the order used by
				' every AlreadyFetched setter in this file.
				If _alreadyFetchedAccountCollectionViaBankAccount AndAlso Not value AndAlso _accountCollectionViaBankAccount IsNot Nothing Then
					_accountCollectionViaBankAccount.Clear()
				End If
				_alreadyFetchedAccountCollectionViaBankAccount = value
			End Set
		End Property

		''' <summary>
		''' The only property in this file typed AccountChequeCollection. Its flags are independent
		''' of the VendorPaymentVoucher relation's own pair.
		''' </summary>
		Public Overridable ReadOnly Property AccountChequeCollectionViaVendorPaymentVoucher() As AccountChequeCollection
			Get
				Return GetMultiAccountChequeCollectionViaVendorPaymentVoucher(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchAccountChequeCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Setting False here does not clear the VendorPaymentVoucher collection itself,
				' only _accountChequeCollectionViaVendorPaymentVoucher.
				If _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso _accountChequeCollectionViaVendorPaymentVoucher IsNot Nothing Then
					_accountChequeCollectionViaVendorPaymentVoucher.Clear()
				End If
				_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		''' <summary>
		''' Six properties here return BankAccountCollection: BankAccount plus the five Via variants
		''' starting with this one. Each keeps its own backing field, so their contents can differ
		''' and be cleared separately.
		''' </summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaCustomerReceiptVoucher() As BankAccountCollection
			Get
				Return GetMultiBankAccountCollectionViaCustomerReceiptVoucher(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Clears only this Via collection. The BankAccount property's _bankAccount keeps
				' its rows.
				If _alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso _bankAccountCollectionViaCustomerReceiptVoucher IsNot Nothing Then
					_bankAccountCollectionViaCustomerReceiptVoucher.Clear()
				End If
				_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property BankAccountCollectionViaMiscellaneousRevenue() As BankAccountCollection
			Get
				' Another BankAccountCollection property, fed by
				' GetMultiBankAccountCollectionViaMiscellaneousRevenue instead.
				Return GetMultiBankAccountCollectionViaMiscellaneousRevenue(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return _alwaysFetchBankAccountCollectionViaMiscellaneousRevenue
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBankAccountCollectionViaMiscellaneousRevenue = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return _alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue
			End Get
			Set(ByVal value As Boolean)
				' Needs both the old flag True and a non-Nothing collection. If either is missing,
				' only the flag is written.
				If _alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue AndAlso Not value AndAlso _bankAccountCollectionViaMiscellaneousRevenue IsNot Nothing Then
					_bankAccountCollectionViaMiscellaneousRevenue.Clear()
				End If
				_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = value
			End Set
		End Property

		Public Overridable ReadOnly Property BankAccountCollectionViaVendorPaymentVoucher() As BankAccountCollection
			Get
				' Same result type as the other BankAccountCollection properties but a different
				' source method and backing field.
				Return GetMultiBankAccountCollectionViaVendorPaymentVoucher(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchBankAccountCollectionViaVendorPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBankAccountCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Resetting this flag affects this relation alone; the CashAccount and
				' AccountCheque collections tied to VendorPaymentVoucher are not touched.
				If _alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso _bankAccountCollectionViaVendorPaymentVoucher IsNot Nothing Then
					_bankAccountCollectionViaVendorPaymentVoucher.Clear()
				End If
				_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property BankAccountCollectionViaVendorReceiptVoucher() As BankAccountCollection
			Get
				' Delegates to GetMultiBankAccountCollectionViaVendorReceiptVoucher(False);
				' nothing is cached in the getter.
				Return GetMultiBankAccountCollectionViaVendorReceiptVoucher(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchBankAccountCollectionViaVendorReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBankAccountCollectionViaVendorReceiptVoucher = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Only the True-to-False change empties
				' _bankAccountCollectionViaVendorReceiptVoucher; every other change only updates
				' the flag.
				If _alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher AndAlso Not value AndAlso _bankAccountCollectionViaVendorReceiptVoucher IsNot Nothing Then
					_bankAccountCollectionViaVendorReceiptVoucher.Clear()
				End If
				_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property BankAccountCollectionViaEmployeeReceiptVoucher() As BankAccountCollection
			Get
				' The last of the six BankAccountCollection properties. It has its own flags, like
				' the rest.
				Return GetMultiBankAccountCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Clearing here leaves the EmployeeReceiptVoucher collection and its CashAccount
				' and Currency variants as they were.
				If _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso _bankAccountCollectionViaEmployeeReceiptVoucher IsNot Nothing Then
					_bankAccountCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' Five properties return CashAccountCollection, each through its own GetMulti method and
		''' backing field: via EmployeeReceiptVoucher, MiscellaneousRevenue, VendorReceiptVoucher,
		''' CustomerReceiptVoucher and VendorPaymentVoucher.
		''' </summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaEmployeeReceiptVoucher() As CashAccountCollection
			Get
				Return GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Clears only _cashAccountCollectionViaEmployeeReceiptVoucher; the other four
				' CashAccountCollection fields keep their rows.
				If _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso _cashAccountCollectionViaEmployeeReceiptVoucher IsNot Nothing Then
					_cashAccountCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property CashAccountCollectionViaMiscellaneousRevenue() As CashAccountCollection
			Get
				' Same result type as the other CashAccount properties, sourced through the
				' MiscellaneousRevenue relation's GetMulti method.
				Return GetMultiCashAccountCollectionViaMiscellaneousRevenue(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaMiscellaneousRevenue
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCashAccountCollectionViaMiscellaneousRevenue = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue
			End Get
			Set(ByVal value As Boolean)
				' For example, a flag at True with 2 held rows, set to False, leaves 0 rows;
				' setting it back to True still shows 0 until something reloads.
				If _alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue AndAlso Not value AndAlso _cashAccountCollectionViaMiscellaneousRevenue IsNot Nothing Then
					_cashAccountCollectionViaMiscellaneousRevenue.Clear()
				End If
				_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = value
			End Set
		End Property

		Public Overridable ReadOnly Property CashAccountCollectionViaVendorReceiptVoucher() As CashAccountCollection
			Get
				' Delegates with False, like every getter in this region.
				Return GetMultiCashAccountCollectionViaVendorReceiptVoucher(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaVendorReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCashAccountCollectionViaVendorReceiptVoucher = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Writes the new flag whether or not a Clear happened, so the flag always ends
				' equal to the value assigned.
				If _alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher AndAlso Not value AndAlso _cashAccountCollectionViaVendorReceiptVoucher IsNot Nothing Then
					_cashAccountCollectionViaVendorReceiptVoucher.Clear()
				End If
				_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property CashAccountCollectionViaCustomerReceiptVoucher() As CashAccountCollection
			Get
				' A fourth CashAccountCollection property, independent of the
				' BankAccountCollection variant for the same relation.
				Return GetMultiCashAccountCollectionViaCustomerReceiptVoucher(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Follows the same guard. A Nothing collection is skipped silently rather than
				' created just to be cleared.
				If _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso _cashAccountCollectionViaCustomerReceiptVoucher IsNot Nothing Then
					_cashAccountCollectionViaCustomerReceiptVoucher.Clear()
				End If
				_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property CashAccountCollectionViaVendorPaymentVoucher() As CashAccountCollection
			Get
				' The fifth CashAccountCollection property, backed by the VendorPaymentVoucher
				' relation's method.
				Return GetMultiCashAccountCollectionViaVendorPaymentVoucher(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCashAccountCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaVendorPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCashAccountCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Clears only this collection; the BankAccount and AccountCheque variants for
				' VendorPaymentVoucher are untouched.
				If _alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso _cashAccountCollectionViaVendorPaymentVoucher IsNot Nothing Then
					_cashAccountCollectionViaVendorPaymentVoucher.Clear()
				End If
				_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		''' <summary>
		''' Three properties here return CurrencyCollection: via ReceiptVoucher, PaymentVoucher and
		''' EmployeeReceiptVoucher. Each has its own backing field and GetMulti method.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaReceiptVoucher() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaReceiptVoucher(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCurrencyCollectionViaReceiptVoucher = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Emptying this collection leaves the PaymentVoucher and EmployeeReceiptVoucher
				' currency collections as they were.
				If _alreadyFetchedCurrencyCollectionViaReceiptVoucher AndAlso Not value AndAlso _currencyCollectionViaReceiptVoucher IsNot Nothing Then
					_currencyCollectionViaReceiptVoucher.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaReceiptVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property CurrencyCollectionViaPaymentVoucher() As CurrencyCollection
			Get
				' Backed by GetMultiCurrencyCollectionViaPaymentVoucher(False), separate from the
				' ReceiptVoucher currency source.
				Return GetMultiCurrencyCollectionViaPaymentVoucher(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCurrencyCollectionViaPaymentVoucher = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' The usual rule: only a True-to-False change with a held collection calls Clear.
				If _alreadyFetchedCurrencyCollectionViaPaymentVoucher AndAlso Not value AndAlso _currencyCollectionViaPaymentVoucher IsNot Nothing Then
					_currencyCollectionViaPaymentVoucher.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaPaymentVoucher = value
			End Set
		End Property

		Public Overridable ReadOnly Property CurrencyCollectionViaEmployeeReceiptVoucher() As CurrencyCollection
			Get
				' Currency collection reached through the EmployeeReceiptVoucher relation; it is
				' returned straight from its GetMulti method.
				Return GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Only records the flag. Like every AlwaysFetch setter here, it triggers no load
				' by itself.
				_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

#End Region

	End Class

End Namespace
