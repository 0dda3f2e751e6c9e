' Restores this customer's already-fetched flags after its data has been read from XML, and maps
' the name of a related field to the relations that reach it. PostReadXmlFixups works only on
' instance state: it derives each flag from whether the matching collection or reference now holds
' data. GetRelationsForField is shared and stateless, and the instance method
' GetRelationsForFieldOfType delegates to it. Each call to the shared method builds a new
' RelationCollection, with one relation for a direct link and two aliased relations for a link
' that runs through an intermediate entity.
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace EntityClasses
Partial Public MustInherit Class CustomerEntityBase
	Inherits CommonEntityBase

	''' <summary>
	''' Each already-fetched flag is derived from what the read left in memory, not copied from any
	''' earlier state. A collection that came back non-empty is marked as fetched, so it counts as
	''' loaded and is not fetched again. An empty collection leaves its flag False, so an empty list
	''' in the XML is treated the same as one that was never loaded.
	''' </summary>
	Protected Overrides Sub PostReadXmlFixups()
		' The test is Count > 0, so a collection with three items sets the flag to True and one
		' with zero items sets it to False. The same test is applied to each direct child
		' collection from here down to the Pos collection.
		_alreadyFetchedCustomerAssetSale = (Me._customerAssetSale.Count > 0)
		_alreadyFetchedCustomerCreditMemo = (Me._customerCreditMemo.Count > 0)
		_alreadyFetchedCustomerDebitMemo = (Me._customerDebitMemo.Count > 0)
		_alreadyFetchedCustomerDeliveryNote = (Me._customerDeliveryNote.Count > 0)
		_alreadyFetchedCustomerPaymentVoucher = (Me._customerPaymentVoucher.Count > 0)
		_alreadyFetchedCustomerQuotation = (Me._customerQuotation.Count > 0)
		_alreadyFetchedCustomerReceiptVoucher = (Me._customerReceiptVoucher.Count > 0)
		_alreadyFetchedCustomerReturn = (Me._customerReturn.Count > 0)
		_alreadyFetchedCustomerSale = (Me._customerSale.Count > 0)
		_alreadyFetchedCustomerServiceSale = (Me._customerServiceSale.Count > 0)
		_alreadyFetchedPos = (Me._pos.Count > 0)
		' The via collections reach their target through an intermediate entity, for example
		' account cheques through customer payment vouchers. They use the same Count test, and
		' each flag is set independently of the flag for its intermediate collection.
		_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher = (Me._accountChequeCollectionViaCustomerPaymentVoucher.Count > 0)
		_alreadyFetchedBankCollectionViaCustomerReceiptVoucher = (Me._bankCollectionViaCustomerReceiptVoucher.Count > 0)
		_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = (Me._bankAccountCollectionViaCustomerReceiptVoucher.Count > 0)
		_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = (Me._bankAccountCollectionViaCustomerPaymentVoucher.Count > 0)
		_alreadyFetchedCashAccountCollectionViaCustomerAssetSale = (Me._cashAccountCollectionViaCustomerAssetSale.Count > 0)
		_alreadyFetchedCashAccountCollectionViaCustomerServiceSale = (Me._cashAccountCollectionViaCustomerServiceSale.Count > 0)
		_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = (Me._cashAccountCollectionViaCustomerReceiptVoucher.Count > 0)
		_alreadyFetchedCashAccountCollectionViaCustomerSale = (Me._cashAccountCollectionViaCustomerSale.Count > 0)
		_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = (Me._cashAccountCollectionViaCustomerPaymentVoucher.Count > 0)
		_alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo = (Me._creditMemoPurposeCollectionViaCustomerCreditMemo.Count > 0)
		_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = (Me._currencyCollectionViaCustomerReceiptVoucher.Count > 0)
		_alreadyFetchedCurrencyCollectionViaCustomerCreditMemo = (Me._currencyCollectionViaCustomerCreditMemo.Count > 0)
		_alreadyFetchedCurrencyCollectionViaCustomerDebitMemo = (Me._currencyCollectionViaCustomerDebitMemo.Count > 0)
		_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher = (Me._currencyCollectionViaCustomerPaymentVoucher.Count > 0)
		_alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo = (Me._debitMemoPurposeCollectionViaCustomerDebitMemo.Count > 0)
		_alreadyFetchedEmployeeCollectionViaCustomerSale = (Me._employeeCollectionViaCustomerSale.Count > 0)
		_alreadyFetchedEmployeeCollectionViaCustomerServiceSale = (Me._employeeCollectionViaCustomerServiceSale.Count > 0)
		_alreadyFetchedEmployeeCollectionViaCustomerQuotation = (Me._employeeCollectionViaCustomerQuotation.Count > 0)
		_alreadyFetchedEmployeeCollectionViaCustomerAssetSale = (Me._employeeCollectionViaCustomerAssetSale.Count > 0)
		_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = (Me._paymentTypeCollectionViaCustomerReceiptVoucher.Count > 0)
		_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher = (Me._paymentTypeCollectionViaCustomerPaymentVoucher.Count > 0)
		_alreadyFetchedWarehouseCollectionViaCustomerAssetSale = (Me._warehouseCollectionViaCustomerAssetSale.Count > 0)
		_alreadyFetchedWarehouseCollectionViaPos = (Me._warehouseCollectionViaPos.Count > 0)
		_alreadyFetchedWarehouseCollectionViaCustomerSale = (Me._warehouseCollectionViaCustomerSale.Count > 0)
		_alreadyFetchedWarehouseCollectionViaCustomerReturn = (Me._warehouseCollectionViaCustomerReturn.Count > 0)
		_alreadyFetchedWarehouseCollectionViaCustomerQuotation = (Me._warehouseCollectionViaCustomerQuotation.Count > 0)
		_alreadyFetchedWarehouseCollectionViaCustomerDeliveryNote = (Me._warehouseCollectionViaCustomerDeliveryNote.Count > 0)
		' Account is a single related object, not a collection, so its flag depends on whether a
		' reference is present. Because Is binds tighter than Not, the expression reads as Not
		' (_account Is Nothing), and it is True only when an Account object was read.
		_alreadyFetchedAccount = (Not (Me._account) Is Nothing)
	End Sub

    ''' <summary> Gets the set of relations which target the field with the name specified. Used inside business logic code
    ''' to test whether a relation for a particular fieldname is actually stored in the object, pre-fetched or not.</summary>
    ''' <param name="fieldName">Name of the field.</param>
    ''' <returns>the set of relations found for the field, relating to this field.</returns>
    ''' <remarks>For example, if you have a FK field called EmployeeID in a Orders entity, the field "Employee" will be returned if that is the 
    ''' name of the related object field in the Orders entity.</remarks>
    Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
        ' Delegates to the shared mapping so that instance and static callers get the same
        ' relations for the same field name.
        Return GetRelationsForField(fieldName)
    End Function

    ''' <summary> Gets the set of relations which target the field with the name specified. Used inside business logic code
    ''' to test whether a relation for a particular fieldname is actually stored in the object, pre-fetched or not.</summary>
    ''' <param name="fieldName">Name of the field.</param>
    ''' <returns>the set of relations found for the field, relating to this field.</returns>
    ''' <remarks>For example, if you have a FK field called EmployeeID in a Orders entity, the field "Employee" will be returned if that is the 
    ''' name of the related object field in the Orders entity.</remarks>
    Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
        ' A new collection is built on each call, so a caller may add to or change the result
        ' without affecting later calls or other callers.
        Dim toReturn As New RelationCollection()
        ' The field name is matched against fixed literals. A name that matches no Case falls
        ' through the Select and returns an empty collection rather than raising an error.
        Select Case fieldName
			' Account is the one related field reached by this customer's own StrAccountId key.
			' The relation points from the customer to its account.
			Case "Account"
				toReturn.Add(Relations.AccountEntityUsingStrAccountId)
			' The direct child collections from here to Pos each need one relation, joined on the
			' child's StrCustomerId back to this customer. None of them is given an alias.
			Case "CustomerAssetSale"
				toReturn.Add(Relations.CustomerAssetSaleEntityUsingStrCustomerId)
			Case "CustomerCreditMemo"
				toReturn.Add(Relations.CustomerCreditMemoEntityUsingStrCustomerId)
			Case "CustomerDebitMemo"
				toReturn.Add(Relations.CustomerDebitMemoEntityUsingStrCustomerId)
			Case "CustomerDeliveryNote"
				toReturn.Add(Relations.CustomerDeliveryNoteEntityUsingStrCustomerId)
			Case "CustomerPaymentVoucher"
				toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrCustomerId)
			Case "CustomerQuotation"
				toReturn.Add(Relations.CustomerQuotationEntityUsingStrCustomerId)
			Case "CustomerReceiptVoucher"
				toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrCustomerId)
			Case "CustomerReturn"
				toReturn.Add(Relations.CustomerReturnEntityUsingStrCustomerId)
			Case "CustomerSale"
				toReturn.Add(Relations.CustomerSaleEntityUsingStrCustomerId)
			Case "CustomerServiceSale"
				toReturn.Add(Relations.CustomerServiceSaleEntityUsingStrCustomerId)
			Case "Pos"
				toReturn.Add(Relations.PosEntityUsingStrCustomerId)
			' Fields named with "Via" need two relations chained through the intermediate entity.
			' The first relation runs from this customer, aliased "CustomerEntity__", to the
			' payment voucher, aliased "CustomerPaymentVoucher_". The second starts at that same
			' alias, so the second join hangs off the first, and its empty end alias leaves the
			' target unaliased. For AccountChequeCollectionViaCustomerPaymentVoucher the chain is
			' customer to voucher by StrCustomerId, then voucher to account cheque by StrChequeId,
			' giving two entries in the result.
			Case "AccountChequeCollectionViaCustomerPaymentVoucher"
				toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrCustomerId, "CustomerEntity__", "CustomerPaymentVoucher_", JoinHint.None)
				toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
			' The pattern is the same with receipt vouchers as the intermediate. The intermediate
			' alias must match in both Add calls, because the second relation's start alias is
			' what ties it to the first relation's end.
			Case "BankCollectionViaCustomerReceiptVoucher"
				toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrCustomerId, "CustomerEntity__", "CustomerReceiptVoucher_", JoinHint.None)
				toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			Case "BankAccountCollectionViaCustomerReceiptVoucher"
				toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrCustomerId, "CustomerEntity__", "CustomerReceiptVoucher_", JoinHint.None)
				toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			' Several cases begin with the same first relation and differ only in the second hop,
			' here the bank account reached by StrBankAccountId. Because each call builds its own
			' collection, a single result holds that first relation only once.
			Case "BankAccountCollectionViaCustomerPaymentVoucher"
				toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrCustomerId, "CustomerEntity__", "CustomerPaymentVoucher_", JoinHint.None)
				toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
			' The cash-account cases follow the same two-hop shape across five different
			' intermediates. The intermediate alias is named after the intermediate entity
			' followed by an underscore, so each chain keeps a distinct alias.
			Case "CashAccountCollectionViaCustomerAssetSale"
				toReturn.Add(Relations.CustomerAssetSaleEntityUsingStrCustomerId, "CustomerEntity__", "CustomerAssetSale_", JoinHint.None)
				toReturn.Add(CustomerAssetSaleEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerAssetSale_", String.Empty, JoinHint.None)
			Case "CashAccountCollectionViaCustomerServiceSale"
				toReturn.Add(Relations.CustomerServiceSaleEntityUsingStrCustomerId, "CustomerEntity__", "CustomerServiceSale_", JoinHint.None)
				toReturn.Add(CustomerServiceSaleEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerServiceSale_", String.Empty, JoinHint.None)
			Case "CashAccountCollectionViaCustomerReceiptVoucher"
				toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrCustomerId, "CustomerEntity__", "CustomerReceiptVoucher_", JoinHint.None)
				toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			Case "CashAccountCollectionViaCustomerSale"
				toReturn.Add(Relations.CustomerSaleEntityUsingStrCustomerId, "CustomerEntity__", "CustomerSale_", JoinHint.None)
				toReturn.Add(CustomerSaleEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerSale_", String.Empty, JoinHint.None)
			Case "CashAccountCollectionViaCustomerPaymentVoucher"
				toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrCustomerId, "CustomerEntity__", "CustomerPaymentVoucher_", JoinHint.None)
				toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
			' The credit memo purpose is reached through customer credit memos, joining the memo's
			' StrCreditMemoPurposeId to the purpose entity.
			Case "CreditMemoPurposeCollectionViaCustomerCreditMemo"
				toReturn.Add(Relations.CustomerCreditMemoEntityUsingStrCustomerId, "CustomerEntity__", "CustomerCreditMemo_", JoinHint.None)
				toReturn.Add(CustomerCreditMemoEntityBase.Relations.CreditMemoPurposeEntityUsingStrCreditMemoPurposeId, "CustomerCreditMemo_", String.Empty, JoinHint.None)
			' The currency cases share the second hop on StrCurrencyId and differ only in which
			' voucher or memo table sits between this customer and the currency.
			Case "CurrencyCollectionViaCustomerReceiptVoucher"
				toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrCustomerId, "CustomerEntity__", "CustomerReceiptVoucher_", JoinHint.None)
				toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			Case "CurrencyCollectionViaCustomerCreditMemo"
				toReturn.Add(Relations.CustomerCreditMemoEntityUsingStrCustomerId, "CustomerEntity__", "CustomerCreditMemo_", JoinHint.None)
				toReturn.Add(CustomerCreditMemoEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerCreditMemo_", String.Empty, JoinHint.None)
			Case "CurrencyCollectionViaCustomerDebitMemo"
				toReturn.Add(Relations.CustomerDebitMemoEntityUsingStrCustomerId, "CustomerEntity__", "CustomerDebitMemo_", JoinHint.None)
				toReturn.Add(CustomerDebitMemoEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerDebitMemo_", String.Empty, JoinHint.None)
			Case "CurrencyCollectionViaCustomerPaymentVoucher"
				toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrCustomerId, "CustomerEntity__", "CustomerPaymentVoucher_", JoinHint.None)
				toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
			Case "DebitMemoPurposeCollectionViaCustomerDebitMemo"
				toReturn.Add(Relations.CustomerDebitMemoEntityUsingStrCustomerId, "CustomerEntity__", "CustomerDebitMemo_", JoinHint.None)
				toReturn.Add(CustomerDebitMemoEntityBase.Relations.DebitMemoPurposeEntityUsingStrDebitMemoPurposeId, "CustomerDebitMemo_", String.Empty, JoinHint.None)
			' The employee cases join on StrSalesEmployeeId in the intermediate, so they reach the
			' sales employee recorded on each sale, service sale, quotation or asset sale.
			Case "EmployeeCollectionViaCustomerSale"
				toReturn.Add(Relations.CustomerSaleEntityUsingStrCustomerId, "CustomerEntity__", "CustomerSale_", JoinHint.None)
				toReturn.Add(CustomerSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerSale_", String.Empty, JoinHint.None)
			Case "EmployeeCollectionViaCustomerServiceSale"
				toReturn.Add(Relations.CustomerServiceSaleEntityUsingStrCustomerId, "CustomerEntity__", "CustomerServiceSale_", JoinHint.None)
				toReturn.Add(CustomerServiceSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerServiceSale_", String.Empty, JoinHint.None)
			Case "EmployeeCollectionViaCustomerQuotation"
				toReturn.Add(Relations.CustomerQuotationEntityUsingStrCustomerId, "CustomerEntity__", "CustomerQuotation_", JoinHint.None)
				toReturn.Add(CustomerQuotationEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerQuotation_", String.Empty, JoinHint.None)
			Case "EmployeeCollectionViaCustomerAssetSale"
				toReturn.Add(Relations.CustomerAssetSaleEntityUsingStrCustomerId, "CustomerEntity__", "CustomerAssetSale_", JoinHint.None)
				toReturn.Add(CustomerAssetSaleEntityBase.Relations.EmployeeEntityUsingStrSalesEmployeeId, "CustomerAssetSale_", String.Empty, JoinHint.None)
			' This payment-type hop joins on IntPaymentTypeId, an integer key, unlike the string
			' keys used by the other second hops in this method.
			Case "PaymentTypeCollectionViaCustomerReceiptVoucher"
				toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrCustomerId, "CustomerEntity__", "CustomerReceiptVoucher_", JoinHint.None)
				toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			Case "PaymentTypeCollectionViaCustomerPaymentVoucher"
				toReturn.Add(Relations.CustomerPaymentVoucherEntityUsingStrCustomerId, "CustomerEntity__", "CustomerPaymentVoucher_", JoinHint.None)
				toReturn.Add(CustomerPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerPaymentVoucher_", String.Empty, JoinHint.None)
			' The warehouse cases join each intermediate's StrWarehouseId to the warehouse. Six
			' intermediates are mapped here, from asset sales down to delivery notes.
			Case "WarehouseCollectionViaCustomerAssetSale"
				toReturn.Add(Relations.CustomerAssetSaleEntityUsingStrCustomerId, "CustomerEntity__", "CustomerAssetSale_", JoinHint.None)
				toReturn.Add(CustomerAssetSaleEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerAssetSale_", String.Empty, JoinHint.None)
			Case "WarehouseCollectionViaPos"
				' Pos uses the alias "Pos_", which follows the same entity name plus underscore
				' rule, and its second relation comes from PosEntityBase.Relations.
				toReturn.Add(Relations.PosEntityUsingStrCustomerId, "CustomerEntity__", "Pos_", JoinHint.None)
				toReturn.Add(PosEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "Pos_", String.Empty, JoinHint.None)
			Case "WarehouseCollectionViaCustomerSale"
				toReturn.Add(Relations.CustomerSaleEntityUsingStrCustomerId, "CustomerEntity__", "CustomerSale_", JoinHint.None)
				toReturn.Add(CustomerSaleEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerSale_", String.Empty, JoinHint.None)
			Case "WarehouseCollectionViaCustomerReturn"
				toReturn.Add(Relations.CustomerReturnEntityUsingStrCustomerId, "CustomerEntity__", "CustomerReturn_", JoinHint.None)
				toReturn.Add(CustomerReturnEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerReturn_", String.Empty, JoinHint.None)
			Case "WarehouseCollectionViaCustomerQuotation"
				toReturn.Add(Relations.CustomerQuotationEntityUsingStrCustomerId, "CustomerEntity__", "CustomerQuotation_", JoinHint.None)
				toReturn.Add(CustomerQuotationEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerQuotation_", String.Empty, JoinHint.None)
			Case "WarehouseCollectionViaCustomerDeliveryNote"
				toReturn.Add(Relations.CustomerDeliveryNoteEntityUsingStrCustomerId, "CustomerEntity__", "CustomerDeliveryNote_", JoinHint.None)
				toReturn.Add(CustomerDeliveryNoteEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "CustomerDeliveryNote_", String.Empty, JoinHint.None)
		End Select
        ' Holds zero relations for an unknown name, one for a direct field, or two for a via
        ' field.
        Return toReturn
    End Function

End Class
End Namespace
