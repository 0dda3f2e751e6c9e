' Exposes related collections on the currency entity base, each named by its target and by the
' entity after "Via" through which it is reached. Each link has a read-only getter and two Boolean
' flags. Every getter hands its work to the matching GetMulti method with the argument False, so
' loading and caching are decided there, not here. The AlwaysFetch flags are stored switches with
' no side effect in this code. Each AlreadyFetched setter also empties its own collection when the
' flag drops from True to False. The last three overrides tell the LLBLGen Pro runtime that this
' entity has no inheritance hierarchy, and report its numeric entity type.
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class CurrencyEntityBase
		Inherits CommonEntityBase

		''' <summary>
		''' Read-only entry point for the employee purposes linked through employee receipt
		''' vouchers. It holds no logic of its own and returns whatever
		''' GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher yields for False. Because
		''' both are overridable, a subclass that changes either one changes what callers receive
		''' here.
		''' </summary>
		Public Overridable ReadOnly Property EmployeePurposeCollectionViaEmployeeReceiptVoucher As CollectionClasses.EmployeePurposeCollection
			Get
				Return GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		''' <summary>
		''' Browsable(False) hides this flag from design-time property grids, but code can still set
		''' it. The setter only stores the value, with no clearing or fetching, unlike the
		''' AlreadyFetched counterpart below.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher
			End Get
			Set
				' This Set block declares no parameter, so VB supplies an implicit one named
				' Value. Identifiers are case-insensitive, so "value" and "Value" in this setter
				' are the same variable.
				_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' Marks whether the employee purpose collection counts as loaded. Reading it is a plain
		''' field read, but writing it can also empty the cached collection, as the setter below
		''' shows.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher
			End Get
			Set
				' Clears only on a True-to-False change while a collection exists. Example: the
				' flag is True and 3 purposes are cached, then False is assigned, so the
				' collection drops to 0 items and the flag becomes False. Assigning False again,
				' or assigning True, leaves the items alone. A Nothing field skips Clear, so no
				' NullReferenceException is raised.
				If _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso (Not _employeePurposeCollectionViaEmployeeReceiptVoucher Is Nothing) Then
					' Clear empties the existing object in place rather than replacing it. Any
					' code still holding this same instance therefore sees it emptied too.
					_employeePurposeCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				' The flag is written after the clear so that the condition above tests the old
				' value. If the assignment came first, the field would already equal the incoming
				' False and the clear branch could never run.
				_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = Value
			End Set
		End Property

		''' <summary>
		''' Same shape as the employee purpose group. Salary records reached through salary detail
		''' rows come only from GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail called with
		''' False.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeSalaryCollectionViaEmployeeSalaryDetail() As CollectionClasses.EmployeeSalaryCollection
			Get
				Return GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail As Boolean
			Get
				Return _alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail
			End Get
			Set(value As Boolean)
				_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail As Boolean
			Get
				Return _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail
			End Get
			Set(value As Boolean)
				' This follows the same rule as every AlreadyFetched setter in this class: only a
				' drop from True to False with a non-Nothing collection triggers Clear. Each
				' setter guards and clears only its own field, so resetting this flag leaves every
				' other cached collection untouched.
				If _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (Not _employeeSalaryCollectionViaEmployeeSalaryDetail Is Nothing) Then
					_employeeSalaryCollectionViaEmployeeSalaryDetail.Clear()
				End If
				_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = Value
			End Set
		End Property

		''' <summary>
		''' Payees reached through miscellaneous payments come from
		''' GetMultiPayeeCollectionViaMiscellaneousPayment with False. This getter neither checks
		''' nor changes either payee flag itself.
		''' </summary>
		Public Overridable ReadOnly Property PayeeCollectionViaMiscellaneousPayment As CollectionClasses.PayeeCollection
			Get
				Return GetMultiPayeeCollectionViaMiscellaneousPayment(False)
			End Get
		End Property

		''' <summary>
		''' Stores the always-fetch switch for the payee link. Nothing in this property reacts to
		''' the new value.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchPayeeCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alwaysFetchPayeeCollectionViaMiscellaneousPayment
			End Get
			Set
				_alwaysFetchPayeeCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPayeeCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return _alreadyFetchedPayeeCollectionViaMiscellaneousPayment
			End Get
			Set
				' Example: the flag is True, the payee collection holds 2 payees, and False is
				' assigned, so both are removed and the flag is then stored as False. If the payee
				' collection was never created, only the flag changes.
				If _alreadyFetchedPayeeCollectionViaMiscellaneousPayment AndAlso Not value AndAlso (Not _payeeCollectionViaMiscellaneousPayment Is Nothing) Then
					_payeeCollectionViaMiscellaneousPayment.Clear()
				End If
				_alreadyFetchedPayeeCollectionViaMiscellaneousPayment = Value
			End Set
		End Property

		''' <summary>
		''' Seven PaymentType getters follow, one for each linking entity: customer receipt
		''' vouchers, employee receipt vouchers, employee payment vouchers, miscellaneous revenue,
		''' miscellaneous payments, customer payment vouchers and salary details. Each has its own
		''' field and flags, so the seven collections are reset independently even though they share
		''' one element type.
		''' </summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaCustomerReceiptVoucher() As CollectionClasses.PaymentTypeCollection
			Get
				Return GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher
			End Get
			Set(value As Boolean)
				' Resetting this flag clears only the payment types reached through customer
				' receipt vouchers. The same payment type objects held by the other six
				' PaymentType collections stay in place, because Clear acts on this collection
				' alone.
				If _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (Not _paymentTypeCollectionViaCustomerReceiptVoucher Is Nothing) Then
					_paymentTypeCollectionViaCustomerReceiptVoucher.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = Value
			End Set
		End Property

		Public Overridable ReadOnly Property PaymentTypeCollectionViaEmployeeReceiptVoucher() As CollectionClasses.PaymentTypeCollection
			Get
				' The employee receipt voucher route to payment types is separate from the
				' customer receipt voucher route above. It goes through its own GetMulti method
				' with False.
				Return GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher
			End Get
			Set(value As Boolean)
				' Same guard as the other setters, applied to the employee receipt voucher payment
				' types. With a Nothing field, assigning False just stores the flag.
				If _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso (Not _paymentTypeCollectionViaEmployeeReceiptVoucher Is Nothing) Then
					_paymentTypeCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = Value
			End Set
		End Property

		Public Overridable ReadOnly Property PaymentTypeCollectionViaEmployeePaymentVoucher() As CollectionClasses.PaymentTypeCollection
			Get
				' Payment types seen through employee payment vouchers come from
				' GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(False).
				Return GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher
			End Get
			Set(value As Boolean)
				' Clears the employee payment voucher payment types only if they were flagged as
				' fetched and the collection exists. The clear happens before the flag is
				' overwritten, for the reason given at the first AlreadyFetched setter.
				If _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso (Not _paymentTypeCollectionViaEmployeePaymentVoucher Is Nothing) Then
					_paymentTypeCollectionViaEmployeePaymentVoucher.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = Value
			End Set
		End Property

		Public Overridable ReadOnly Property PaymentTypeCollectionViaMiscellaneousRevenue() As CollectionClasses.PaymentTypeCollection
			Get
				' Payment types linked through miscellaneous revenue rows. The miscellaneous
				' payment route has its own property just below.
				Return GetMultiPaymentTypeCollectionViaMiscellaneousRevenue(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue
			End Get
			Set(value As Boolean)
				_alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue
			End Get
			Set(value As Boolean)
				' Example: with the flag True and 4 revenue-linked payment types cached, assigning
				' True again changes nothing. Assigning False empties all 4 and stores False.
				If _alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue AndAlso Not value AndAlso (Not _paymentTypeCollectionViaMiscellaneousRevenue Is Nothing) Then
					_paymentTypeCollectionViaMiscellaneousRevenue.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = Value
			End Set
		End Property

		Public Overridable ReadOnly Property PaymentTypeCollectionViaMiscellaneousPayment() As CollectionClasses.PaymentTypeCollection
			Get
				' Payment types linked through miscellaneous payments. This is a different
				' collection from the payees reached through the same linking entity earlier in
				' this class.
				Return GetMultiPaymentTypeCollectionViaMiscellaneousPayment(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaMiscellaneousPayment As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment
			End Get
			Set(value As Boolean)
				_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment
			End Get
			Set(value As Boolean)
				' Resetting this flag does not touch the payee collection, even though both are
				' reached through miscellaneous payments. Each setter clears only its own field.
				If _alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment AndAlso Not value AndAlso (Not _paymentTypeCollectionViaMiscellaneousPayment Is Nothing) Then
					_paymentTypeCollectionViaMiscellaneousPayment.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = Value
			End Set
		End Property

		Public Overridable ReadOnly Property PaymentTypeCollectionViaCustomerPaymentVoucher() As CollectionClasses.PaymentTypeCollection
			Get
				' Payment types linked through customer payment vouchers come from their own
				' GetMulti method with False.
				Return GetMultiPaymentTypeCollectionViaCustomerPaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher
			End Get
			Set(value As Boolean)
				_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher
			End Get
			Set(value As Boolean)
				' Only a True-to-False change with an existing collection empties the customer
				' payment voucher payment types. Any other assignment merely stores the flag.
				If _alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (Not _paymentTypeCollectionViaCustomerPaymentVoucher Is Nothing) Then
					_paymentTypeCollectionViaCustomerPaymentVoucher.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = Value
			End Set
		End Property

		Public Overridable ReadOnly Property PaymentTypeCollectionViaEmployeeSalaryDetail() As CollectionClasses.PaymentTypeCollection
			Get
				' Payment types linked through salary details. The salary records reached through
				' the same linking entity have their own property near the top of this class.
				Return GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail
			End Get
			Set(value As Boolean)
				_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail
			End Get
			Set(value As Boolean)
				' Clearing here leaves the employee salary collection intact, since the two flags
				' guard separate fields.
				If _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (Not _paymentTypeCollectionViaEmployeeSalaryDetail Is Nothing) Then
					_paymentTypeCollectionViaEmployeeSalaryDetail.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = Value
			End Set
		End Property

		''' <summary>
		''' Purchases reached through purchase cost rows. Purchase cost types and vendors are also
		''' reached through purchase costs, but each of those has its own property and backing
		''' field.
		''' </summary>
		Public Overridable ReadOnly Property PurchaseCollectionViaPurchaseCost() As CollectionClasses.PurchaseCollection
			Get
				Return GetMultiPurchaseCollectionViaPurchaseCost(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseCollectionViaPurchaseCost As Boolean
			Get
				Return _alwaysFetchPurchaseCollectionViaPurchaseCost
			End Get
			Set(value As Boolean)
				_alwaysFetchPurchaseCollectionViaPurchaseCost = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseCollectionViaPurchaseCost As Boolean
			Get
				Return _alreadyFetchedPurchaseCollectionViaPurchaseCost
			End Get
			Set(value As Boolean)
				' Same True-to-False guard for the purchase collection. The purchase cost type and
				' vendor collections reached through purchase costs are not affected.
				If _alreadyFetchedPurchaseCollectionViaPurchaseCost AndAlso Not value AndAlso (Not _purchaseCollectionViaPurchaseCost Is Nothing) Then
					_purchaseCollectionViaPurchaseCost.Clear()
				End If
				_alreadyFetchedPurchaseCollectionViaPurchaseCost = Value
			End Set
		End Property

		''' <summary>
		''' Purchase cost types reached through purchase cost rows come from
		''' GetMultiPurchaseCostTypeCollectionViaPurchaseCost called with False.
		''' </summary>
		Public Overridable ReadOnly Property PurchaseCostTypeCollectionViaPurchaseCost() As CollectionClasses.PurchaseCostTypeCollection
			Get
				Return GetMultiPurchaseCostTypeCollectionViaPurchaseCost(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPurchaseCostTypeCollectionViaPurchaseCost As Boolean
			Get
				Return _alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost
			End Get
			Set(value As Boolean)
				_alwaysFetchPurchaseCostTypeCollectionViaPurchaseCost = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost As Boolean
			Get
				Return _alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost
			End Get
			Set(value As Boolean)
				' Empties the cost type collection only when it exists and was flagged as fetched.
				' The clear runs before the flag is overwritten so that the test still sees the
				' old value.
				If _alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost AndAlso Not value AndAlso (Not _purchaseCostTypeCollectionViaPurchaseCost Is Nothing) Then
					_purchaseCostTypeCollectionViaPurchaseCost.Clear()
				End If
				_alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost = Value
			End Set
		End Property

		''' <summary>
		''' Six vendor getters follow, one for each linking entity: asset purchases, purchases,
		''' service purchases, purchase returns, purchase orders and purchase costs. Each returns
		''' its own VendorCollection from a dedicated GetMulti call with False.
		''' </summary>
		Public Overridable ReadOnly Property VendorCollectionViaAssetPurchase() As CollectionClasses.VendorCollection
			Get
				Return GetMultiVendorCollectionViaAssetPurchase(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchVendorCollectionViaAssetPurchase As Boolean
			Get
				Return _alwaysFetchVendorCollectionViaAssetPurchase
			End Get
			Set(value As Boolean)
				_alwaysFetchVendorCollectionViaAssetPurchase = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedVendorCollectionViaAssetPurchase As Boolean
			Get
				Return _alreadyFetchedVendorCollectionViaAssetPurchase
			End Get
			Set(value As Boolean)
				' Resetting this flag empties only the vendors reached through asset purchases.
				' The other five vendor collections keep their items.
				If _alreadyFetchedVendorCollectionViaAssetPurchase AndAlso Not value AndAlso (Not _vendorCollectionViaAssetPurchase Is Nothing) Then
					_vendorCollectionViaAssetPurchase.Clear()
				End If
				_alreadyFetchedVendorCollectionViaAssetPurchase = Value
			End Set
		End Property

		Public Overridable ReadOnly Property VendorCollectionViaPurchase() As CollectionClasses.VendorCollection
			Get
				' Vendors reached through ordinary purchases. This route is distinct from the
				' asset purchase and service purchase routes.
				Return GetMultiVendorCollectionViaPurchase(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchVendorCollectionViaPurchase As Boolean
			Get
				Return _alwaysFetchVendorCollectionViaPurchase
			End Get
			Set(value As Boolean)
				_alwaysFetchVendorCollectionViaPurchase = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedVendorCollectionViaPurchase As Boolean
			Get
				Return _alreadyFetchedVendorCollectionViaPurchase
			End Get
			Set(value As Boolean)
				' Example: the flag is True and the collection holds 1 vendor, so assigning False
				' leaves 0 vendors and a False flag. Assigning False a second time finds the flag
				' already False and skips Clear.
				If _alreadyFetchedVendorCollectionViaPurchase AndAlso Not value AndAlso (Not _vendorCollectionViaPurchase Is Nothing) Then
					_vendorCollectionViaPurchase.Clear()
				End If
				_alreadyFetchedVendorCollectionViaPurchase = Value
			End Set
		End Property

		Public Overridable ReadOnly Property VendorCollectionViaServicePurchase() As CollectionClasses.VendorCollection
			Get
				' Vendors reached through service purchases come from
				' GetMultiVendorCollectionViaServicePurchase(False).
				Return GetMultiVendorCollectionViaServicePurchase(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchVendorCollectionViaServicePurchase As Boolean
			Get
				Return _alwaysFetchVendorCollectionViaServicePurchase
			End Get
			Set(value As Boolean)
				_alwaysFetchVendorCollectionViaServicePurchase = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedVendorCollectionViaServicePurchase As Boolean
			Get
				Return _alreadyFetchedVendorCollectionViaServicePurchase
			End Get
			Set(value As Boolean)
				' Same rule as the other vendor flags: the collection must exist and the flag must
				' fall from True to False before Clear runs.
				If _alreadyFetchedVendorCollectionViaServicePurchase AndAlso Not value AndAlso (Not _vendorCollectionViaServicePurchase Is Nothing) Then
					_vendorCollectionViaServicePurchase.Clear()
				End If
				_alreadyFetchedVendorCollectionViaServicePurchase = Value
			End Set
		End Property

		Public Overridable ReadOnly Property VendorCollectionViaPurchaseReturn() As CollectionClasses.VendorCollection
			Get
				' Vendors reached through purchase returns. Warehouses reached through purchase
				' returns have their own property further down.
				Return GetMultiVendorCollectionViaPurchaseReturn(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchVendorCollectionViaPurchaseReturn As Boolean
			Get
				Return _alwaysFetchVendorCollectionViaPurchaseReturn
			End Get
			Set(value As Boolean)
				_alwaysFetchVendorCollectionViaPurchaseReturn = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedVendorCollectionViaPurchaseReturn As Boolean
			Get
				Return _alreadyFetchedVendorCollectionViaPurchaseReturn
			End Get
			Set(value As Boolean)
				' Clearing the purchase return vendors leaves the warehouse collection reached
				' through purchase returns unchanged.
				If _alreadyFetchedVendorCollectionViaPurchaseReturn AndAlso Not value AndAlso (Not _vendorCollectionViaPurchaseReturn Is Nothing) Then
					_vendorCollectionViaPurchaseReturn.Clear()
				End If
				_alreadyFetchedVendorCollectionViaPurchaseReturn = Value
			End Set
		End Property

		Public Overridable ReadOnly Property VendorCollectionViaPurchaseOrder() As CollectionClasses.VendorCollection
			Get
				' Vendors reached through purchase orders come from their own GetMulti method with
				' False.
				Return GetMultiVendorCollectionViaPurchaseOrder(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchVendorCollectionViaPurchaseOrder As Boolean
			Get
				Return _alwaysFetchVendorCollectionViaPurchaseOrder
			End Get
			Set(value As Boolean)
				_alwaysFetchVendorCollectionViaPurchaseOrder = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedVendorCollectionViaPurchaseOrder As Boolean
			Get
				Return _alreadyFetchedVendorCollectionViaPurchaseOrder
			End Get
			Set(value As Boolean)
				' Clears the purchase order vendors in place on a True-to-False change, so any
				' code holding this instance sees it emptied.
				If _alreadyFetchedVendorCollectionViaPurchaseOrder AndAlso Not value AndAlso (Not _vendorCollectionViaPurchaseOrder Is Nothing) Then
					_vendorCollectionViaPurchaseOrder.Clear()
				End If
				_alreadyFetchedVendorCollectionViaPurchaseOrder = Value
			End Set
		End Property

		Public Overridable ReadOnly Property VendorCollectionViaPurchaseCost() As CollectionClasses.VendorCollection
			Get
				' A third collection reached through purchase costs, beside the purchases and
				' purchase cost types above. Each of the three has its own field.
				Return GetMultiVendorCollectionViaPurchaseCost(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchVendorCollectionViaPurchaseCost As Boolean
			Get
				Return _alwaysFetchVendorCollectionViaPurchaseCost
			End Get
			Set(value As Boolean)
				_alwaysFetchVendorCollectionViaPurchaseCost = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedVendorCollectionViaPurchaseCost As Boolean
			Get
				Return _alreadyFetchedVendorCollectionViaPurchaseCost
			End Get
			Set(value As Boolean)
				' Resetting this flag clears only the vendor collection. The purchases and cost
				' types reached through purchase costs keep their contents.
				If _alreadyFetchedVendorCollectionViaPurchaseCost AndAlso Not value AndAlso (Not _vendorCollectionViaPurchaseCost Is Nothing) Then
					_vendorCollectionViaPurchaseCost.Clear()
				End If
				_alreadyFetchedVendorCollectionViaPurchaseCost = Value
			End Set
		End Property

		''' <summary>
		''' Four warehouse getters follow, reached through purchases, asset purchases, purchase
		''' returns and purchase orders. Each has an independent field and pair of flags.
		''' </summary>
		Public Overridable ReadOnly Property WarehouseCollectionViaPurchase() As CollectionClasses.WarehouseCollection
			Get
				Return GetMultiWarehouseCollectionViaPurchase(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchWarehouseCollectionViaPurchase As Boolean
			Get
				Return _alwaysFetchWarehouseCollectionViaPurchase
			End Get
			Set(value As Boolean)
				_alwaysFetchWarehouseCollectionViaPurchase = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedWarehouseCollectionViaPurchase As Boolean
			Get
				Return _alreadyFetchedWarehouseCollectionViaPurchase
			End Get
			Set(value As Boolean)
				' Same True-to-False guard, applied to warehouses reached through purchases. With
				' a Nothing field, only the flag is stored.
				If _alreadyFetchedWarehouseCollectionViaPurchase AndAlso Not value AndAlso (Not _warehouseCollectionViaPurchase Is Nothing) Then
					_warehouseCollectionViaPurchase.Clear()
				End If
				_alreadyFetchedWarehouseCollectionViaPurchase = Value
			End Set
		End Property

		Public Overridable ReadOnly Property WarehouseCollectionViaAssetPurchase() As CollectionClasses.WarehouseCollection
			Get
				' Warehouses reached through asset purchases come from
				' GetMultiWarehouseCollectionViaAssetPurchase called with False.
				Return GetMultiWarehouseCollectionViaAssetPurchase(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchWarehouseCollectionViaAssetPurchase As Boolean
			Get
				Return _alwaysFetchWarehouseCollectionViaAssetPurchase
			End Get
			Set(value As Boolean)
				_alwaysFetchWarehouseCollectionViaAssetPurchase = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedWarehouseCollectionViaAssetPurchase As Boolean
			Get
				Return _alreadyFetchedWarehouseCollectionViaAssetPurchase
			End Get
			Set(value As Boolean)
				' Empties the asset purchase warehouses only when they exist and were flagged as
				' fetched. Vendors reached through asset purchases stay untouched.
				If _alreadyFetchedWarehouseCollectionViaAssetPurchase AndAlso Not value AndAlso (Not _warehouseCollectionViaAssetPurchase Is Nothing) Then
					_warehouseCollectionViaAssetPurchase.Clear()
				End If
				_alreadyFetchedWarehouseCollectionViaAssetPurchase = Value
			End Set
		End Property

		Public Overridable ReadOnly Property WarehouseCollectionViaPurchaseReturn() As CollectionClasses.WarehouseCollection
			Get
				' Warehouses reached through purchase returns come from their own GetMulti method
				' with False.
				Return GetMultiWarehouseCollectionViaPurchaseReturn(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchWarehouseCollectionViaPurchaseReturn As Boolean
			Get
				Return _alwaysFetchWarehouseCollectionViaPurchaseReturn
			End Get
			Set(value As Boolean)
				_alwaysFetchWarehouseCollectionViaPurchaseReturn = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedWarehouseCollectionViaPurchaseReturn As Boolean
			Get
				Return _alreadyFetchedWarehouseCollectionViaPurchaseReturn
			End Get
			Set(value As Boolean)
				' The clear runs before the flag assignment, as in every AlreadyFetched setter in
				' this class. Otherwise the condition would see the new False and never clear.
				If _alreadyFetchedWarehouseCollectionViaPurchaseReturn AndAlso Not value AndAlso (Not _warehouseCollectionViaPurchaseReturn Is Nothing) Then
					_warehouseCollectionViaPurchaseReturn.Clear()
				End If
				_alreadyFetchedWarehouseCollectionViaPurchaseReturn = Value
			End Set
		End Property

		Public Overridable ReadOnly Property WarehouseCollectionViaPurchaseOrder() As CollectionClasses.WarehouseCollection
			Get
				' Warehouses reached through purchase orders. This is the last relation getter in
				' this class.
				Return GetMultiWarehouseCollectionViaPurchaseOrder(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchWarehouseCollectionViaPurchaseOrder As Boolean
			Get
				Return _alwaysFetchWarehouseCollectionViaPurchaseOrder
			End Get
			Set(value As Boolean)
				_alwaysFetchWarehouseCollectionViaPurchaseOrder = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedWarehouseCollectionViaPurchaseOrder As Boolean
			Get
				Return _alreadyFetchedWarehouseCollectionViaPurchaseOrder
			End Get
			Set(value As Boolean)
				' Example: the flag is True and 5 warehouses are cached, so assigning False
				' empties them and stores False. A later assignment of True does not refill the
				' collection.
				If _alreadyFetchedWarehouseCollectionViaPurchaseOrder AndAlso Not value AndAlso (Not _warehouseCollectionViaPurchaseOrder Is Nothing) Then
					_warehouseCollectionViaPurchaseOrder.Clear()
				End If
				_alreadyFetchedWarehouseCollectionViaPurchaseOrder = Value
			End Set
		End Property

		''' <summary>
		''' XmlIgnore keeps this runtime metadata out of XmlSerializer output, and Browsable(false)
		''' hides it from designers.
		''' </summary>
		<System.Xml.Serialization.XmlIgnore> _
		<Browsable(false)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				' InheritanceHierarchyType.None tells the LLBLGen Pro runtime that this entity
				' takes part in no inheritance hierarchy.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>
		''' Reports that the entity is not a subtype, which matches the None hierarchy type returned
		''' above. It carries the same serializer and designer attributes.
		''' </summary>
		<Browsable(false), _
			System.Xml.Serialization.XmlIgnore> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<Browsable(false), _
		 System.Xml.Serialization.XmlIgnore> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' CInt converts the CurrencyEntity member of the EntityType enumeration to its
				' underlying Integer. The returned number therefore follows that enum's numbering
				' with no edit needed here.
				Return CInt(EntityType.CurrencyEntity)
			End Get
		End Property
	End Class
End Namespace
