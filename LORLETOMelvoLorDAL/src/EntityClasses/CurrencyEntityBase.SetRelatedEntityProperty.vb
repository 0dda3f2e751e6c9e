' Takes a related entity identified by a property-name string and stores it on this currency
' entity, as one part of the CurrencyEntityBase partial class. The method matches the name against
' a fixed set of literal strings, and each matching branch follows the same two steps. First it
' sets the matching _alreadyFetched flag field. Then, only when an entity was passed, it casts the
' entity to the expected type and appends it with Add to the collection property of the same name.
' Every branch calls Add on a collection rather than assigning a single reference. A name that
' matches no branch changes neither flags nor collections.
Imports System
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.EntityInterfaces


Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	Partial Public MustInherit Class CurrencyEntityBase
		Inherits CommonEntityBase


		''' <summary>Sets an entity property which represents a 1:1 or M:1 related entity.</summary>
		''' <param name="propertyName">Name of the property in the entity which embodies the relation and which has to be set.</param>
		''' <param name="entity">The entity to set the relation with.</param>
        <EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' The dispatch key is the literal property name, and each branch name pairs one flag
			' with one collection and one cast type. A caller whose string differs in any way from
			' every Case (extra space, different spelling) gets no error; control goes to Case
			' Else and the entity is silently ignored.
			Select Case propertyName
				Case "AssetPurchase"
					' The flag is set before the null test on purpose of order, so a call with
					' entity Nothing still marks the relation as fetched while adding nothing. For
					' example, SetRelatedEntityProperty("AssetPurchase", Nothing) leaves the
					' AssetPurchase collection as it was but sets _alreadyFetchedAssetPurchase to
					' True.
					_alreadyFetchedAssetPurchase = True
					' Nothing is the only input filtered out here; any non-null entity, whatever
					' its runtime type, goes straight on to the cast below.
					If Not (entity Is Nothing) Then
						' DirectCast succeeds only if entity is an AssetPurchaseEntity or a type
						' derived from it; any other type throws InvalidCastException on this
						' line. Because the flag was already set above, a failed call leaves the
						' relation marked as fetched without the entity having been added.
						Me.AssetPurchase.Add(DirectCast(entity, AssetPurchaseEntity))
					End If
				Case "BankDeposit"
					_alreadyFetchedBankDeposit = True
					If Not (entity Is Nothing) Then
						' Add is called unconditionally for a non-null entity, and this method
						' does not check whether it is already present in BankDeposit. Calling
						' twice with the same BankDepositEntity calls Add twice, so whether a
						' duplicate appears depends entirely on that collection's own Add.
						Me.BankDeposit.Add(DirectCast(entity, BankDepositEntity))
					End If
				Case "BankDepositCash"
					_alreadyFetchedBankDepositCash = True
					If Not (entity Is Nothing) Then
						Me.BankDepositCash.Add(DirectCast(entity, BankDepositCashEntity))
					End If
				Case "CustomerCreditMemo"
					_alreadyFetchedCustomerCreditMemo = True
					If Not (entity Is Nothing) Then
						' The entity is reached through the Me.CustomerCreditMemo property rather
						' than a field, so the Add goes to whatever collection instance that
						' property returns at the time of the call.
						Me.CustomerCreditMemo.Add(DirectCast(entity, CustomerCreditMemoEntity))
					End If
				Case "CustomerDebitMemo"
					_alreadyFetchedCustomerDebitMemo = True
					If Not (entity Is Nothing) Then
						Me.CustomerDebitMemo.Add(DirectCast(entity, CustomerDebitMemoEntity))
					End If
				Case "CustomerPaymentVoucher"
					_alreadyFetchedCustomerPaymentVoucher = True
					If Not (entity Is Nothing) Then
						Me.CustomerPaymentVoucher.Add(DirectCast(entity, CustomerPaymentVoucherEntity))
					End If
				Case "CustomerReceiptVoucher"
					_alreadyFetchedCustomerReceiptVoucher = True
					If Not (entity Is Nothing) Then
						Me.CustomerReceiptVoucher.Add(DirectCast(entity, CustomerReceiptVoucherEntity))
					End If
				Case "EmployeeAddition"
					_alreadyFetchedEmployeeAddition = True
					If Not (entity Is Nothing) Then
						Me.EmployeeAddition.Add(DirectCast(entity, EmployeeAdditionEntity))
					End If
				Case "EmployeeBenefitsCalculation"
					_alreadyFetchedEmployeeBenefitsCalculation = True
					If Not (entity Is Nothing) Then
						Me.EmployeeBenefitsCalculation.Add(DirectCast(entity, EmployeeBenefitsCalculationEntity))
					End If
				Case "EmployeeDeduction"
					_alreadyFetchedEmployeeDeduction = True
					If Not (entity Is Nothing) Then
						Me.EmployeeDeduction.Add(DirectCast(entity, EmployeeDeductionEntity))
					End If
				Case "EmployeePaymentVoucher"
					_alreadyFetchedEmployeePaymentVoucher = True
					If Not (entity Is Nothing) Then
						Me.EmployeePaymentVoucher.Add(DirectCast(entity, EmployeePaymentVoucherEntity))
					End If
				Case "EmployeeReceiptVoucher"
					_alreadyFetchedEmployeeReceiptVoucher = True
					If Not (entity Is Nothing) Then
						Me.EmployeeReceiptVoucher.Add(DirectCast(entity, EmployeeReceiptVoucherEntity))
					End If
				Case "EmployeeSalaryDetail"
					_alreadyFetchedEmployeeSalaryDetail = True
					If Not (entity Is Nothing) Then
						Me.EmployeeSalaryDetail.Add(DirectCast(entity, EmployeeSalaryDetailEntity))
					End If
				' Worked trace: ("Journal", a JournalEntity) sets _alreadyFetchedJournal to True
				' and appends the entity to Journal; ("Journal", Nothing) sets only the flag;
				' ("Journal", a VendorEntity) sets the flag and then throws at the cast.
				Case "Journal"
					_alreadyFetchedJournal = True
					If Not (entity Is Nothing) Then
						Me.Journal.Add(DirectCast(entity, JournalEntity))
					End If
				Case "MiscellaneousPayment"
					_alreadyFetchedMiscellaneousPayment = True
					If Not (entity Is Nothing) Then
						Me.MiscellaneousPayment.Add(DirectCast(entity, MiscellaneousPaymentEntity))
					End If
				Case "MiscellaneousRevenue"
					_alreadyFetchedMiscellaneousRevenue = True
					If Not (entity Is Nothing) Then
						Me.MiscellaneousRevenue.Add(DirectCast(entity, MiscellaneousRevenueEntity))
					End If
				Case "PaymentVoucher"
					_alreadyFetchedPaymentVoucher = True
					If Not (entity Is Nothing) Then
						Me.PaymentVoucher.Add(DirectCast(entity, PaymentVoucherEntity))
					End If
				Case "Purchase"
					_alreadyFetchedPurchase = True
					If Not (entity Is Nothing) Then
						Me.Purchase.Add(DirectCast(entity, PurchaseEntity))
					End If
				Case "PurchaseCost"
					_alreadyFetchedPurchaseCost = True
					If Not (entity Is Nothing) Then
						Me.PurchaseCost.Add(DirectCast(entity, PurchaseCostEntity))
					End If
				Case "PurchaseOrder"
					_alreadyFetchedPurchaseOrder = True
					If Not (entity Is Nothing) Then
						Me.PurchaseOrder.Add(DirectCast(entity, PurchaseOrderEntity))
					End If
				Case "PurchaseReturn"
					_alreadyFetchedPurchaseReturn = True
					If Not (entity Is Nothing) Then
						Me.PurchaseReturn.Add(DirectCast(entity, PurchaseReturnEntity))
					End If
				Case "ReceiptVoucher"
					_alreadyFetchedReceiptVoucher = True
					If Not (entity Is Nothing) Then
						Me.ReceiptVoucher.Add(DirectCast(entity, ReceiptVoucherEntity))
					End If
				Case "ServicePurchase"
					_alreadyFetchedServicePurchase = True
					If Not (entity Is Nothing) Then
						Me.ServicePurchase.Add(DirectCast(entity, ServicePurchaseEntity))
					End If
				' The direct Vendor collection and the six VendorCollectionVia... collections
				' further down all take VendorEntity. The cast checks only the type, so the name
				' passed is the sole thing deciding which of these collections receives a given
				' VendorEntity.
				Case "Vendor"
					_alreadyFetchedVendor = True
					If Not (entity Is Nothing) Then
						Me.Vendor.Add(DirectCast(entity, VendorEntity))
					End If
				' From here every name has the form TargetCollectionViaIntermediate, and several
				' share one target type. AccountEntity goes to three different collections
				' depending on the name, and passing an AccountEntity under the wrong one of these
				' names still casts successfully and lands in that other collection.
				Case "AccountCollectionViaReceiptVoucher"
					_alreadyFetchedAccountCollectionViaReceiptVoucher = True
					If Not (entity Is Nothing) Then
						Me.AccountCollectionViaReceiptVoucher.Add(DirectCast(entity, AccountEntity))
					End If
				Case "AccountCollectionViaPaymentVoucher"
					_alreadyFetchedAccountCollectionViaPaymentVoucher = True
					If Not (entity Is Nothing) Then
						Me.AccountCollectionViaPaymentVoucher.Add(DirectCast(entity, AccountEntity))
					End If
				Case "AccountCollectionViaVendor"
					_alreadyFetchedAccountCollectionViaVendor = True
					If Not (entity Is Nothing) Then
						Me.AccountCollectionViaVendor.Add(DirectCast(entity, AccountEntity))
					End If
				' Four names in a row take AccountChequeEntity; they differ only in the flag set
				' and the collection appended to, so copying one of these branches for a new name
				' means changing all three parts together.
				Case "AccountChequeCollectionViaCustomerPaymentVoucher"
					_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = True
					If Not (entity Is Nothing) Then
						Me.AccountChequeCollectionViaCustomerPaymentVoucher.Add(DirectCast(entity, AccountChequeEntity))
					End If
				Case "AccountChequeCollectionViaEmployeeSalaryDetail"
					_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail = True
					If Not (entity Is Nothing) Then
						Me.AccountChequeCollectionViaEmployeeSalaryDetail.Add(DirectCast(entity, AccountChequeEntity))
					End If
				Case "AccountChequeCollectionViaMiscellaneousPayment"
					_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment = True
					If Not (entity Is Nothing) Then
						Me.AccountChequeCollectionViaMiscellaneousPayment.Add(DirectCast(entity, AccountChequeEntity))
					End If
				Case "AccountChequeCollectionViaEmployeePaymentVoucher"
					_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher = True
					If Not (entity Is Nothing) Then
						Me.AccountChequeCollectionViaEmployeePaymentVoucher.Add(DirectCast(entity, AccountChequeEntity))
					End If
				' Five names take BankEntity. Each keeps its own flag, so setting
				' BankCollectionViaReceiptVoucher leaves the flags for the other Bank...
				' collections untouched.
				Case "BankCollectionViaMiscellaneousRevenue"
					_alreadyFetchedBankCollectionViaMiscellaneousRevenue = True
					If Not (entity Is Nothing) Then
						Me.BankCollectionViaMiscellaneousRevenue.Add(DirectCast(entity, BankEntity))
					End If
				Case "BankCollectionViaCustomerReceiptVoucher"
					_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = True
					If Not (entity Is Nothing) Then
						Me.BankCollectionViaCustomerReceiptVoucher.Add(DirectCast(entity, BankEntity))
					End If
				Case "BankCollectionViaReceiptVoucher"
					_alreadyFetchedBankCollectionViaReceiptVoucher = True
					If Not (entity Is Nothing) Then
						Me.BankCollectionViaReceiptVoucher.Add(DirectCast(entity, BankEntity))
					End If
				Case "BankCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher = True
					If Not (entity Is Nothing) Then
						Me.BankCollectionViaEmployeeReceiptVoucher.Add(DirectCast(entity, BankEntity))
					End If
				Case "BankCollectionViaPaymentVoucher"
					_alreadyFetchedBankCollectionViaPaymentVoucher = True
					If Not (entity Is Nothing) Then
						Me.BankCollectionViaPaymentVoucher.Add(DirectCast(entity, BankEntity))
					End If
				' Nine names take BankAccountEntity, the largest group sharing one cast type. As
				' elsewhere, an entity of any other type throws after the flag for the named
				' relation has been set.
				Case "BankAccountCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = True
					If Not (entity Is Nothing) Then
						Me.BankAccountCollectionViaEmployeeReceiptVoucher.Add(DirectCast(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaEmployeePaymentVoucher"
					_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = True
					If Not (entity Is Nothing) Then
						Me.BankAccountCollectionViaEmployeePaymentVoucher.Add(DirectCast(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaEmployeeSalaryDetail"
					_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = True
					If Not (entity Is Nothing) Then
						Me.BankAccountCollectionViaEmployeeSalaryDetail.Add(DirectCast(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaCustomerReceiptVoucher"
					_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = True
					If Not (entity Is Nothing) Then
						Me.BankAccountCollectionViaCustomerReceiptVoucher.Add(DirectCast(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaBankDeposit"
					_alreadyFetchedBankAccountCollectionViaBankDeposit = True
					If Not (entity Is Nothing) Then
						Me.BankAccountCollectionViaBankDeposit.Add(DirectCast(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaMiscellaneousRevenue"
					_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = True
					If Not (entity Is Nothing) Then
						Me.BankAccountCollectionViaMiscellaneousRevenue.Add(DirectCast(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaBankDepositCash"
					_alreadyFetchedBankAccountCollectionViaBankDepositCash = True
					If Not (entity Is Nothing) Then
						Me.BankAccountCollectionViaBankDepositCash.Add(DirectCast(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaCustomerPaymentVoucher"
					_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = True
					If Not (entity Is Nothing) Then
						Me.BankAccountCollectionViaCustomerPaymentVoucher.Add(DirectCast(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaMiscellaneousPayment"
					_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = True
					If Not (entity Is Nothing) Then
						Me.BankAccountCollectionViaMiscellaneousPayment.Add(DirectCast(entity, BankAccountEntity))
					End If
				' BenefitTypeEntity has a single route, through this name only; no other branch
				' casts to BenefitTypeEntity.
				Case "BenefitTypeCollectionViaEmployeeBenefitsCalculation"
					_alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation = True
					If Not (entity Is Nothing) Then
						Me.BenefitTypeCollectionViaEmployeeBenefitsCalculation.Add(DirectCast(entity, BenefitTypeEntity))
					End If
				' Eight names take CashAccountEntity. The same CashAccountEntity instance passed
				' under two of these names is appended to both collections, since each branch
				' works on its own collection.
				Case "CashAccountCollectionViaEmployeePaymentVoucher"
					_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = True
					If Not (entity Is Nothing) Then
						Me.CashAccountCollectionViaEmployeePaymentVoucher.Add(DirectCast(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = True
					If Not (entity Is Nothing) Then
						Me.CashAccountCollectionViaEmployeeReceiptVoucher.Add(DirectCast(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaMiscellaneousPayment"
					_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = True
					If Not (entity Is Nothing) Then
						Me.CashAccountCollectionViaMiscellaneousPayment.Add(DirectCast(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaEmployeeSalaryDetail"
					_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = True
					If Not (entity Is Nothing) Then
						Me.CashAccountCollectionViaEmployeeSalaryDetail.Add(DirectCast(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaMiscellaneousRevenue"
					_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = True
					If Not (entity Is Nothing) Then
						Me.CashAccountCollectionViaMiscellaneousRevenue.Add(DirectCast(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaBankDepositCash"
					_alreadyFetchedCashAccountCollectionViaBankDepositCash = True
					If Not (entity Is Nothing) Then
						Me.CashAccountCollectionViaBankDepositCash.Add(DirectCast(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaCustomerReceiptVoucher"
					_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = True
					If Not (entity Is Nothing) Then
						Me.CashAccountCollectionViaCustomerReceiptVoucher.Add(DirectCast(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaCustomerPaymentVoucher"
					_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = True
					If Not (entity Is Nothing) Then
						Me.CashAccountCollectionViaCustomerPaymentVoucher.Add(DirectCast(entity, CashAccountEntity))
					End If
				' CreditMemoPurposeEntity, like DebitMemoPurposeEntity further down, is accepted
				' under one name only.
				Case "CreditMemoPurposeCollectionViaCustomerCreditMemo"
					_alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo = True
					If Not (entity Is Nothing) Then
						Me.CreditMemoPurposeCollectionViaCustomerCreditMemo.Add(DirectCast(entity, CreditMemoPurposeEntity))
					End If
				' Four names take CustomerEntity; the rule is the same: flag first, then Add only
				' for a non-null entity.
				Case "CustomerCollectionViaCustomerReceiptVoucher"
					_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = True
					If Not (entity Is Nothing) Then
						Me.CustomerCollectionViaCustomerReceiptVoucher.Add(DirectCast(entity, CustomerEntity))
					End If
				Case "CustomerCollectionViaCustomerDebitMemo"
					_alreadyFetchedCustomerCollectionViaCustomerDebitMemo = True
					If Not (entity Is Nothing) Then
						Me.CustomerCollectionViaCustomerDebitMemo.Add(DirectCast(entity, CustomerEntity))
					End If
				Case "CustomerCollectionViaCustomerPaymentVoucher"
					_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = True
					If Not (entity Is Nothing) Then
						Me.CustomerCollectionViaCustomerPaymentVoucher.Add(DirectCast(entity, CustomerEntity))
					End If
				Case "CustomerCollectionViaCustomerCreditMemo"
					_alreadyFetchedCustomerCollectionViaCustomerCreditMemo = True
					If Not (entity Is Nothing) Then
						Me.CustomerCollectionViaCustomerCreditMemo.Add(DirectCast(entity, CustomerEntity))
					End If
				Case "DebitMemoPurposeCollectionViaCustomerDebitMemo"
					_alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo = True
					If Not (entity Is Nothing) Then
						Me.DebitMemoPurposeCollectionViaCustomerDebitMemo.Add(DirectCast(entity, DebitMemoPurposeEntity))
					End If
				' Six names take EmployeeEntity. Each call touches exactly one flag and at most
				' one collection, never the other Employee... collections.
				Case "EmployeeCollectionViaEmployeePaymentVoucher"
					_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = True
					If Not (entity Is Nothing) Then
						Me.EmployeeCollectionViaEmployeePaymentVoucher.Add(DirectCast(entity, EmployeeEntity))
					End If
				Case "EmployeeCollectionViaEmployeeSalaryDetail"
					_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = True
					If Not (entity Is Nothing) Then
						Me.EmployeeCollectionViaEmployeeSalaryDetail.Add(DirectCast(entity, EmployeeEntity))
					End If
				Case "EmployeeCollectionViaEmployeeDeduction"
					_alreadyFetchedEmployeeCollectionViaEmployeeDeduction = True
					If Not (entity Is Nothing) Then
						Me.EmployeeCollectionViaEmployeeDeduction.Add(DirectCast(entity, EmployeeEntity))
					End If
				Case "EmployeeCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = True
					If Not (entity Is Nothing) Then
						Me.EmployeeCollectionViaEmployeeReceiptVoucher.Add(DirectCast(entity, EmployeeEntity))
					End If
				Case "EmployeeCollectionViaEmployeeBenefitsCalculation"
					_alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation = True
					If Not (entity Is Nothing) Then
						Me.EmployeeCollectionViaEmployeeBenefitsCalculation.Add(DirectCast(entity, EmployeeEntity))
					End If
				Case "EmployeeCollectionViaEmployeeAddition"
					_alreadyFetchedEmployeeCollectionViaEmployeeAddition = True
					If Not (entity Is Nothing) Then
						Me.EmployeeCollectionViaEmployeeAddition.Add(DirectCast(entity, EmployeeEntity))
					End If
				Case "EmployeeAdditionTypeCollectionViaEmployeeAddition"
					_alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition = True
					If Not (entity Is Nothing) Then
						Me.EmployeeAdditionTypeCollectionViaEmployeeAddition.Add(DirectCast(entity, EmployeeAdditionTypeEntity))
					End If
				' EmployeeDeductionTypeEntity and EmployeeAdditionTypeEntity each have a single
				' route through their matching Via name.
				Case "EmployeeDeductionTypeCollectionViaEmployeeDeduction"
					_alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction = True
					If Not (entity Is Nothing) Then
						Me.EmployeeDeductionTypeCollectionViaEmployeeDeduction.Add(DirectCast(entity, EmployeeDeductionTypeEntity))
					End If
				Case "EmployeePurposeCollectionViaEmployeePaymentVoucher"
					_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = True
					If Not (entity Is Nothing) Then
						Me.EmployeePurposeCollectionViaEmployeePaymentVoucher.Add(DirectCast(entity, EmployeePurposeEntity))
					End If
				Case "EmployeePurposeCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = True
					If Not (entity Is Nothing) Then
						Me.EmployeePurposeCollectionViaEmployeeReceiptVoucher.Add(DirectCast(entity, EmployeePurposeEntity))
					End If
				Case "EmployeeSalaryCollectionViaEmployeeSalaryDetail"
					_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = True
					If Not (entity Is Nothing) Then
						Me.EmployeeSalaryCollectionViaEmployeeSalaryDetail.Add(DirectCast(entity, EmployeeSalaryEntity))
					End If
				' PayeeEntity is accepted only under this name; passing it under any other name
				' either reaches Case Else or fails the cast in that branch.
				Case "PayeeCollectionViaMiscellaneousPayment"
					_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = True
					If Not (entity Is Nothing) Then
						Me.PayeeCollectionViaMiscellaneousPayment.Add(DirectCast(entity, PayeeEntity))
					End If
				' Seven names take PaymentTypeEntity. Passing Nothing under any of them still sets
				' that one flag, which is the same null behaviour as every other branch.
				Case "PaymentTypeCollectionViaCustomerReceiptVoucher"
					_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = True
					If Not (entity Is Nothing) Then
						Me.PaymentTypeCollectionViaCustomerReceiptVoucher.Add(DirectCast(entity, PaymentTypeEntity))
					End If
				Case "PaymentTypeCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = True
					If Not (entity Is Nothing) Then
						Me.PaymentTypeCollectionViaEmployeeReceiptVoucher.Add(DirectCast(entity, PaymentTypeEntity))
					End If
				Case "PaymentTypeCollectionViaEmployeePaymentVoucher"
					_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = True
					If Not (entity Is Nothing) Then
						Me.PaymentTypeCollectionViaEmployeePaymentVoucher.Add(DirectCast(entity, PaymentTypeEntity))
					End If
				Case "PaymentTypeCollectionViaMiscellaneousRevenue"
					_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = True
					If Not (entity Is Nothing) Then
						Me.PaymentTypeCollectionViaMiscellaneousRevenue.Add(DirectCast(entity, PaymentTypeEntity))
					End If
				Case "PaymentTypeCollectionViaMiscellaneousPayment"
					_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = True
					If Not (entity Is Nothing) Then
						Me.PaymentTypeCollectionViaMiscellaneousPayment.Add(DirectCast(entity, PaymentTypeEntity))
					End If
				Case "PaymentTypeCollectionViaCustomerPaymentVoucher"
					_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = True
					If Not (entity Is Nothing) Then
						Me.PaymentTypeCollectionViaCustomerPaymentVoucher.Add(DirectCast(entity, PaymentTypeEntity))
					End If
				Case "PaymentTypeCollectionViaEmployeeSalaryDetail"
					_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = True
					If Not (entity Is Nothing) Then
						Me.PaymentTypeCollectionViaEmployeeSalaryDetail.Add(DirectCast(entity, PaymentTypeEntity))
					End If
				' This branch casts to PurchaseEntity, the same type as the direct Purchase branch
				' near the top, so a PurchaseEntity can end up in either Purchase or
				' PurchaseCollectionViaPurchaseCost depending only on the name passed.
				Case "PurchaseCollectionViaPurchaseCost"
					_alreadyFetchedPurchaseCollectionViaPurchaseCost = True
					If Not (entity Is Nothing) Then
						Me.PurchaseCollectionViaPurchaseCost.Add(DirectCast(entity, PurchaseEntity))
					End If
				Case "PurchaseCostTypeCollectionViaPurchaseCost"
					_alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost = True
					If Not (entity Is Nothing) Then
						Me.PurchaseCostTypeCollectionViaPurchaseCost.Add(DirectCast(entity, PurchaseCostTypeEntity))
					End If
				' The six VendorCollectionVia... branches start here; together with the direct
				' Vendor branch they give seven collections that accept VendorEntity.
				Case "VendorCollectionViaAssetPurchase"
					_alreadyFetchedVendorCollectionViaAssetPurchase = True
					If Not (entity Is Nothing) Then
						Me.VendorCollectionViaAssetPurchase.Add(DirectCast(entity, VendorEntity))
					End If
				Case "VendorCollectionViaPurchase"
					_alreadyFetchedVendorCollectionViaPurchase = True
					If Not (entity Is Nothing) Then
						Me.VendorCollectionViaPurchase.Add(DirectCast(entity, VendorEntity))
					End If
				Case "VendorCollectionViaServicePurchase"
					_alreadyFetchedVendorCollectionViaServicePurchase = True
					If Not (entity Is Nothing) Then
						Me.VendorCollectionViaServicePurchase.Add(DirectCast(entity, VendorEntity))
					End If
				Case "VendorCollectionViaPurchaseReturn"
					_alreadyFetchedVendorCollectionViaPurchaseReturn = True
					If Not (entity Is Nothing) Then
						Me.VendorCollectionViaPurchaseReturn.Add(DirectCast(entity, VendorEntity))
					End If
				Case "VendorCollectionViaPurchaseOrder"
					_alreadyFetchedVendorCollectionViaPurchaseOrder = True
					If Not (entity Is Nothing) Then
						Me.VendorCollectionViaPurchaseOrder.Add(DirectCast(entity, VendorEntity))
					End If
				Case "VendorCollectionViaPurchaseCost"
					_alreadyFetchedVendorCollectionViaPurchaseCost = True
					If Not (entity Is Nothing) Then
						Me.VendorCollectionViaPurchaseCost.Add(DirectCast(entity, VendorEntity))
					End If
				' Four names take WarehouseEntity, and these are the last matched names before the
				' fallback.
				Case "WarehouseCollectionViaPurchase"
					_alreadyFetchedWarehouseCollectionViaPurchase = True
					If Not (entity Is Nothing) Then
						Me.WarehouseCollectionViaPurchase.Add(DirectCast(entity, WarehouseEntity))
					End If
				Case "WarehouseCollectionViaAssetPurchase"
					_alreadyFetchedWarehouseCollectionViaAssetPurchase = True
					If Not (entity Is Nothing) Then
						Me.WarehouseCollectionViaAssetPurchase.Add(DirectCast(entity, WarehouseEntity))
					End If
				Case "WarehouseCollectionViaPurchaseReturn"
					_alreadyFetchedWarehouseCollectionViaPurchaseReturn = True
					If Not (entity Is Nothing) Then
						Me.WarehouseCollectionViaPurchaseReturn.Add(DirectCast(entity, WarehouseEntity))
					End If
				Case "WarehouseCollectionViaPurchaseOrder"
					_alreadyFetchedWarehouseCollectionViaPurchaseOrder = True
					If Not (entity Is Nothing) Then
						Me.WarehouseCollectionViaPurchaseOrder.Add(DirectCast(entity, WarehouseEntity))
					End If
				' Names that match no Case end here: no flag is set, nothing is added, and no
				' error is raised, so the caller cannot tell from this method that the entity was
				' ignored. Supporting a new relation means adding a Case with its own flag,
				' collection property and cast type, keeping the order of flag first, then the
				' null check, then Add.
				Case Else
					Exit Select
			End Select
		End Sub


	End Class
End Namespace
