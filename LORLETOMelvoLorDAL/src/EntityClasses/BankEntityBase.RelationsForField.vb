Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class BankEntityBase
		Inherits CommonEntityBase

		''' <summary>Will fixup the fact that the AlreadyFetched members are false after a xml deserialize, derived from EntityBase. It will set them to true if the collections contain items. </summary>
		Protected Overrides Sub PostReadXmlFixups()
			' Each flag is True only when its collection holds at least one item, so an empty
			' collection read from XML is not marked as fetched. Every collection must exist
			' before this runs, because reading Count on Nothing throws a NullReferenceException.
			' The flags don't depend on each other, so the order of these lines doesn't matter.
			_alreadyFetchedBankAccount = (_bankAccount.Count > 0)
			_alreadyFetchedCustomerReceiptVoucher = (_customerReceiptVoucher.Count > 0)
			_alreadyFetchedEmployeeReceiptVoucher = (_employeeReceiptVoucher.Count > 0)
			_alreadyFetchedMiscellaneousRevenue = (_miscellaneousRevenue.Count > 0)
			_alreadyFetchedPaymentVoucher = (_paymentVoucher.Count > 0)
			_alreadyFetchedReceiptVoucher = (_receiptVoucher.Count > 0)
			_alreadyFetchedVendorPaymentVoucher = (_vendorPaymentVoucher.Count > 0)
			_alreadyFetchedVendorReceiptVoucher = (_vendorReceiptVoucher.Count > 0)
			' The "Via" collections are reached through an intermediate entity, but the rule is
			' the same: the flag is True only when at least one item came back from XML.
			_alreadyFetchedAccountCollectionViaPaymentVoucher = (_accountCollectionViaPaymentVoucher.Count > 0)
			_alreadyFetchedAccountCollectionViaReceiptVoucher = (_accountCollectionViaReceiptVoucher.Count > 0)
			_alreadyFetchedAccountCollectionViaBankAccount = (_accountCollectionViaBankAccount.Count > 0)
			_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = (_accountChequeCollectionViaVendorPaymentVoucher.Count > 0)
			_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = (_bankAccountCollectionViaCustomerReceiptVoucher.Count > 0)
			_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = (_bankAccountCollectionViaMiscellaneousRevenue.Count > 0)
			_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = (_bankAccountCollectionViaVendorPaymentVoucher.Count > 0)
			_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = (_bankAccountCollectionViaVendorReceiptVoucher.Count > 0)
			_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = (_bankAccountCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = (_cashAccountCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = (_cashAccountCollectionViaMiscellaneousRevenue.Count > 0)
			_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = (_cashAccountCollectionViaVendorReceiptVoucher.Count > 0)
			_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = (_cashAccountCollectionViaCustomerReceiptVoucher.Count > 0)
			_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = (_cashAccountCollectionViaVendorPaymentVoucher.Count > 0)
			_alreadyFetchedCurrencyCollectionViaReceiptVoucher = (_currencyCollectionViaReceiptVoucher.Count > 0)
			_alreadyFetchedCurrencyCollectionViaPaymentVoucher = (_currencyCollectionViaPaymentVoucher.Count > 0)
			_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = (_currencyCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = (_currencyCollectionViaMiscellaneousRevenue.Count > 0)
			_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = (_currencyCollectionViaCustomerReceiptVoucher.Count > 0)
			_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = (_customerCollectionViaCustomerReceiptVoucher.Count > 0)
			_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = (_employeeCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = (_employeePurposeCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = (_paymentTypeCollectionViaVendorReceiptVoucher.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = (_paymentTypeCollectionViaVendorPaymentVoucher.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = (_paymentTypeCollectionViaMiscellaneousRevenue.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = (_paymentTypeCollectionViaCustomerReceiptVoucher.Count > 0)
			_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = (_paymentTypeCollectionViaEmployeeReceiptVoucher.Count > 0)
			_alreadyFetchedVendorCollectionViaVendorReceiptVoucher = (_vendorCollectionViaVendorReceiptVoucher.Count > 0)
			_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = (_vendorCollectionViaVendorPaymentVoucher.Count > 0)

		End Sub


		''' <summary> Gets the relations to other entities for the passed in fieldname which is a field of this entity. If the field isn't in this entity, nothing is prefetched (IDao's will throw an exception in that case),
		''' otherwise the relations which are needed to prefetch the related entity field. If a circular reference was detected for of the field, the property reference
		''' is prefixed with the string "Relations." Only the relations of the field's root type entity (in an inheritance hierarchy) to other entities are passed.
		''' So for example, if you have entity CustomerEntity which has an InheritsFrom relation to PersonEntity (so CustomerEntity extends PersonEntity), passing in "CustomerCode" for field name will result
		''' in relations from CustomerEntity to other entities, however for fieldname "Name", only the relations from PersonEntity to other entities are returned.
		''' If the fieldname is a related entity reference or the related entities' PK field, relations are still passed but only the relations
		''' for the leaf entities until the fieldname is reached.</summary>
		''' <param name="fieldName">Fieldname to get relations for. If the fieldname is a relating field (so, a referencing field) this method will return the relations for fetching the related
		''' entity referenced using this entity's field, and the relations for its subtypes (if any).</param>
		''' <remarks> Relations which are already specified in the EntityCollection are also not passed. For example, if the salesperson is set
		''' (so specified in the collection) no relations for the employee are returned, though they are valid.</remarks>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' The instance override only forwards to the shared method on BankEntityBase, so both
			' entry points return the same relations. The shared call is bound to this class, so a
			' subclass that wants other relations has to override this method too.
			Return BankEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary> Gets the relations to other entities for the passed in fieldname which is a field of this entity. If the field isn't in this entity, nothing is prefetched (IDao's will throw an exception in that case),
		''' otherwise the relations which are needed to prefetch the related entity field. If a circular reference was detected for of the field, the property reference
		''' is prefixed with the string "Relations." Only the relations of the field's root type entity (in an inheritance hierarchy) to other entities are passed.
		''' So for example, if you have entity CustomerEntity which has an InheritsFrom relation to PersonEntity (so CustomerEntity extends PersonEntity), passing in "CustomerCode" for field name will result
		''' in relations from CustomerEntity to other entities, however for fieldname "Name", only the relations from PersonEntity to other entities are returned.
		''' If the fieldname is a related entity reference or the related entities' PK field, relations are still passed but only the relations
		''' for the leaf entities until the fieldname is reached.</summary>
		''' <param name="fieldName">Fieldname to get relations for. If the fieldname is a relating field (so, a referencing field) this method will return the relations for fetching the related
		''' entity referenced using this entity's field, and the relations for its subtypes (if any).</param>
		''' <remarks> Relations which are already specified in the EntityCollection are also not passed. For example, if the salesperson is set
		''' (so specified in the collection) no relations for the employee are returned, though they are valid.</remarks>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' A new collection is built on every call, so a caller can add relations to the result
			' without changing what later callers get.
			Dim toReturn As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection = New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
			' The case labels must stay in step with the collections reset in PostReadXmlFixups.
			' Both list the same 37 related fields: 8 direct and 29 through an intermediate
			' entity. A new related collection needs a line in both places.
			Select Case fieldName
			  Case "BankAccount"
					' Direct relations are a single join on StrBankId and need no aliases, because
					' no entity appears twice in the join.
					toReturn.Add(Relations.BankAccountEntityUsingStrBankId)
			  Case "CustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrBankId)
			  Case "EmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrBankId)
			  Case "MiscellaneousRevenue"
					toReturn.Add(Relations.MiscellaneousRevenueEntityUsingStrBankId)
			  Case "PaymentVoucher"
					toReturn.Add(Relations.PaymentVoucherEntityUsingStrBankId)
			  Case "ReceiptVoucher"
					toReturn.Add(Relations.ReceiptVoucherEntityUsingStrBankId)
			  Case "VendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrBankId)
			  Case "VendorReceiptVoucher"
					toReturn.Add(Relations.VendorReceiptVoucherEntityUsingStrBankId)
			  Case "AccountCollectionViaPaymentVoucher"
					' Each indirect field needs two joins: from this bank to the intermediate
					' voucher or revenue entity, then on to the target. The start alias
					' "BankEntity__" and the intermediate alias (here "PaymentVoucher_") keep the
					' intermediate table apart from any other join to the same entity in the same
					' query. JoinHint.None leaves the choice of join type to the framework.
					toReturn.Add(Relations.PaymentVoucherEntityUsingStrBankId, "BankEntity__", "PaymentVoucher_", JoinHint.None)
					' The start alias of this second relation must equal the end alias of the
					' first one ("PaymentVoucher_"), or the two joins won't chain through the same
					' intermediate row. The target gets String.Empty as its alias, so filters and
					' sorts on the target's fields can use it without an alias.
					toReturn.Add(PaymentVoucherEntityBase.Relations.AccountEntityUsingStrAccountId, "PaymentVoucher_", String.Empty, JoinHint.None)
			  Case "AccountCollectionViaReceiptVoucher"
					toReturn.Add(Relations.ReceiptVoucherEntityUsingStrBankId, "BankEntity__", "ReceiptVoucher_", JoinHint.None)
					toReturn.Add(ReceiptVoucherEntityBase.Relations.AccountEntityUsingStrAccountId, "ReceiptVoucher_", String.Empty, JoinHint.None)
			  Case "AccountCollectionViaBankAccount"
					toReturn.Add(Relations.BankAccountEntityUsingStrBankId, "BankEntity__", "BankAccount_", JoinHint.None)
					toReturn.Add(BankAccountEntityBase.Relations.AccountEntityUsingStrAccountId, "BankAccount_", String.Empty, JoinHint.None)
			  Case "AccountChequeCollectionViaVendorPaymentVoucher"
					' This relation joins the vendor payment voucher to the cheque through
					' StrChequeId, not through an account id. The collection name alone does not
					' show which key links the two entities.
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrBankId, "BankEntity__", "VendorPaymentVoucher_", JoinHint.None)
					toReturn.Add(VendorPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
			  ' The same intermediate alias is used again in other cases, such as
			  ' "CustomerReceiptVoucher_" for the cash account, currency, customer and payment
			  ' type paths. No clash can arise, because only one case runs per call and each call
			  ' gets its own collection.
			  Case "BankAccountCollectionViaCustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrBankId, "BankEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			  Case "BankAccountCollectionViaMiscellaneousRevenue"
					toReturn.Add(Relations.MiscellaneousRevenueEntityUsingStrBankId, "BankEntity__", "MiscellaneousRevenue_", JoinHint.None)
					toReturn.Add(MiscellaneousRevenueEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
			  Case "BankAccountCollectionViaVendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrBankId, "BankEntity__", "VendorPaymentVoucher_", JoinHint.None)
					toReturn.Add(VendorPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
			  Case "BankAccountCollectionViaVendorReceiptVoucher"
					toReturn.Add(Relations.VendorReceiptVoucherEntityUsingStrBankId, "BankEntity__", "VendorReceiptVoucher_", JoinHint.None)
					toReturn.Add(VendorReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
			  Case "BankAccountCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrBankId, "BankEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
			  Case "CashAccountCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrBankId, "BankEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
			  Case "CashAccountCollectionViaMiscellaneousRevenue"
					toReturn.Add(Relations.MiscellaneousRevenueEntityUsingStrBankId, "BankEntity__", "MiscellaneousRevenue_", JoinHint.None)
					toReturn.Add(MiscellaneousRevenueEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
			  Case "CashAccountCollectionViaVendorReceiptVoucher"
					toReturn.Add(Relations.VendorReceiptVoucherEntityUsingStrBankId, "BankEntity__", "VendorReceiptVoucher_", JoinHint.None)
					toReturn.Add(VendorReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
			  Case "CashAccountCollectionViaCustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrBankId, "BankEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			  Case "CashAccountCollectionViaVendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrBankId, "BankEntity__", "VendorPaymentVoucher_", JoinHint.None)
					toReturn.Add(VendorPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
			  Case "CurrencyCollectionViaReceiptVoucher"
					toReturn.Add(Relations.ReceiptVoucherEntityUsingStrBankId, "BankEntity__", "ReceiptVoucher_", JoinHint.None)
					toReturn.Add(ReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "ReceiptVoucher_", String.Empty, JoinHint.None)
			  Case "CurrencyCollectionViaPaymentVoucher"
					toReturn.Add(Relations.PaymentVoucherEntityUsingStrBankId, "BankEntity__", "PaymentVoucher_", JoinHint.None)
					toReturn.Add(PaymentVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PaymentVoucher_", String.Empty, JoinHint.None)
			  Case "CurrencyCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrBankId, "BankEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
			  Case "CurrencyCollectionViaMiscellaneousRevenue"
					toReturn.Add(Relations.MiscellaneousRevenueEntityUsingStrBankId, "BankEntity__", "MiscellaneousRevenue_", JoinHint.None)
					toReturn.Add(MiscellaneousRevenueEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
			  Case "CurrencyCollectionViaCustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrBankId, "BankEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			  Case "CustomerCollectionViaCustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrBankId, "BankEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.CustomerEntityUsingStrCustomerId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			  Case "EmployeeCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrBankId, "BankEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
			  Case "EmployeePurposeCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrBankId, "BankEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.EmployeePurposeEntityUsingStrEmployeePurposeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
			  Case "PaymentTypeCollectionViaVendorReceiptVoucher"
					toReturn.Add(Relations.VendorReceiptVoucherEntityUsingStrBankId, "BankEntity__", "VendorReceiptVoucher_", JoinHint.None)
					' The payment type relation joins on IntPaymentTypeId, while the other
					' relations here join on the Str-prefixed keys.
					toReturn.Add(VendorReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
			  Case "PaymentTypeCollectionViaVendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrBankId, "BankEntity__", "VendorPaymentVoucher_", JoinHint.None)
					toReturn.Add(VendorPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
			  Case "PaymentTypeCollectionViaMiscellaneousRevenue"
					toReturn.Add(Relations.MiscellaneousRevenueEntityUsingStrBankId, "BankEntity__", "MiscellaneousRevenue_", JoinHint.None)
					toReturn.Add(MiscellaneousRevenueEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "MiscellaneousRevenue_", String.Empty, JoinHint.None)
			  Case "PaymentTypeCollectionViaCustomerReceiptVoucher"
					toReturn.Add(Relations.CustomerReceiptVoucherEntityUsingStrBankId, "BankEntity__", "CustomerReceiptVoucher_", JoinHint.None)
					toReturn.Add(CustomerReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "CustomerReceiptVoucher_", String.Empty, JoinHint.None)
			  Case "PaymentTypeCollectionViaEmployeeReceiptVoucher"
					toReturn.Add(Relations.EmployeeReceiptVoucherEntityUsingStrBankId, "BankEntity__", "EmployeeReceiptVoucher_", JoinHint.None)
					toReturn.Add(EmployeeReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "EmployeeReceiptVoucher_", String.Empty, JoinHint.None)
			  Case "VendorCollectionViaVendorReceiptVoucher"
					toReturn.Add(Relations.VendorReceiptVoucherEntityUsingStrBankId, "BankEntity__", "VendorReceiptVoucher_", JoinHint.None)
					toReturn.Add(VendorReceiptVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)
			  Case "VendorCollectionViaVendorPaymentVoucher"
					toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrBankId, "BankEntity__", "VendorPaymentVoucher_", JoinHint.None)
					toReturn.Add(VendorPaymentVoucherEntityBase.Relations.VendorEntityUsingStrVendorId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)
			End Select
			' A name that matches no case, including Nothing or an empty string, returns an empty
			' collection rather than Nothing, so callers get no relations and no exception from
			' this method.
			Return toReturn
		End Function


	End Class
End Namespace
