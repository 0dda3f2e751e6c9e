' Attaches one related entity to a cash-account entity, choosing the destination from a
' relation-name string. The name picks a single Case, which first raises that relation's fetched
' flag and then either assigns the one Account reference or appends to one typed collection
' property. The flags and properties used here are declared in other parts of this partial class;
' this method only writes them. A caller rebuilding a graph can call it once per related entity,
' and the order of those calls becomes the order of items in each collection.
Imports System
Imports System.ComponentModel
Imports System.Data.SqlTypes

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class CashAccountEntityBase
		Inherits CommonEntityBase

		''' <summary> Sets the related entity property to the entity specified. </summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity.</param>
		''' <remarks>Custom property hook-up code. Always call the base class version (this method) in an override.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' Names are compared as whole strings, case-sensitively unless the project sets Option
			' Compare Text. So "account" or "Account " reaches no Case, and the call returns with
			' every flag and member unchanged and no error raised.
			Select Case propertyName

				' Account is the only single-valued relation here and the only branch with no null
				' check. Passing Nothing assigns Nothing, clearing any account held before, while
				' the flag is still raised.
				Case "Account"
					' The flag is set before the cast. If entity has some other type, the
					' InvalidCastException from the next line leaves this flag True while Account
					' keeps its old value.
					_alreadyFetchedAccount = True
					' CType raises InvalidCastException for a non-null entity that is not
					' convertible to AccountEntity; Nothing converts to Nothing without error.
					Me.Account = CType(entity, AccountEntity)
				' Every Case from here to the end follows one pattern: raise the flag, skip
				' Nothing, cast, append. A new relation needs its own block with its own flag and
				' cast type, because a name with no Case is silently dropped.
				Case "BankDepositCash"
					' The flag is raised even when entity is Nothing. A Nothing call therefore
					' marks the relation as fetched and leaves the collection as it was, so an
					' empty collection stays empty but is flagged as loaded.
					_alreadyFetchedBankDepositCash = True
					' Only the collection branches guard against Nothing; without this check a
					' null element would be passed to Add.
					If Not entity Is Nothing Then
						' Nothing here checks whether the entity is already present. Calls with A,
						' B and A again make three Add calls, so whether a duplicate is kept
						' depends only on the collection type.
						Me.BankDepositCash.Add(CType(entity, BankDepositCashEntity))
					End If
				Case "CustomerAssetSale"
					' Each relation owns its own flag, so filling CustomerAssetSale leaves the
					' CustomerSale and CustomerServiceSale flags exactly as they were.
					_alreadyFetchedCustomerAssetSale = True
					If Not entity Is Nothing Then
						' The cast is the only type check. An entity not convertible to
						' CustomerAssetSaleEntity, passed under this name, throws after the flag
						' on the line above is already True, and the collection is unchanged.
						Me.CustomerAssetSale.Add(CType(entity, CustomerAssetSaleEntity))
					End If
				Case "CustomerPaymentVoucher"
					_alreadyFetchedCustomerPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.CustomerPaymentVoucher.Add(CType(entity, CustomerPaymentVoucherEntity))
					End If
				Case "CustomerReceiptVoucher"
					_alreadyFetchedCustomerReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CustomerReceiptVoucher.Add(CType(entity, CustomerReceiptVoucherEntity))
					End If
				' The cast type always matches the name in these direct branches. A caller must
				' pair each name with the matching entity type, because nothing else maps types to
				' names.
				Case "CustomerSale"
					_alreadyFetchedCustomerSale = True
					If Not entity Is Nothing Then
						Me.CustomerSale.Add(CType(entity, CustomerSaleEntity))
					End If
				Case "CustomerServiceSale"
					_alreadyFetchedCustomerServiceSale = True
					If Not entity Is Nothing Then
						Me.CustomerServiceSale.Add(CType(entity, CustomerServiceSaleEntity))
					End If
				' The employee voucher and salary branches below are independent of one another.
				' Loading payment vouchers does not mark receipt vouchers or salary details as
				' fetched.
				Case "EmployeePaymentVoucher"
					_alreadyFetchedEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.EmployeePaymentVoucher.Add(CType(entity, EmployeePaymentVoucherEntity))
					End If
				Case "EmployeeReceiptVoucher"
					_alreadyFetchedEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.EmployeeReceiptVoucher.Add(CType(entity, EmployeeReceiptVoucherEntity))
					End If
				Case "EmployeeSalaryDetail"
					_alreadyFetchedEmployeeSalaryDetail = True
					If Not entity Is Nothing Then
						Me.EmployeeSalaryDetail.Add(CType(entity, EmployeeSalaryDetailEntity))
					End If
				Case "MiscellaneousPayment"
					_alreadyFetchedMiscellaneousPayment = True
					If Not entity Is Nothing Then
						Me.MiscellaneousPayment.Add(CType(entity, MiscellaneousPaymentEntity))
					End If
				Case "MiscellaneousRevenue"
					_alreadyFetchedMiscellaneousRevenue = True
					If Not entity Is Nothing Then
						Me.MiscellaneousRevenue.Add(CType(entity, MiscellaneousRevenueEntity))
					End If
				Case "VendorPaymentVoucher"
					_alreadyFetchedVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.VendorPaymentVoucher.Add(CType(entity, VendorPaymentVoucherEntity))
					End If
				Case "VendorReceiptVoucher"
					_alreadyFetchedVendorReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.VendorReceiptVoucher.Add(CType(entity, VendorReceiptVoucherEntity))
					End If
				' Withdrawal closes the directly named collections. Every later name ends in a Via
				' part naming one of the relations above, yet keeps its own flag and collection;
				' filling "Withdrawal" does not touch "PayeeCollectionViaWithdrawal".
				Case "Withdrawal"
					_alreadyFetchedWithdrawal = True
					If Not entity Is Nothing Then
						Me.Withdrawal.Add(CType(entity, WithdrawalEntity))
					End If
				' Six names from here cast to AccountChequeEntity, and the name alone decides
				' which collection receives the entity. The same cheque passed under two of these
				' names is appended to both collections.
				Case "AccountChequeCollectionViaWithdrawal"
					_alreadyFetchedAccountChequeCollectionViaWithdrawal = True
					If Not entity Is Nothing Then
						' Because the six cheque branches share one cast type, a cheque sent under
						' the wrong name is accepted without error and lands in the wrong
						' collection.
						Me.AccountChequeCollectionViaWithdrawal.Add(CType(entity, AccountChequeEntity))
					End If
				Case "AccountChequeCollectionViaCustomerPaymentVoucher"
					_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.AccountChequeCollectionViaCustomerPaymentVoucher.Add(CType(entity, AccountChequeEntity))
					End If
				Case "AccountChequeCollectionViaEmployeePaymentVoucher"
					_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.AccountChequeCollectionViaEmployeePaymentVoucher.Add(CType(entity, AccountChequeEntity))
					End If
				Case "AccountChequeCollectionViaMiscellaneousPayment"
					_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = True
					If Not entity Is Nothing Then
						Me.AccountChequeCollectionViaMiscellaneousPayment.Add(CType(entity, AccountChequeEntity))
					End If
				Case "AccountChequeCollectionViaVendorPaymentVoucher"
					_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.AccountChequeCollectionViaVendorPaymentVoucher.Add(CType(entity, AccountChequeEntity))
					End If
				Case "AccountChequeCollectionViaEmployeeSalaryDetail"
					_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = True
					If Not entity Is Nothing Then
						Me.AccountChequeCollectionViaEmployeeSalaryDetail.Add(CType(entity, AccountChequeEntity))
					End If
				' Five names cast to BankEntity, each into its own collection guarded by its own
				' flag.
				Case "BankCollectionViaMiscellaneousRevenue"
					_alreadyFetchedBankCollectionViaMiscellaneousRevenue = True
					If Not entity Is Nothing Then
						Me.BankCollectionViaMiscellaneousRevenue.Add(CType(entity, BankEntity))
					End If
				Case "BankCollectionViaCustomerReceiptVoucher"
					_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.BankCollectionViaCustomerReceiptVoucher.Add(CType(entity, BankEntity))
					End If
				Case "BankCollectionViaVendorReceiptVoucher"
					_alreadyFetchedBankCollectionViaVendorReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.BankCollectionViaVendorReceiptVoucher.Add(CType(entity, BankEntity))
					End If
				Case "BankCollectionViaVendorPaymentVoucher"
					_alreadyFetchedBankCollectionViaVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.BankCollectionViaVendorPaymentVoucher.Add(CType(entity, BankEntity))
					End If
				Case "BankCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.BankCollectionViaEmployeeReceiptVoucher.Add(CType(entity, BankEntity))
					End If
				' Eleven names from here cast to BankAccountEntity. As with banks and cheques,
				' type alone cannot route the entity, so the caller's name string is the only key.
				Case "BankAccountCollectionViaEmployeeSalaryDetail"
					_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaEmployeeSalaryDetail.Add(CType(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaBankDepositCash"
					_alreadyFetchedBankAccountCollectionViaBankDepositCash = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaBankDepositCash.Add(CType(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaMiscellaneousPayment"
					_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaMiscellaneousPayment.Add(CType(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaEmployeeReceiptVoucher.Add(CType(entity, BankAccountEntity))
					End If
				' Like every collection branch, a Nothing entity here still raises the flag, so
				' the relation reads as loaded even though nothing was added.
				Case "BankAccountCollectionViaMiscellaneousRevenue"
					_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaMiscellaneousRevenue.Add(CType(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaEmployeePaymentVoucher"
					_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaEmployeePaymentVoucher.Add(CType(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaVendorReceiptVoucher"
					_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaVendorReceiptVoucher.Add(CType(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaCustomerReceiptVoucher"
					_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaCustomerReceiptVoucher.Add(CType(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaWithdrawal"
					_alreadyFetchedBankAccountCollectionViaWithdrawal = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaWithdrawal.Add(CType(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaCustomerPaymentVoucher"
					_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaCustomerPaymentVoucher.Add(CType(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaVendorPaymentVoucher"
					_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaVendorPaymentVoucher.Add(CType(entity, BankAccountEntity))
					End If
				' Eight names from here cast to CurrencyEntity; a currency passed under several
				' names is held once per named collection.
				Case "CurrencyCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaEmployeeReceiptVoucher.Add(CType(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaCustomerPaymentVoucher"
					_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaCustomerPaymentVoucher.Add(CType(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaMiscellaneousPayment"
					_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaMiscellaneousPayment.Add(CType(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaBankDepositCash"
					_alreadyFetchedCurrencyCollectionViaBankDepositCash = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaBankDepositCash.Add(CType(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaEmployeeSalaryDetail"
					_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaEmployeeSalaryDetail.Add(CType(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaEmployeePaymentVoucher"
					_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaEmployeePaymentVoucher.Add(CType(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaMiscellaneousRevenue"
					_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaMiscellaneousRevenue.Add(CType(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaCustomerReceiptVoucher"
					_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaCustomerReceiptVoucher.Add(CType(entity, CurrencyEntity))
					End If
				' Five names cast to CustomerEntity. These collections are separate from the
				' CustomerSale and CustomerReceiptVoucher collections filled above, even though
				' their names share a suffix.
				Case "CustomerCollectionViaCustomerPaymentVoucher"
					_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.CustomerCollectionViaCustomerPaymentVoucher.Add(CType(entity, CustomerEntity))
					End If
				Case "CustomerCollectionViaCustomerAssetSale"
					_alreadyFetchedCustomerCollectionViaCustomerAssetSale = True
					If Not entity Is Nothing Then
						Me.CustomerCollectionViaCustomerAssetSale.Add(CType(entity, CustomerEntity))
					End If
				Case "CustomerCollectionViaCustomerSale"
					_alreadyFetchedCustomerCollectionViaCustomerSale = True
					If Not entity Is Nothing Then
						Me.CustomerCollectionViaCustomerSale.Add(CType(entity, CustomerEntity))
					End If
				Case "CustomerCollectionViaCustomerReceiptVoucher"
					_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CustomerCollectionViaCustomerReceiptVoucher.Add(CType(entity, CustomerEntity))
					End If
				Case "CustomerCollectionViaCustomerServiceSale"
					_alreadyFetchedCustomerCollectionViaCustomerServiceSale = True
					If Not entity Is Nothing Then
						Me.CustomerCollectionViaCustomerServiceSale.Add(CType(entity, CustomerEntity))
					End If
				' Six names cast to EmployeeEntity, spanning both employee voucher relations and
				' the customer sale relations.
				Case "EmployeeCollectionViaEmployeeSalaryDetail"
					_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = True
					If Not entity Is Nothing Then
						Me.EmployeeCollectionViaEmployeeSalaryDetail.Add(CType(entity, EmployeeEntity))
					End If
				Case "EmployeeCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.EmployeeCollectionViaEmployeeReceiptVoucher.Add(CType(entity, EmployeeEntity))
					End If
				Case "EmployeeCollectionViaEmployeePaymentVoucher"
					_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.EmployeeCollectionViaEmployeePaymentVoucher.Add(CType(entity, EmployeeEntity))
					End If
				Case "EmployeeCollectionViaCustomerSale"
					_alreadyFetchedEmployeeCollectionViaCustomerSale = True
					If Not entity Is Nothing Then
						Me.EmployeeCollectionViaCustomerSale.Add(CType(entity, EmployeeEntity))
					End If
				Case "EmployeeCollectionViaCustomerServiceSale"
					_alreadyFetchedEmployeeCollectionViaCustomerServiceSale = True
					If Not entity Is Nothing Then
						Me.EmployeeCollectionViaCustomerServiceSale.Add(CType(entity, EmployeeEntity))
					End If
				Case "EmployeeCollectionViaCustomerAssetSale"
					_alreadyFetchedEmployeeCollectionViaCustomerAssetSale = True
					If Not entity Is Nothing Then
						Me.EmployeeCollectionViaCustomerAssetSale.Add(CType(entity, EmployeeEntity))
					End If
				' Two names cast to EmployeePurposeEntity, one per employee voucher kind.
				Case "EmployeePurposeCollectionViaEmployeePaymentVoucher"
					_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.EmployeePurposeCollectionViaEmployeePaymentVoucher.Add(CType(entity, EmployeePurposeEntity))
					End If
				Case "EmployeePurposeCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.EmployeePurposeCollectionViaEmployeeReceiptVoucher.Add(CType(entity, EmployeePurposeEntity))
					End If
				' This is the only branch that casts to EmployeeSalaryEntity, so an entity of that
				' type is accepted under this name alone.
				Case "EmployeeSalaryCollectionViaEmployeeSalaryDetail"
					_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = True
					If Not entity Is Nothing Then
						Me.EmployeeSalaryCollectionViaEmployeeSalaryDetail.Add(CType(entity, EmployeeSalaryEntity))
					End If
				' Two names cast to PayeeEntity, one for miscellaneous payments and one for
				' withdrawals.
				Case "PayeeCollectionViaMiscellaneousPayment"
					_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = True
					If Not entity Is Nothing Then
						Me.PayeeCollectionViaMiscellaneousPayment.Add(CType(entity, PayeeEntity))
					End If
				Case "PayeeCollectionViaWithdrawal"
					_alreadyFetchedPayeeCollectionViaWithdrawal = True
					If Not entity Is Nothing Then
						Me.PayeeCollectionViaWithdrawal.Add(CType(entity, PayeeEntity))
					End If
				' Ten names from here cast to PaymentTypeEntity, the largest group sharing one
				' cast type. Choosing the wrong name still succeeds silently.
				Case "PaymentTypeCollectionViaCustomerReceiptVoucher"
					_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaCustomerReceiptVoucher.Add(CType(entity, PaymentTypeEntity))
					End If
				Case "PaymentTypeCollectionViaWithdrawal"
					_alreadyFetchedPaymentTypeCollectionViaWithdrawal = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaWithdrawal.Add(CType(entity, PaymentTypeEntity))
					End If
				Case "PaymentTypeCollectionViaCustomerPaymentVoucher"
					_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaCustomerPaymentVoucher.Add(CType(entity, PaymentTypeEntity))
					End If
				Case "PaymentTypeCollectionViaVendorReceiptVoucher"
					_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaVendorReceiptVoucher.Add(CType(entity, PaymentTypeEntity))
					End If
				Case "PaymentTypeCollectionViaEmployeeSalaryDetail"
					_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaEmployeeSalaryDetail.Add(CType(entity, PaymentTypeEntity))
					End If
				Case "PaymentTypeCollectionViaMiscellaneousRevenue"
					_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaMiscellaneousRevenue.Add(CType(entity, PaymentTypeEntity))
					End If
				' Matching stops at the first equal Case, and every name appears once, so each
				' call updates at most one flag and at most one member.
				Case "PaymentTypeCollectionViaEmployeePaymentVoucher"
					_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaEmployeePaymentVoucher.Add(CType(entity, PaymentTypeEntity))
					End If
				Case "PaymentTypeCollectionViaMiscellaneousPayment"
					_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaMiscellaneousPayment.Add(CType(entity, PaymentTypeEntity))
					End If
				Case "PaymentTypeCollectionViaVendorPaymentVoucher"
					_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaVendorPaymentVoucher.Add(CType(entity, PaymentTypeEntity))
					End If
				Case "PaymentTypeCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaEmployeeReceiptVoucher.Add(CType(entity, PaymentTypeEntity))
					End If
				' Two names cast to VendorEntity, one per vendor voucher kind.
				Case "VendorCollectionViaVendorPaymentVoucher"
					_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.VendorCollectionViaVendorPaymentVoucher.Add(CType(entity, VendorEntity))
					End If
				Case "VendorCollectionViaVendorReceiptVoucher"
					_alreadyFetchedVendorCollectionViaVendorReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.VendorCollectionViaVendorReceiptVoucher.Add(CType(entity, VendorEntity))
					End If
				' Two names cast to WarehouseEntity, for customer sales and customer asset sales.
				Case "WarehouseCollectionViaCustomerSale"
					_alreadyFetchedWarehouseCollectionViaCustomerSale = True
					If Not entity Is Nothing Then
						Me.WarehouseCollectionViaCustomerSale.Add(CType(entity, WarehouseEntity))
					End If
				Case "WarehouseCollectionViaCustomerAssetSale"
					_alreadyFetchedWarehouseCollectionViaCustomerAssetSale = True
					If Not entity Is Nothing Then
						' This is the final branch. Because the Select has no Case Else, a name
						' added elsewhere without a matching block here is ignored, and the caller
						' gets no signal that it did not match.
						Me.WarehouseCollectionViaCustomerAssetSale.Add(CType(entity, WarehouseEntity))
					End If
			End Select
		End Sub

	End Class
End Namespace
