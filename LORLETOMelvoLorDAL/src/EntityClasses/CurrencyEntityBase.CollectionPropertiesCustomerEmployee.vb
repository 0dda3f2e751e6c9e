' Exposes twenty-four related collections on the currency entity base class, each through the same
' trio of members. The first is an Overridable read-only getter that calls its GetMulti method
' with False and returns the result. The second is an AlwaysFetch flag that only stores its value.
' The third is an AlreadyFetched flag whose setter empties that trio's cached collection when the
' flag goes from True to False. Each trio has its own collection field and its own two Boolean
' fields, so changing one trio never touches another. Browsable(False) on every flag keeps the
' flags out of designer property grids, so only code sets them.
Imports System.ComponentModel

Namespace EntityClasses
	Partial Public MustInherit Class CurrencyEntityBase
		Inherits CommonEntityBase

#Region "Class Property Declarations"
		''' <summary>Gets the BenefitTypeCollection collection returned by property BenefitTypeCollectionViaEmployeeBenefitsCalculation</summary>
		Public Overridable ReadOnly Property BenefitTypeCollectionViaEmployeeBenefitsCalculation() As LORLETO.MelvoLor.DAL.CollectionClasses.BenefitTypeCollection
			Get
				' The literal False is the only argument, so every read of this property makes the
				' same call. Whether that call queries or hands back what it already holds is
				' decided inside GetMultiBenefitTypeCollectionViaEmployeeBenefitsCalculation, not
				' here. Because the getter is Overridable, a derived entity can replace it while
				' the flag properties below stay as they are.
				Return GetMultiBenefitTypeCollectionViaEmployeeBenefitsCalculation(False)
			End Get
		End Property

		''' <summary>
		''' Browsable(False), from System.ComponentModel, hides this flag from property grids and
		''' designer editors, so it is set from code only. Its setter stores the value and nothing
		''' else. Unlike the AlreadyFetched setter, it never touches the collection.
		''' </summary>
		<Browsable(False)>
		Public Property AlwaysFetchBenefitTypeCollectionViaEmployeeBenefitsCalculation() As Boolean
			Get
				Return Me._alwaysFetchBenefitTypeCollectionViaEmployeeBenefitsCalculation
			End Get
			Set
				' The value is stored as given, with no check, so the flag can be toggled any
				' number of times without side effects.
				Me._alwaysFetchBenefitTypeCollectionViaEmployeeBenefitsCalculation = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation() As Boolean
			Get
				Return Me._alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation
			End Get
			Set
				' VB identifiers are case-insensitive, so value and Value are the same setter
				' parameter. The collection is cleared only when the old flag is True, the new
				' value is False, and the collection exists. False to False, True to True and
				' False to True all leave the collection untouched, as does a collection field
				' that is Nothing.
				If Me._alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation AndAlso Not value AndAlso (Not Me._benefitTypeCollectionViaEmployeeBenefitsCalculation Is Nothing) Then
					' The existing collection object is emptied, not set to Nothing, so the field
					' still refers to the same instance afterwards.
					Me._benefitTypeCollectionViaEmployeeBenefitsCalculation.Clear()
				End If
				' The check above must read the old flag, so this assignment has to stay after it.
				' If it came first, the condition would test True AndAlso Not True, and the
				' collection would never be cleared.
				Me._alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation = Value
			End Set
		End Property
		''' <summary>Gets the CashAccountCollection collection returned by property CashAccountCollectionViaEmployeePaymentVoucher</summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaEmployeePaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Get
				' This getter has the same shape as the benefit-type getter: it passes False to
				' GetMultiCashAccountCollectionViaEmployeePaymentVoucher and returns the result
				' unchanged. The property keeps no cache of its own.
				Return GetMultiCashAccountCollectionViaEmployeePaymentVoucher(false)
			End Get
		End Property

		''' <summary>
		''' This flag has its own backing field, separate from the seven other CashAccountCollection
		''' flag pairs in this file, so setting it affects only this relation.
		''' </summary>
		<Browsable(False)>
		Public Property AlwaysFetchCashAccountCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return Me._alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher
			End Get
			Set
				Me._alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher
			End Get
			Set
				' Example: the flag is True and the collection holds 5 items. Setting the flag to
				' False empties the collection to 0, then stores False. Setting it back to True
				' only stores True and does not refill anything here, so the count stays 0.
				If Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso (Not Me._cashAccountCollectionViaEmployeePaymentVoucher Is Nothing) Then
					Me._cashAccountCollectionViaEmployeePaymentVoucher.Clear()
				End If
				Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = Value
			End Set
		End Property
		''' <summary>Gets the CashAccountCollection collection returned by property CashAccountCollectionViaEmployeeReceiptVoucher</summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaEmployeeReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Get
				' This getter returns
				' GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(False). The collection
				' has its own field, so resetting the payment-voucher flag above does not empty
				' this one.
				Return GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return Me._alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set
				Me._alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return Me._alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set
				' The Nothing test means that if this collection field was never assigned, turning
				' the flag from True to False just stores False and makes no call on a missing
				' object.
				If Me._alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso (Not Me._cashAccountCollectionViaEmployeeReceiptVoucher Is Nothing) Then
					Me._cashAccountCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				' Storing the new value after the test keeps the clear tied to a real
				' True-to-False change.
				Me._alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = Value
			End Set
		End Property
		''' <summary>Gets the CashAccountCollection collection returned by property CashAccountCollectionViaMiscellaneousPayment</summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaMiscellaneousPayment() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Get
				' This getter delegates with False to
				' GetMultiCashAccountCollectionViaMiscellaneousPayment. It is read-only, so
				' callers can read and change the returned collection but cannot swap in another
				' instance through this property.
				Return GetMultiCashAccountCollectionViaMiscellaneousPayment(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchCashAccountCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return Me._alwaysFetchCashAccountCollectionViaMiscellaneousPayment
			End Get
			Set
				Me._alwaysFetchCashAccountCollectionViaMiscellaneousPayment = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedCashAccountCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return Me._alreadyFetchedCashAccountCollectionViaMiscellaneousPayment
			End Get
			Set
				' Setting False on a flag that is already False skips the clear because the first
				' operand fails. AndAlso then stops there, so the field is not even checked for
				' Nothing.
				If Me._alreadyFetchedCashAccountCollectionViaMiscellaneousPayment AndAlso Not value AndAlso (Not Me._cashAccountCollectionViaMiscellaneousPayment Is Nothing) Then
					Me._cashAccountCollectionViaMiscellaneousPayment.Clear()
				End If
				Me._alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = Value
			End Set
		End Property
		''' <summary>Gets the CashAccountCollection collection returned by property CashAccountCollectionViaEmployeeSalaryDetail</summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaEmployeeSalaryDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Get
				' This getter returns GetMultiCashAccountCollectionViaEmployeeSalaryDetail(False)
				' without touching either flag.
				Return GetMultiCashAccountCollectionViaEmployeeSalaryDetail(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchCashAccountCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return Me._alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail
			End Get
			Set
				Me._alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail
			End Get
			Set
				' The clear runs only on a True-to-False change of this salary-detail flag. An
				' unchanged True leaves any items in place.
				If Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (Not Me._cashAccountCollectionViaEmployeeSalaryDetail Is Nothing) Then
					Me._cashAccountCollectionViaEmployeeSalaryDetail.Clear()
				End If
				Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = Value
			End Set
		End Property
		''' <summary>Gets the CashAccountCollection collection returned by property CashAccountCollectionViaMiscellaneousRevenue</summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaMiscellaneousRevenue() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Get
				' This getter delegates with False to
				' GetMultiCashAccountCollectionViaMiscellaneousRevenue. A subclass can override
				' it, because it is Overridable.
				Return GetMultiCashAccountCollectionViaMiscellaneousRevenue(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchCashAccountCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return Me._alwaysFetchCashAccountCollectionViaMiscellaneousRevenue
			End Get
			Set
				Me._alwaysFetchCashAccountCollectionViaMiscellaneousRevenue = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedCashAccountCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return Me._alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue
			End Get
			Set
				' The three-part test guards the Clear call against a Nothing field and against
				' values that are not a real reset.
				If Me._alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue AndAlso Not value AndAlso (Not Me._cashAccountCollectionViaMiscellaneousRevenue Is Nothing) Then
					Me._cashAccountCollectionViaMiscellaneousRevenue.Clear()
				End If
				Me._alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = Value
			End Set
		End Property
		''' <summary>Gets the CashAccountCollection collection returned by property CashAccountCollectionViaBankDepositCash</summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaBankDepositCash() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Get
				' This getter returns GetMultiCashAccountCollectionViaBankDepositCash(False). The
				' result has the same CashAccountCollection type as the getters above, but it
				' lives in its own field.
				Return GetMultiCashAccountCollectionViaBankDepositCash(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchCashAccountCollectionViaBankDepositCash() As Boolean
			Get
				Return Me._alwaysFetchCashAccountCollectionViaBankDepositCash
			End Get
			Set
				Me._alwaysFetchCashAccountCollectionViaBankDepositCash = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedCashAccountCollectionViaBankDepositCash() As Boolean
			Get
				Return Me._alreadyFetchedCashAccountCollectionViaBankDepositCash
			End Get
			Set
				' Resetting this bank-deposit flag empties only the bank-deposit collection. The
				' seven other cash-account collections keep their items.
				If Me._alreadyFetchedCashAccountCollectionViaBankDepositCash AndAlso Not value AndAlso (Not Me._cashAccountCollectionViaBankDepositCash Is Nothing) Then
					Me._cashAccountCollectionViaBankDepositCash.Clear()
				End If
				Me._alreadyFetchedCashAccountCollectionViaBankDepositCash = Value
			End Set
		End Property
		''' <summary>Gets the CashAccountCollection collection returned by property CashAccountCollectionViaCustomerReceiptVoucher</summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaCustomerReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Get
				' This getter delegates with False to
				' GetMultiCashAccountCollectionViaCustomerReceiptVoucher, the first of the
				' customer-side cash-account relations in this file.
				Return GetMultiCashAccountCollectionViaCustomerReceiptVoucher(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchCashAccountCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return Me._alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher
			End Get
			Set
				Me._alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return Me._alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher
			End Get
			Set
				' Example: going from True to False with 3 items empties the collection to 0.
				' Going from False to True leaves whatever is there, including an empty collection
				' from an earlier reset.
				If Me._alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (Not Me._cashAccountCollectionViaCustomerReceiptVoucher Is Nothing) Then
					Me._cashAccountCollectionViaCustomerReceiptVoucher.Clear()
				End If
				Me._alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = Value
			End Set
		End Property
		''' <summary>Gets the CashAccountCollection collection returned by property CashAccountCollectionViaCustomerPaymentVoucher</summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaCustomerPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection
			Get
				' This getter returns
				' GetMultiCashAccountCollectionViaCustomerPaymentVoucher(False), the last of the
				' eight cash-account getters.
				Return GetMultiCashAccountCollectionViaCustomerPaymentVoucher(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchCashAccountCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return Me._alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher
			End Get
			Set
				Me._alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return Me._alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher
			End Get
			Set
				' This setter follows the same order as every AlreadyFetched setter here: it tests
				' the old flag, clears if needed, then stores the new value.
				If Me._alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (Not Me._cashAccountCollectionViaCustomerPaymentVoucher Is Nothing) Then
					Me._cashAccountCollectionViaCustomerPaymentVoucher.Clear()
				End If
				Me._alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = Value
			End Set
		End Property
		''' <summary>Gets the CreditMemoPurposeCollection collection returned by property CreditMemoPurposeCollectionViaCustomerCreditMemo</summary>
		Public Overridable ReadOnly Property CreditMemoPurposeCollectionViaCustomerCreditMemo() As LORLETO.MelvoLor.DAL.CollectionClasses.CreditMemoPurposeCollection
			Get
				' This getter delegates with False to
				' GetMultiCreditMemoPurposeCollectionViaCustomerCreditMemo and returns a
				' CreditMemoPurposeCollection.
				Return GetMultiCreditMemoPurposeCollectionViaCustomerCreditMemo(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchCreditMemoPurposeCollectionViaCustomerCreditMemo() As Boolean
			Get
				Return Me._alwaysFetchCreditMemoPurposeCollectionViaCustomerCreditMemo
			End Get
			Set
				Me._alwaysFetchCreditMemoPurposeCollectionViaCustomerCreditMemo = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo() As Boolean
			Get
				Return Me._alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo
			End Get
			Set
				' Only a real True-to-False change, with a collection present, empties the
				' credit-memo-purpose collection.
				If Me._alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo AndAlso Not value AndAlso (Not Me._creditMemoPurposeCollectionViaCustomerCreditMemo Is Nothing) Then
					Me._creditMemoPurposeCollectionViaCustomerCreditMemo.Clear()
				End If
				Me._alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo = Value
			End Set
		End Property
		''' <summary>Gets the CustomerCollection collection returned by property CustomerCollectionViaCustomerReceiptVoucher</summary>
		Public Overridable ReadOnly Property CustomerCollectionViaCustomerReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			Get
				' This getter returns GetMultiCustomerCollectionViaCustomerReceiptVoucher(False).
				' It is the first of four CustomerCollection getters, each with its own backing
				' field.
				Return GetMultiCustomerCollectionViaCustomerReceiptVoucher(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchCustomerCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return Me._alwaysFetchCustomerCollectionViaCustomerReceiptVoucher
			End Get
			Set
				Me._alwaysFetchCustomerCollectionViaCustomerReceiptVoucher = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedCustomerCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return Me._alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher
			End Get
			Set
				' Resetting this flag empties only the receipt-voucher customer collection. The
				' debit-memo, payment-voucher and credit-memo customer collections are left alone.
				If Me._alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (Not Me._customerCollectionViaCustomerReceiptVoucher Is Nothing) Then
					Me._customerCollectionViaCustomerReceiptVoucher.Clear()
				End If
				Me._alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = Value
			End Set
		End Property
		''' <summary>Gets the CustomerCollection collection returned by property CustomerCollectionViaCustomerDebitMemo</summary>
		Public Overridable ReadOnly Property CustomerCollectionViaCustomerDebitMemo() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			Get
				' This getter delegates with False to
				' GetMultiCustomerCollectionViaCustomerDebitMemo.
				Return GetMultiCustomerCollectionViaCustomerDebitMemo(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchCustomerCollectionViaCustomerDebitMemo() As Boolean
			Get
				Return Me._alwaysFetchCustomerCollectionViaCustomerDebitMemo
			End Get
			Set
				Me._alwaysFetchCustomerCollectionViaCustomerDebitMemo = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedCustomerCollectionViaCustomerDebitMemo() As Boolean
			Get
				Return Me._alreadyFetchedCustomerCollectionViaCustomerDebitMemo
			End Get
			Set
				' A Nothing collection field skips the clear, so a reset before any assignment
				' just records False.
				If Me._alreadyFetchedCustomerCollectionViaCustomerDebitMemo AndAlso Not value AndAlso (Not Me._customerCollectionViaCustomerDebitMemo Is Nothing) Then
					Me._customerCollectionViaCustomerDebitMemo.Clear()
				End If
				Me._alreadyFetchedCustomerCollectionViaCustomerDebitMemo = Value
			End Set
		End Property
		''' <summary>Gets the CustomerCollection collection returned by property CustomerCollectionViaCustomerPaymentVoucher</summary>
		Public Overridable ReadOnly Property CustomerCollectionViaCustomerPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			Get
				' This getter returns GetMultiCustomerCollectionViaCustomerPaymentVoucher(False)
				' unchanged.
				Return GetMultiCustomerCollectionViaCustomerPaymentVoucher(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchCustomerCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return Me._alwaysFetchCustomerCollectionViaCustomerPaymentVoucher
			End Get
			Set
				Me._alwaysFetchCustomerCollectionViaCustomerPaymentVoucher = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedCustomerCollectionViaCustomerPaymentVoucher() As Boolean
			Get
				Return Me._alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher
			End Get
			Set
				' The same reset rule applies here: old True, new False and a collection present
				' are all required before Clear is called.
				If Me._alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (Not Me._customerCollectionViaCustomerPaymentVoucher Is Nothing) Then
					Me._customerCollectionViaCustomerPaymentVoucher.Clear()
				End If
				Me._alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher = Value
			End Set
		End Property
		''' <summary>Gets the CustomerCollection collection returned by property CustomerCollectionViaCustomerCreditMemo</summary>
		Public Overridable ReadOnly Property CustomerCollectionViaCustomerCreditMemo() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			Get
				' This getter delegates with False to
				' GetMultiCustomerCollectionViaCustomerCreditMemo, the last of the four customer
				' getters.
				Return GetMultiCustomerCollectionViaCustomerCreditMemo(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchCustomerCollectionViaCustomerCreditMemo() As Boolean
			Get
				Return Me._alwaysFetchCustomerCollectionViaCustomerCreditMemo
			End Get
			Set
				Me._alwaysFetchCustomerCollectionViaCustomerCreditMemo = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedCustomerCollectionViaCustomerCreditMemo() As Boolean
			Get
				Return Me._alreadyFetchedCustomerCollectionViaCustomerCreditMemo
			End Get
			Set
				' Setting True when the flag is already True changes nothing here, because Not
				' value is False.
				If Me._alreadyFetchedCustomerCollectionViaCustomerCreditMemo AndAlso Not value AndAlso (Not Me._customerCollectionViaCustomerCreditMemo Is Nothing) Then
					Me._customerCollectionViaCustomerCreditMemo.Clear()
				End If
				Me._alreadyFetchedCustomerCollectionViaCustomerCreditMemo = Value
			End Set
		End Property
		''' <summary>Gets the DebitMemoPurposeCollection collection returned by property DebitMemoPurposeCollectionViaCustomerDebitMemo</summary>
		Public Overridable ReadOnly Property DebitMemoPurposeCollectionViaCustomerDebitMemo() As LORLETO.MelvoLor.DAL.CollectionClasses.DebitMemoPurposeCollection
			Get
				' This getter returns
				' GetMultiDebitMemoPurposeCollectionViaCustomerDebitMemo(False) as a
				' DebitMemoPurposeCollection.
				Return GetMultiDebitMemoPurposeCollectionViaCustomerDebitMemo(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchDebitMemoPurposeCollectionViaCustomerDebitMemo() As Boolean
			Get
				Return Me._alwaysFetchDebitMemoPurposeCollectionViaCustomerDebitMemo
			End Get
			Set
				Me._alwaysFetchDebitMemoPurposeCollectionViaCustomerDebitMemo = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo() As Boolean
			Get
				Return Me._alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo
			End Get
			Set
				' A True-to-False reset empties the debit-memo-purpose collection in place. The
				' instance stays in its field.
				If Me._alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo AndAlso Not value AndAlso (Not Me._debitMemoPurposeCollectionViaCustomerDebitMemo Is Nothing) Then
					Me._debitMemoPurposeCollectionViaCustomerDebitMemo.Clear()
				End If
				Me._alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo = Value
			End Set
		End Property
		''' <summary>Gets the EmployeeCollection collection returned by property EmployeeCollectionViaEmployeePaymentVoucher</summary>
		Public Overridable ReadOnly Property EmployeeCollectionViaEmployeePaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Get
				' This getter delegates with False to
				' GetMultiEmployeeCollectionViaEmployeePaymentVoucher. It is the first of six
				' EmployeeCollection getters, each backed by a separate field.
				Return GetMultiEmployeeCollectionViaEmployeePaymentVoucher(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchEmployeeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return Me._alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher
			End Get
			Set
				Me._alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return Me._alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher
			End Get
			Set
				' Resetting this flag empties only the payment-voucher employee collection. The
				' other five employee collections keep their items.
				If Me._alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso (Not Me._employeeCollectionViaEmployeePaymentVoucher Is Nothing) Then
					Me._employeeCollectionViaEmployeePaymentVoucher.Clear()
				End If
				Me._alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher = Value
			End Set
		End Property
		''' <summary>Gets the EmployeeCollection collection returned by property EmployeeCollectionViaEmployeeSalaryDetail</summary>
		Public Overridable ReadOnly Property EmployeeCollectionViaEmployeeSalaryDetail() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Get
				' This getter returns GetMultiEmployeeCollectionViaEmployeeSalaryDetail(False).
				Return GetMultiEmployeeCollectionViaEmployeeSalaryDetail(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchEmployeeCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return Me._alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail
			End Get
			Set
				Me._alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return Me._alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail
			End Get
			Set
				' Example: flag True with 2 items, then set False, leaves 0 items and a False
				' flag. A second False is then a no-op.
				If Me._alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (Not Me._employeeCollectionViaEmployeeSalaryDetail Is Nothing) Then
					Me._employeeCollectionViaEmployeeSalaryDetail.Clear()
				End If
				Me._alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail = Value
			End Set
		End Property
		''' <summary>Gets the EmployeeCollection collection returned by property EmployeeCollectionViaEmployeeDeduction</summary>
		Public Overridable ReadOnly Property EmployeeCollectionViaEmployeeDeduction() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Get
				' This getter delegates with False to
				' GetMultiEmployeeCollectionViaEmployeeDeduction.
				Return GetMultiEmployeeCollectionViaEmployeeDeduction(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchEmployeeCollectionViaEmployeeDeduction() As Boolean
			Get
				Return Me._alwaysFetchEmployeeCollectionViaEmployeeDeduction
			End Get
			Set
				Me._alwaysFetchEmployeeCollectionViaEmployeeDeduction = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedEmployeeCollectionViaEmployeeDeduction() As Boolean
			Get
				Return Me._alreadyFetchedEmployeeCollectionViaEmployeeDeduction
			End Get
			Set
				' The clear depends on the old flag value, which is why the assignment below comes
				' after the test.
				If Me._alreadyFetchedEmployeeCollectionViaEmployeeDeduction AndAlso Not value AndAlso (Not Me._employeeCollectionViaEmployeeDeduction Is Nothing) Then
					Me._employeeCollectionViaEmployeeDeduction.Clear()
				End If
				Me._alreadyFetchedEmployeeCollectionViaEmployeeDeduction = Value
			End Set
		End Property
		''' <summary>Gets the EmployeeCollection collection returned by property EmployeeCollectionViaEmployeeReceiptVoucher</summary>
		Public Overridable ReadOnly Property EmployeeCollectionViaEmployeeReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Get
				' This getter returns GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(False)
				' without reading or changing either flag.
				Return GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return Me._alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher
			End Get
			Set
				Me._alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return Me._alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher
			End Get
			Set
				' A collection field that is Nothing is skipped, so a reset before any collection
				' exists only stores the flag.
				If Me._alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso (Not Me._employeeCollectionViaEmployeeReceiptVoucher Is Nothing) Then
					Me._employeeCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				Me._alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = Value
			End Set
		End Property
		''' <summary>Gets the EmployeeCollection collection returned by property EmployeeCollectionViaEmployeeBenefitsCalculation</summary>
		Public Overridable ReadOnly Property EmployeeCollectionViaEmployeeBenefitsCalculation() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Get
				' This getter delegates with False to
				' GetMultiEmployeeCollectionViaEmployeeBenefitsCalculation. This relation shares
				' its suffix with the benefit-type getter at the top of the file, but uses a
				' different collection field.
				Return GetMultiEmployeeCollectionViaEmployeeBenefitsCalculation(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchEmployeeCollectionViaEmployeeBenefitsCalculation() As Boolean
			Get
				Return Me._alwaysFetchEmployeeCollectionViaEmployeeBenefitsCalculation
			End Get
			Set
				Me._alwaysFetchEmployeeCollectionViaEmployeeBenefitsCalculation = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation() As Boolean
			Get
				Return Me._alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation
			End Get
			Set
				' Resetting this flag empties the employee collection only. The benefit-type
				' collection with the same suffix keeps its items.
				If Me._alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation AndAlso Not value AndAlso (Not Me._employeeCollectionViaEmployeeBenefitsCalculation Is Nothing) Then
					Me._employeeCollectionViaEmployeeBenefitsCalculation.Clear()
				End If
				Me._alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation = Value
			End Set
		End Property
		''' <summary>Gets the EmployeeCollection collection returned by property EmployeeCollectionViaEmployeeAddition</summary>
		Public Overridable ReadOnly Property EmployeeCollectionViaEmployeeAddition() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Get
				' This getter returns GetMultiEmployeeCollectionViaEmployeeAddition(False), the
				' last of the six employee getters.
				Return GetMultiEmployeeCollectionViaEmployeeAddition(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchEmployeeCollectionViaEmployeeAddition() As Boolean
			Get
				Return Me._alwaysFetchEmployeeCollectionViaEmployeeAddition
			End Get
			Set
				Me._alwaysFetchEmployeeCollectionViaEmployeeAddition = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedEmployeeCollectionViaEmployeeAddition() As Boolean
			Get
				Return Me._alreadyFetchedEmployeeCollectionViaEmployeeAddition
			End Get
			Set
				' This setter follows the same test-then-clear-then-store order, keyed on this
				' addition flag's own field.
				If Me._alreadyFetchedEmployeeCollectionViaEmployeeAddition AndAlso Not value AndAlso (Not Me._employeeCollectionViaEmployeeAddition Is Nothing) Then
					Me._employeeCollectionViaEmployeeAddition.Clear()
				End If
				Me._alreadyFetchedEmployeeCollectionViaEmployeeAddition = Value
			End Set
		End Property
		''' <summary>Gets the EmployeeAdditionTypeCollection collection returned by property EmployeeAdditionTypeCollectionViaEmployeeAddition</summary>
		Public Overridable ReadOnly Property EmployeeAdditionTypeCollectionViaEmployeeAddition() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionTypeCollection
			Get
				' This getter delegates with False to
				' GetMultiEmployeeAdditionTypeCollectionViaEmployeeAddition and returns an
				' EmployeeAdditionTypeCollection.
				Return GetMultiEmployeeAdditionTypeCollectionViaEmployeeAddition(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchEmployeeAdditionTypeCollectionViaEmployeeAddition() As Boolean
			Get
				Return Me._alwaysFetchEmployeeAdditionTypeCollectionViaEmployeeAddition
			End Get
			Set
				Me._alwaysFetchEmployeeAdditionTypeCollectionViaEmployeeAddition = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition() As Boolean
			Get
				Return Me._alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition
			End Get
			Set
				' A True-to-False change empties the addition-type collection. Every other change
				' of value only stores the flag.
				If Me._alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition AndAlso Not value AndAlso (Not Me._employeeAdditionTypeCollectionViaEmployeeAddition Is Nothing) Then
					Me._employeeAdditionTypeCollectionViaEmployeeAddition.Clear()
				End If
				Me._alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition = Value
			End Set
		End Property
		''' <summary>Gets the EmployeeDeductionTypeCollection collection returned by property EmployeeDeductionTypeCollectionViaEmployeeDeduction</summary>
		Public Overridable ReadOnly Property EmployeeDeductionTypeCollectionViaEmployeeDeduction() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionTypeCollection
			Get
				' This getter returns
				' GetMultiEmployeeDeductionTypeCollectionViaEmployeeDeduction(False) as an
				' EmployeeDeductionTypeCollection.
				Return GetMultiEmployeeDeductionTypeCollectionViaEmployeeDeduction(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchEmployeeDeductionTypeCollectionViaEmployeeDeduction() As Boolean
			Get
				Return Me._alwaysFetchEmployeeDeductionTypeCollectionViaEmployeeDeduction
			End Get
			Set
				Me._alwaysFetchEmployeeDeductionTypeCollectionViaEmployeeDeduction = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction() As Boolean
			Get
				Return Me._alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction
			End Get
			Set
				' The AndAlso chain short-circuits left to right, so the Nothing test on the
				' collection runs only after the flag change is confirmed as True to False.
				If Me._alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction AndAlso Not value AndAlso (Not Me._employeeDeductionTypeCollectionViaEmployeeDeduction Is Nothing) Then
					Me._employeeDeductionTypeCollectionViaEmployeeDeduction.Clear()
				End If
				Me._alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction = Value
			End Set
		End Property
		''' <summary>Gets the EmployeePurposeCollection collection returned by property EmployeePurposeCollectionViaEmployeePaymentVoucher</summary>
		Public Overridable ReadOnly Property EmployeePurposeCollectionViaEmployeePaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
			Get
				' This getter delegates with False to
				' GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher, the last collection
				' in this file.
				Return GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(false)
			End Get
		End Property

		<Browsable(False)>
		Public Property AlwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return Me._alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher
			End Get
			Set
				Me._alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher = Value
			End Set
		End Property

		<Browsable(False)>
		Public Property AlreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return Me._alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher
			End Get
			Set
				' Example: the flag is True and the collection holds 4 items. Setting False
				' empties it to 0. Setting True afterwards keeps 0, because this setter never
				' loads items.
				If Me._alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso (Not Me._employeePurposeCollectionViaEmployeePaymentVoucher Is Nothing) Then
					Me._employeePurposeCollectionViaEmployeePaymentVoucher.Clear()
				End If
				' The new value is stored only after any clear, keeping the same order as the
				' other twenty-three AlreadyFetched setters.
				Me._alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = Value
			End Set
		End Property

#End Region

	End Class
End Namespace
