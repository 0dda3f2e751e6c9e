' Exposes a set of related collections on the employee entity base (bank accounts, cash accounts,
' currencies, customers, benefit, addition and deduction types, purposes, salaries and payment
' types), each named for the relation it is reached through. Most relations follow one trio
' layout: a read-only overridable property that returns GetMulti…(False), an AlwaysFetch flag that
' is only stored, and an AlreadyFetched flag whose setter empties its cached collection when
' switched from True to False. Each trio works on its own private fields, so changing one
' relation's flags or collection never touches another's.
Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace EntityClasses
	Partial Public MustInherit Class EmployeeEntityBase
		Inherits CommonEntityBase
#Region "Class Property Declarations"
		''' <summary>
		''' Browsable(False) hides this flag from PropertyGrid and from TypeDescriptor-based data
		''' binding, so bound grids do not show it as a column; code can still read and set it.
		''' </summary>
		<Browsable(false)> _
		Public Property AlreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Clears only on a True-to-False change with an existing collection. Example: flag
				' True, collection holding 3 accounts, value False gives Count 0, then the flag
				' becomes False; value True, or a flag already False, leaves the items alone. VB's
				' And evaluates all three operands, which is harmless here because none has side
				' effects, and Not binds looser than Is, so the last operand reads as "collection
				' is not Nothing".
				If _alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher And Not value And (Not _bankAccountCollectionViaEmployeePaymentVoucher Is Nothing) Then
					_bankAccountCollectionViaEmployeePaymentVoucher.Clear()
				End If
				' The flag is stored whatever the branch did, so setting True never loads or
				' changes the collection; it only records state.
				_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property
		''' <summary>
		''' Overridable and ReadOnly: callers cannot replace the collection reference through this
		''' property, only work with the object returned, while a subclass may change how that
		''' object is obtained.
		''' </summary>
		Public Overridable ReadOnly Property BankAccountCollectionViaEmployeeSalaryDetail() As BankAccountCollection
			Get
				' The getter holds no caching of its own; it hands the work to
				' GetMultiBankAccountCollectionViaEmployeeSalaryDetail with False, so what comes
				' back depends entirely on that method.
				Return GetMultiBankAccountCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchBankAccountCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail
			End Get
			Set(ByVal value As Boolean)
				' Plain store with no side effects: unlike the AlreadyFetched setter, changing
				' this flag neither clears nor loads anything.
				_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail
			End Get
			Set(ByVal value As Boolean)
				' Same True-to-False rule as the payment voucher flag, but on a separate field:
				' clearing the bank accounts reached via salary detail leaves the payment voucher
				' bank accounts as they were.
				If _alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail And Not value And (Not _bankAccountCollectionViaEmployeeSalaryDetail Is Nothing) Then
					_bankAccountCollectionViaEmployeeSalaryDetail.Clear()
				End If
				_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property
		Public Overridable ReadOnly Property BenefitTypeCollectionViaEmployeeBenefitsCalculation() As BenefitTypeCollection
			Get
				' The getter does not keep the result in a local or field; each read of the
				' property makes a fresh call to
				' GetMultiBenefitTypeCollectionViaEmployeeBenefitsCalculation(False).
				Return GetMultiBenefitTypeCollectionViaEmployeeBenefitsCalculation(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchBenefitTypeCollectionViaEmployeeBenefitsCalculation() As Boolean
			Get
				Return _alwaysFetchBenefitTypeCollectionViaEmployeeBenefitsCalculation
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBenefitTypeCollectionViaEmployeeBenefitsCalculation = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation() As Boolean
			Get
				Return _alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation
			End Get
			Set(ByVal value As Boolean)
				' The collection object is emptied in place, not set to Nothing, so any reference
				' a caller already holds sees it become empty.
				If _alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation And Not value And (Not _benefitTypeCollectionViaEmployeeBenefitsCalculation Is Nothing) Then
					_benefitTypeCollectionViaEmployeeBenefitsCalculation.Clear()
				End If
				_alreadyFetchedBenefitTypeCollectionViaEmployeeBenefitsCalculation = value
			End Set
		End Property
		''' <summary>
		''' First of six properties returning CashAccountCollection; each calls its own GetMulti
		''' method and has its own backing field, so the six lists stay independent even though they
		''' share one element type.
		''' </summary>
		Public Overridable ReadOnly Property CashAccountCollectionViaCustomerAssetSale() As CashAccountCollection
			Get
				Return GetMultiCashAccountCollectionViaCustomerAssetSale(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchCashAccountCollectionViaCustomerAssetSale() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaCustomerAssetSale
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCashAccountCollectionViaCustomerAssetSale = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedCashAccountCollectionViaCustomerAssetSale() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaCustomerAssetSale
			End Get
			Set(ByVal value As Boolean)
				' If the collection field is still Nothing, nothing is cleared, yet the flag is
				' still set on the next line, so a reset before any collection exists is a quiet
				' no-op rather than an error.
				If _alreadyFetchedCashAccountCollectionViaCustomerAssetSale And Not value And (Not _cashAccountCollectionViaCustomerAssetSale Is Nothing) Then
					_cashAccountCollectionViaCustomerAssetSale.Clear()
				End If
				_alreadyFetchedCashAccountCollectionViaCustomerAssetSale = value
			End Set
		End Property
		Public Overridable ReadOnly Property CashAccountCollectionViaEmployeeReceiptVoucher() As CashAccountCollection
			Get
				' Receipt voucher cash accounts are read separately from the payment voucher ones
				' below, each through its own GetMulti call with False.
				Return GetMultiCashAccountCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Nothing in this setter acts on the new value; it is simply remembered in the
				' field.
				_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Example: flag False, collection with 2 rows, value False; the first operand is
				' False, so the rows stay. Only a flag that was True can trigger Clear.
				If _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher And Not value And (Not _cashAccountCollectionViaEmployeeReceiptVoucher Is Nothing) Then
					_cashAccountCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property
		Public Overridable ReadOnly Property CashAccountCollectionViaEmployeePaymentVoucher() As CashAccountCollection
			Get
				Return GetMultiCashAccountCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property

		''' <summary>
		''' Browsable(False) appears on every flag property here but on none of the collection
		''' properties, so designers and bound grids see only the collections.
		''' </summary>
		<Browsable(false)> _
		Public Property AlwaysFetchCashAccountCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Assigning True to a flag that already holds True clears nothing, because the Not
				' value operand is False.
				If _alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher And Not value And (Not _cashAccountCollectionViaEmployeePaymentVoucher Is Nothing) Then
					_cashAccountCollectionViaEmployeePaymentVoucher.Clear()
				End If
				_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property
		Public Overridable ReadOnly Property CashAccountCollectionViaEmployeeSalaryDetail() As CashAccountCollection
			Get
				' One of five collections reached through EmployeeSalaryDetail; each of them calls
				' its own GetMulti method, so reading this one runs only the cash account call.
				Return GetMultiCashAccountCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchCashAccountCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail
			End Get
			Set(ByVal value As Boolean)
				' Clear runs before the flag is lowered, so once the setter returns, a
				' True-to-False change always leaves this collection empty or still Nothing.
				If _alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail And Not value And (Not _cashAccountCollectionViaEmployeeSalaryDetail Is Nothing) Then
					_cashAccountCollectionViaEmployeeSalaryDetail.Clear()
				End If
				_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property
		Public Overridable ReadOnly Property CashAccountCollectionViaCustomerServiceSale() As CashAccountCollection
			Get
				' Reached through CustomerServiceSale rather than an employee voucher, yet read
				' the same way, through a False call to its own GetMulti method.
				Return GetMultiCashAccountCollectionViaCustomerServiceSale(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchCashAccountCollectionViaCustomerServiceSale() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaCustomerServiceSale
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCashAccountCollectionViaCustomerServiceSale = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedCashAccountCollectionViaCustomerServiceSale() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaCustomerServiceSale
			End Get
			Set(ByVal value As Boolean)
				' Example: flag True and the service-sale collection never created (Nothing);
				' setting False skips Clear and only lowers the flag.
				If _alreadyFetchedCashAccountCollectionViaCustomerServiceSale And Not value And (Not _cashAccountCollectionViaCustomerServiceSale Is Nothing) Then
					_cashAccountCollectionViaCustomerServiceSale.Clear()
				End If
				_alreadyFetchedCashAccountCollectionViaCustomerServiceSale = value
			End Set
		End Property
		Public Overridable ReadOnly Property CashAccountCollectionViaCustomerSale() As CashAccountCollection
			Get
				Return GetMultiCashAccountCollectionViaCustomerSale(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchCashAccountCollectionViaCustomerSale() As Boolean
			Get
				Return _alwaysFetchCashAccountCollectionViaCustomerSale
			End Get
			Set(ByVal value As Boolean)
				' Any Boolean is accepted without checks, and the previous value is simply
				' overwritten.
				_alwaysFetchCashAccountCollectionViaCustomerSale = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedCashAccountCollectionViaCustomerSale() As Boolean
			Get
				Return _alreadyFetchedCashAccountCollectionViaCustomerSale
			End Get
			Set(ByVal value As Boolean)
				' Resetting this flag does not touch CustomerCollectionViaCustomerSale, even
				' though both relations go through CustomerSale; each AlreadyFetched setter clears
				' only its own field.
				If _alreadyFetchedCashAccountCollectionViaCustomerSale And Not value And (Not _cashAccountCollectionViaCustomerSale Is Nothing) Then
					_cashAccountCollectionViaCustomerSale.Clear()
				End If
				_alreadyFetchedCashAccountCollectionViaCustomerSale = value
			End Set
		End Property
		''' <summary>
		''' First of six CurrencyCollection properties; as with the cash accounts, each keeps its
		''' own field and calls its own GetMulti method.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaEmployeePaymentVoucher() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchCurrencyCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Only this relation's currency field is cleared; the other five currency
				' collections keep their items.
				If _alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher And Not value And (Not _currencyCollectionViaEmployeePaymentVoucher Is Nothing) Then
					_currencyCollectionViaEmployeePaymentVoucher.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property
		Public Overridable ReadOnly Property CurrencyCollectionViaEmployeeReceiptVoucher() As CurrencyCollection
			Get
				' Delegates with False like its payment voucher counterpart; the two currency
				' lists are obtained by different methods.
				Return GetMultiCurrencyCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Only Clear is called on the collection, so the field keeps pointing at the same
				' object afterwards.
				If _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher And Not value And (Not _currencyCollectionViaEmployeeReceiptVoucher Is Nothing) Then
					_currencyCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property
		Public Overridable ReadOnly Property CurrencyCollectionViaEmployeeSalaryDetail() As CurrencyCollection
			Get
				' The salary detail currency list is read on every access through
				' GetMultiCurrencyCollectionViaEmployeeSalaryDetail(False); no result is kept by
				' the getter.
				Return GetMultiCurrencyCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchCurrencyCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail
			End Get
			Set(ByVal value As Boolean)
				' This setter never reads AlwaysFetchCurrencyCollectionViaEmployeeSalaryDetail;
				' the two flags of the trio change independently.
				If _alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail And Not value And (Not _currencyCollectionViaEmployeeSalaryDetail Is Nothing) Then
					_currencyCollectionViaEmployeeSalaryDetail.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property
		Public Overridable ReadOnly Property CurrencyCollectionViaEmployeeBenefitsCalculation() As CurrencyCollection
			Get
				' Benefit calculations feed both this currency list and the benefit type list
				' above, each read by its own GetMulti call.
				Return GetMultiCurrencyCollectionViaEmployeeBenefitsCalculation(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchCurrencyCollectionViaEmployeeBenefitsCalculation() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaEmployeeBenefitsCalculation
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCurrencyCollectionViaEmployeeBenefitsCalculation = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation
			End Get
			Set(ByVal value As Boolean)
				' Example sequence True, False, False: only the second assignment can clear,
				' because the third finds the flag already False.
				If _alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation And Not value And (Not _currencyCollectionViaEmployeeBenefitsCalculation Is Nothing) Then
					_currencyCollectionViaEmployeeBenefitsCalculation.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation = value
			End Set
		End Property
		Public Overridable ReadOnly Property CurrencyCollectionViaEmployeeAddition() As CurrencyCollection
			Get
				' Currency list for the EmployeeAddition route; the addition type list further
				' down uses the same route with a separate method.
				Return GetMultiCurrencyCollectionViaEmployeeAddition(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchCurrencyCollectionViaEmployeeAddition() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaEmployeeAddition
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCurrencyCollectionViaEmployeeAddition = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedCurrencyCollectionViaEmployeeAddition() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaEmployeeAddition
			End Get
			Set(ByVal value As Boolean)
				' Lowering this flag empties only the addition currency list; the deduction
				' currency list below is unaffected.
				If _alreadyFetchedCurrencyCollectionViaEmployeeAddition And Not value And (Not _currencyCollectionViaEmployeeAddition Is Nothing) Then
					_currencyCollectionViaEmployeeAddition.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaEmployeeAddition = value
			End Set
		End Property
		Public Overridable ReadOnly Property CurrencyCollectionViaEmployeeDeduction() As CurrencyCollection
			Get
				' Currency list for the EmployeeDeduction route, read through its own GetMulti
				' call with False.
				Return GetMultiCurrencyCollectionViaEmployeeDeduction(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchCurrencyCollectionViaEmployeeDeduction() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaEmployeeDeduction
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCurrencyCollectionViaEmployeeDeduction = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedCurrencyCollectionViaEmployeeDeduction() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaEmployeeDeduction
			End Get
			Set(ByVal value As Boolean)
				' Same True-to-False rule as the other currency flags, applied to the deduction
				' field alone.
				If _alreadyFetchedCurrencyCollectionViaEmployeeDeduction And Not value And (Not _currencyCollectionViaEmployeeDeduction Is Nothing) Then
					_currencyCollectionViaEmployeeDeduction.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaEmployeeDeduction = value
			End Set
		End Property
		''' <summary>
		''' First of four CustomerCollection properties, one each for the sale, quotation, service
		''' sale and asset sale routes.
		''' </summary>
		Public Overridable ReadOnly Property CustomerCollectionViaCustomerSale() As CustomerCollection
			Get
				Return GetMultiCustomerCollectionViaCustomerSale(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchCustomerCollectionViaCustomerSale() As Boolean
			Get
				Return _alwaysFetchCustomerCollectionViaCustomerSale
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerCollectionViaCustomerSale = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedCustomerCollectionViaCustomerSale() As Boolean
			Get
				Return _alreadyFetchedCustomerCollectionViaCustomerSale
			End Get
			Set(ByVal value As Boolean)
				' A flag raised again after a reset does not refill the list here; the setter only
				' stores True.
				If _alreadyFetchedCustomerCollectionViaCustomerSale And Not value And (Not _customerCollectionViaCustomerSale Is Nothing) Then
					_customerCollectionViaCustomerSale.Clear()
				End If
				_alreadyFetchedCustomerCollectionViaCustomerSale = value
			End Set
		End Property
		Public Overridable ReadOnly Property CustomerCollectionViaCustomerQuotation() As CustomerCollection
			Get
				' Quotation customers are read independently of sale customers, each through its
				' own GetMulti method.
				Return GetMultiCustomerCollectionViaCustomerQuotation(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchCustomerCollectionViaCustomerQuotation() As Boolean
			Get
				Return _alwaysFetchCustomerCollectionViaCustomerQuotation
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerCollectionViaCustomerQuotation = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedCustomerCollectionViaCustomerQuotation() As Boolean
			Get
				Return _alreadyFetchedCustomerCollectionViaCustomerQuotation
			End Get
			Set(ByVal value As Boolean)
				' Emptying the quotation customer list leaves the sale, service sale and asset
				' sale customer lists untouched.
				If _alreadyFetchedCustomerCollectionViaCustomerQuotation And Not value And (Not _customerCollectionViaCustomerQuotation Is Nothing) Then
					_customerCollectionViaCustomerQuotation.Clear()
				End If
				_alreadyFetchedCustomerCollectionViaCustomerQuotation = value
			End Set
		End Property
		Public Overridable ReadOnly Property CustomerCollectionViaCustomerServiceSale() As CustomerCollection
			Get
				' The service sale route also yields cash accounts above; this property returns
				' the customers through a separate call.
				Return GetMultiCustomerCollectionViaCustomerServiceSale(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchCustomerCollectionViaCustomerServiceSale() As Boolean
			Get
				Return _alwaysFetchCustomerCollectionViaCustomerServiceSale
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerCollectionViaCustomerServiceSale = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedCustomerCollectionViaCustomerServiceSale() As Boolean
			Get
				Return _alreadyFetchedCustomerCollectionViaCustomerServiceSale
			End Get
			Set(ByVal value As Boolean)
				' Only acts when the flag was True, the new value is False and the field is not
				' Nothing; any other mix just stores the value.
				If _alreadyFetchedCustomerCollectionViaCustomerServiceSale And Not value And (Not _customerCollectionViaCustomerServiceSale Is Nothing) Then
					_customerCollectionViaCustomerServiceSale.Clear()
				End If
				_alreadyFetchedCustomerCollectionViaCustomerServiceSale = value
			End Set
		End Property
		Public Overridable ReadOnly Property CustomerCollectionViaCustomerAssetSale() As CustomerCollection
			Get
				' Last of the four customer lists; the asset sale route also backs
				' CashAccountCollectionViaCustomerAssetSale, with its own field.
				Return GetMultiCustomerCollectionViaCustomerAssetSale(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchCustomerCollectionViaCustomerAssetSale() As Boolean
			Get
				Return _alwaysFetchCustomerCollectionViaCustomerAssetSale
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerCollectionViaCustomerAssetSale = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedCustomerCollectionViaCustomerAssetSale() As Boolean
			Get
				Return _alreadyFetchedCustomerCollectionViaCustomerAssetSale
			End Get
			Set(ByVal value As Boolean)
				' Clears the asset sale customers in place, so references already handed out see
				' an empty list.
				If _alreadyFetchedCustomerCollectionViaCustomerAssetSale And Not value And (Not _customerCollectionViaCustomerAssetSale Is Nothing) Then
					_customerCollectionViaCustomerAssetSale.Clear()
				End If
				_alreadyFetchedCustomerCollectionViaCustomerAssetSale = value
			End Set
		End Property
		''' <summary>
		''' The addition type list shares the EmployeeAddition route with
		''' CurrencyCollectionViaEmployeeAddition but has its own field and GetMulti method.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeAdditionTypeCollectionViaEmployeeAddition() As EmployeeAdditionTypeCollection
			Get
				Return GetMultiEmployeeAdditionTypeCollectionViaEmployeeAddition(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchEmployeeAdditionTypeCollectionViaEmployeeAddition() As Boolean
			Get
				Return _alwaysFetchEmployeeAdditionTypeCollectionViaEmployeeAddition
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeAdditionTypeCollectionViaEmployeeAddition = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition() As Boolean
			Get
				Return _alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition
			End Get
			Set(ByVal value As Boolean)
				' Resetting this flag leaves CurrencyCollectionViaEmployeeAddition untouched,
				' despite the shared route.
				If _alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition And Not value And (Not _employeeAdditionTypeCollectionViaEmployeeAddition Is Nothing) Then
					_employeeAdditionTypeCollectionViaEmployeeAddition.Clear()
				End If
				_alreadyFetchedEmployeeAdditionTypeCollectionViaEmployeeAddition = value
			End Set
		End Property
		''' <summary>
		''' Deduction type counterpart of the addition type list, read through
		''' GetMultiEmployeeDeductionTypeCollectionViaEmployeeDeduction(False).
		''' </summary>
		Public Overridable ReadOnly Property EmployeeDeductionTypeCollectionViaEmployeeDeduction() As EmployeeDeductionTypeCollection
			Get
				Return GetMultiEmployeeDeductionTypeCollectionViaEmployeeDeduction(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchEmployeeDeductionTypeCollectionViaEmployeeDeduction() As Boolean
			Get
				Return _alwaysFetchEmployeeDeductionTypeCollectionViaEmployeeDeduction
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeDeductionTypeCollectionViaEmployeeDeduction = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction() As Boolean
			Get
				Return _alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction
			End Get
			Set(ByVal value As Boolean)
				' Example: flag True, 4 deduction types loaded, value False gives Count 0 and flag
				' False.
				If _alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction And Not value And (Not _employeeDeductionTypeCollectionViaEmployeeDeduction Is Nothing) Then
					_employeeDeductionTypeCollectionViaEmployeeDeduction.Clear()
				End If
				_alreadyFetchedEmployeeDeductionTypeCollectionViaEmployeeDeduction = value
			End Set
		End Property
		''' <summary>
		''' First of two EmployeePurposeCollection properties, split into payment voucher and
		''' receipt voucher routes.
		''' </summary>
		Public Overridable ReadOnly Property EmployeePurposeCollectionViaEmployeePaymentVoucher() As EmployeePurposeCollection
			Get
				Return GetMultiEmployeePurposeCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Clears only the payment voucher purposes; the receipt voucher purposes below
				' keep their items.
				If _alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher And Not value And (Not _employeePurposeCollectionViaEmployeePaymentVoucher Is Nothing) Then
					_employeePurposeCollectionViaEmployeePaymentVoucher.Clear()
				End If
				_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property
		''' <summary>
		''' Receipt voucher purposes, read through a separate GetMulti call from the payment voucher
		''' ones.
		''' </summary>
		Public Overridable ReadOnly Property EmployeePurposeCollectionViaEmployeeReceiptVoucher() As EmployeePurposeCollection
			Get
				Return GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Same transition rule as every AlreadyFetched setter in this file, on the receipt
				' voucher purpose field.
				If _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher And Not value And (Not _employeePurposeCollectionViaEmployeeReceiptVoucher Is Nothing) Then
					_employeePurposeCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property
		''' <summary>
		''' Salary records reached through EmployeeSalaryDetail, the fourth collection on that route
		''' after bank accounts, cash accounts and currencies.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeSalaryCollectionViaEmployeeSalaryDetail() As EmployeeSalaryCollection
			Get
				Return GetMultiEmployeeSalaryCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail
			End Get
			Set(ByVal value As Boolean)
				' Lowering this flag empties the employee salary list in place and leaves the
				' other salary detail collections as they were.
				If _alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail And Not value And (Not _employeeSalaryCollectionViaEmployeeSalaryDetail Is Nothing) Then
					_employeeSalaryCollectionViaEmployeeSalaryDetail.Clear()
				End If
				_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property
		''' <summary>
		''' Fifth collection reached via EmployeeSalaryDetail, returned by
		''' GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(False).
		''' </summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaEmployeeSalaryDetail() As PaymentTypeCollection
			Get
				Return GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property

		<Browsable(false)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail
			End Get
			Set(ByVal value As Boolean)
				' As with the other AlwaysFetch flags, the value is only stored; this setter
				' triggers no load or clear.
				_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property
#End Region

	End Class
End Namespace
