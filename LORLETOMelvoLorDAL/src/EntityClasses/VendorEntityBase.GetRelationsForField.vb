' Restores per-relation "already fetched" flags after XML deserialization, and maps a
' related-field name to the relations that join a vendor to the entities behind that field.
' PostReadXmlFixups runs once deserialization has filled the related collections and references,
' and derives each flag from what actually arrived. GetRelationsForFieldOfType is the instance
' entry point and delegates to the shared GetRelationsForField, so both give the same answer for
' the same name. That builder returns one relation for a direct field and two aliased relations
' through an intermediate entity for each "CollectionVia" field. An unrecognized name yields an
' empty collection.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
Partial Public MustInherit Class VendorEntityBase
	Inherits CommonEntityBase

#Region "Class Member Declarations"
#End Region

	''' <summary> Re-establishes the state of related entities during the XmlSerialization process after deserialization.</summary>	
	Protected Overrides Sub PostReadXmlFixups()

		' Each flag is True only when the matching deserialized collection holds at least one
		' element. For example, XML carrying three Asset elements gives Count 3 and sets the flag
		' True, while none gives Count 0 and leaves it False. An empty collection therefore looks
		' the same as one that was never loaded. Every collection field must already be
		' non-Nothing here, because Count is read with no null check.
		_alreadyFetchedAsset = (Me._asset.Count > 0)
		_alreadyFetchedAssetPurchase = (Me._assetPurchase.Count > 0)
		_alreadyFetchedPurchase = (Me._purchase.Count > 0)
		_alreadyFetchedPurchaseCost = (Me._purchaseCost.Count > 0)
		_alreadyFetchedPurchaseOrder = (Me._purchaseOrder.Count > 0)
		_alreadyFetchedPurchaseReturn = (Me._purchaseReturn.Count > 0)
		_alreadyFetchedRequestForProposal = (Me._requestForProposal.Count > 0)
		_alreadyFetchedServicePurchase = (Me._servicePurchase.Count > 0)
		_alreadyFetchedVendorCreditMemo = (Me._vendorCreditMemo.Count > 0)
		_alreadyFetchedVendorDebitMemo = (Me._vendorDebitMemo.Count > 0)
		_alreadyFetchedVendorPaymentVoucher = (Me._vendorPaymentVoucher.Count > 0)
		_alreadyFetchedVendorReceiptVoucher = (Me._vendorReceiptVoucher.Count > 0)

		' The collections reached through an intermediate entity follow the same Count > 0 rule as
		' the direct ones above. Each such flag depends only on its own collection, not on whether
		' the intermediate collection (for example _asset for the ...ViaAsset sets) was filled.
		_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = (Me._accountChequeCollectionViaVendorPaymentVoucher.Count > 0)
		_alreadyFetchedAssetStatusCollectionViaAsset = (Me._assetStatusCollectionViaAsset.Count > 0)
		_alreadyFetchedAssetTypeCollectionViaAsset = (Me._assetTypeCollectionViaAsset.Count > 0)
		_alreadyFetchedBankCollectionViaVendorReceiptVoucher = (Me._bankCollectionViaVendorReceiptVoucher.Count > 0)
		_alreadyFetchedBankCollectionViaVendorPaymentVoucher = (Me._bankCollectionViaVendorPaymentVoucher.Count > 0)
		_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = (Me._bankAccountCollectionViaVendorPaymentVoucher.Count > 0)
		_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = (Me._bankAccountCollectionViaVendorReceiptVoucher.Count > 0)
		_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = (Me._cashAccountCollectionViaVendorReceiptVoucher.Count > 0)
		_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = (Me._cashAccountCollectionViaVendorPaymentVoucher.Count > 0)
		_alreadyFetchedCreditMemoPurposeCollectionViaVendorCreditMemo = (Me._creditMemoPurposeCollectionViaVendorCreditMemo.Count > 0)
		_alreadyFetchedCurrencyCollectionViaPurchaseReturn = (Me._currencyCollectionViaPurchaseReturn.Count > 0)
		_alreadyFetchedCurrencyCollectionViaServicePurchase = (Me._currencyCollectionViaServicePurchase.Count > 0)
		_alreadyFetchedCurrencyCollectionViaPurchase = (Me._currencyCollectionViaPurchase.Count > 0)
		_alreadyFetchedCurrencyCollectionViaPurchaseCost = (Me._currencyCollectionViaPurchaseCost.Count > 0)
		_alreadyFetchedCurrencyCollectionViaAssetPurchase = (Me._currencyCollectionViaAssetPurchase.Count > 0)
		_alreadyFetchedCurrencyCollectionViaPurchaseOrder = (Me._currencyCollectionViaPurchaseOrder.Count > 0)
		_alreadyFetchedDebitMemoPurposeCollectionViaVendorDebitMemo = (Me._debitMemoPurposeCollectionViaVendorDebitMemo.Count > 0)
		_alreadyFetchedLocationCollectionViaAsset = (Me._locationCollectionViaAsset.Count > 0)
		_alreadyFetchedManufacturerCollectionViaAsset = (Me._manufacturerCollectionViaAsset.Count > 0)
		_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = (Me._paymentTypeCollectionViaVendorReceiptVoucher.Count > 0)
		_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = (Me._paymentTypeCollectionViaVendorPaymentVoucher.Count > 0)
		_alreadyFetchedPurchaseCollectionViaPurchaseCost = (Me._purchaseCollectionViaPurchaseCost.Count > 0)
		_alreadyFetchedPurchaseCostTypeCollectionViaPurchaseCost = (Me._purchaseCostTypeCollectionViaPurchaseCost.Count > 0)
		_alreadyFetchedWarehouseCollectionViaPurchaseOrder = (Me._warehouseCollectionViaPurchaseOrder.Count > 0)
		_alreadyFetchedWarehouseCollectionViaPurchaseReturn = (Me._warehouseCollectionViaPurchaseReturn.Count > 0)
		_alreadyFetchedWarehouseCollectionViaPurchase = (Me._warehouseCollectionViaPurchase.Count > 0)
		_alreadyFetchedWarehouseCollectionViaAssetPurchase = (Me._warehouseCollectionViaAssetPurchase.Count > 0)

		' Single related entities are held as references, not collections, so Nothing versus
		' non-Nothing decides the flag in place of a Count test.
		_alreadyFetchedAccount = (Me._account IsNot Nothing)
		_alreadyFetchedCurrency = (Me._currency IsNot Nothing)

	End Sub


#Region "Custom Relation objects"
#End Region

	''' <summary> Gets the RelationCollection for this entity, for the relation defined by the field with the name you fill in</summary>	
	Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection

		' Forwards to the shared builder so that instance and shared callers get identical
		' relations. Each call receives a newly built collection.
		Return VendorEntityBase.GetRelationsForField(fieldName)

	End Function

	''' <summary> Gets the RelationCollection for this entity, for the relation defined by the field with the name you fill in</summary>	
	Public Shared Function GetRelationsForField(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection

		' A fresh RelationCollection is built on every call, so a caller that adds to or changes
		' the result cannot affect what later calls return.
		Dim toReturn As New SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection()
		' The name must equal one of the literal Case strings. There is no Case Else, so an
		' unknown name, or Nothing, matches no branch and the empty collection falls through to
		' the return.
		Select Case fieldName

			Case "Account"
				' Unqualified Relations here refers to this entity's own relation set. The
				' first-hop relations in the multi-hop cases use the same set, while each second
				' hop uses the intermediate entity's Relations.
				toReturn.Add(Relations.AccountEntityUsingStrAccountId)
			Case "Currency"
				toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
			Case "Asset"
				' Direct one-to-many fields add a single relation keyed on StrVendorId with no
				' aliases. This is the same relation that the matching "Via" cases below use as
				' their first hop.
				toReturn.Add(Relations.AssetEntityUsingStrVendorId)
			Case "AssetPurchase"
				toReturn.Add(Relations.AssetPurchaseEntityUsingStrVendorId)
			Case "Purchase"
				toReturn.Add(Relations.PurchaseEntityUsingStrVendorId)
			Case "PurchaseCost"
				toReturn.Add(Relations.PurchaseCostEntityUsingStrVendorId)
			Case "PurchaseOrder"
				toReturn.Add(Relations.PurchaseOrderEntityUsingStrVendorId)
			Case "PurchaseReturn"
				toReturn.Add(Relations.PurchaseReturnEntityUsingStrVendorId)
			Case "RequestForProposal"
				toReturn.Add(Relations.RequestForProposalEntityUsingStrVendorId)
			Case "ServicePurchase"
				toReturn.Add(Relations.ServicePurchaseEntityUsingStrVendorId)
			Case "VendorCreditMemo"
				toReturn.Add(Relations.VendorCreditMemoEntityUsingStrVendorId)
			Case "VendorDebitMemo"
				toReturn.Add(Relations.VendorDebitMemoEntityUsingStrVendorId)
			Case "VendorPaymentVoucher"
				toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrVendorId)
			Case "VendorReceiptVoucher"
				toReturn.Add(Relations.VendorReceiptVoucherEntityUsingStrVendorId)
			Case "AccountChequeCollectionViaVendorPaymentVoucher"
				' Two-hop pattern. The first relation gives the vendor the alias "VendorEntity__"
				' and the intermediate entity the alias "VendorPaymentVoucher_". The second
				' relation starts from that same intermediate alias and passes String.Empty for
				' the target, leaving the target entity unaliased. The intermediate alias must be
				' spelled identically in both Add calls, or the two joins will not link. Traced
				' for this name, the result holds 2 relations: Vendor to VendorPaymentVoucher to
				' AccountCheque.
				toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrVendorId, "VendorEntity__", "VendorPaymentVoucher_", JoinHint.None)
				toReturn.Add(VendorPaymentVoucherEntityBase.Relations.AccountChequeEntityUsingStrChequeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

			Case "AssetStatusCollectionViaAsset"
				' Asset is the intermediate for four targets (AssetStatus, AssetType, Location and
				' Manufacturer). All four cases reuse the alias "Asset_" and the same first hop,
				' and differ only in the second relation.
				toReturn.Add(Relations.AssetEntityUsingStrVendorId, "VendorEntity__", "Asset_", JoinHint.None)
				toReturn.Add(AssetEntityBase.Relations.AssetStatusEntityUsingIntAssetStatusId, "Asset_", String.Empty, JoinHint.None)

			Case "AssetTypeCollectionViaAsset"
				toReturn.Add(Relations.AssetEntityUsingStrVendorId, "VendorEntity__", "Asset_", JoinHint.None)
				toReturn.Add(AssetEntityBase.Relations.AssetTypeEntityUsingStrAssetTypeId, "Asset_", String.Empty, JoinHint.None)

			Case "BankCollectionViaVendorReceiptVoucher"
				' The receipt-voucher and payment-voucher variants of Bank, BankAccount,
				' CashAccount and PaymentType differ only in their intermediate relation and
				' alias. Choosing the wrong case name therefore joins through the other voucher
				' table.
				toReturn.Add(Relations.VendorReceiptVoucherEntityUsingStrVendorId, "VendorEntity__", "VendorReceiptVoucher_", JoinHint.None)
				toReturn.Add(VendorReceiptVoucherEntityBase.Relations.BankEntityUsingStrBankId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

			Case "BankCollectionViaVendorPaymentVoucher"
				toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrVendorId, "VendorEntity__", "VendorPaymentVoucher_", JoinHint.None)
				toReturn.Add(VendorPaymentVoucherEntityBase.Relations.BankEntityUsingStrBankId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

			Case "BankAccountCollectionViaVendorPaymentVoucher"
				toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrVendorId, "VendorEntity__", "VendorPaymentVoucher_", JoinHint.None)
				toReturn.Add(VendorPaymentVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

			Case "BankAccountCollectionViaVendorReceiptVoucher"
				toReturn.Add(Relations.VendorReceiptVoucherEntityUsingStrVendorId, "VendorEntity__", "VendorReceiptVoucher_", JoinHint.None)
				toReturn.Add(VendorReceiptVoucherEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

			Case "CashAccountCollectionViaVendorReceiptVoucher"
				toReturn.Add(Relations.VendorReceiptVoucherEntityUsingStrVendorId, "VendorEntity__", "VendorReceiptVoucher_", JoinHint.None)
				toReturn.Add(VendorReceiptVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

			Case "CashAccountCollectionViaVendorPaymentVoucher"
				toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrVendorId, "VendorEntity__", "VendorPaymentVoucher_", JoinHint.None)
				toReturn.Add(VendorPaymentVoucherEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

			Case "CreditMemoPurposeCollectionViaVendorCreditMemo"
				toReturn.Add(Relations.VendorCreditMemoEntityUsingStrVendorId, "VendorEntity__", "VendorCreditMemo_", JoinHint.None)
				toReturn.Add(VendorCreditMemoEntityBase.Relations.CreditMemoPurposeEntityUsingStrCreditMemoPurposeId, "VendorCreditMemo_", String.Empty, JoinHint.None)

			Case "CurrencyCollectionViaPurchaseReturn"
				' Currency can be reached through six different intermediates, each with its own
				' case. The same target entity comes back through a different join path depending
				' on which name is passed. This differs from the direct "Currency" case, which
				' adds one relation and no aliases.
				toReturn.Add(Relations.PurchaseReturnEntityUsingStrVendorId, "VendorEntity__", "PurchaseReturn_", JoinHint.None)
				toReturn.Add(PurchaseReturnEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseReturn_", String.Empty, JoinHint.None)

			Case "CurrencyCollectionViaServicePurchase"
				toReturn.Add(Relations.ServicePurchaseEntityUsingStrVendorId, "VendorEntity__", "ServicePurchase_", JoinHint.None)
				toReturn.Add(ServicePurchaseEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "ServicePurchase_", String.Empty, JoinHint.None)

			Case "CurrencyCollectionViaPurchase"
				toReturn.Add(Relations.PurchaseEntityUsingStrVendorId, "VendorEntity__", "Purchase_", JoinHint.None)
				toReturn.Add(PurchaseEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "Purchase_", String.Empty, JoinHint.None)

			Case "CurrencyCollectionViaPurchaseCost"
				toReturn.Add(Relations.PurchaseCostEntityUsingStrVendorId, "VendorEntity__", "PurchaseCost_", JoinHint.None)
				toReturn.Add(PurchaseCostEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseCost_", String.Empty, JoinHint.None)

			Case "CurrencyCollectionViaAssetPurchase"
				toReturn.Add(Relations.AssetPurchaseEntityUsingStrVendorId, "VendorEntity__", "AssetPurchase_", JoinHint.None)
				toReturn.Add(AssetPurchaseEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "AssetPurchase_", String.Empty, JoinHint.None)

			Case "CurrencyCollectionViaPurchaseOrder"
				toReturn.Add(Relations.PurchaseOrderEntityUsingStrVendorId, "VendorEntity__", "PurchaseOrder_", JoinHint.None)
				toReturn.Add(PurchaseOrderEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseOrder_", String.Empty, JoinHint.None)

			Case "DebitMemoPurposeCollectionViaVendorDebitMemo"
				' The debit-memo and credit-memo cases mirror each other. Each joins through its
				' own memo entity and alias to a separate purpose entity.
				toReturn.Add(Relations.VendorDebitMemoEntityUsingStrVendorId, "VendorEntity__", "VendorDebitMemo_", JoinHint.None)
				toReturn.Add(VendorDebitMemoEntityBase.Relations.DebitMemoPurposeEntityUsingStrDebitMemoPurposeId, "VendorDebitMemo_", String.Empty, JoinHint.None)

			Case "LocationCollectionViaAsset"
				toReturn.Add(Relations.AssetEntityUsingStrVendorId, "VendorEntity__", "Asset_", JoinHint.None)
				toReturn.Add(AssetEntityBase.Relations.LocationEntityUsingStrLocationId, "Asset_", String.Empty, JoinHint.None)

			Case "ManufacturerCollectionViaAsset"
				toReturn.Add(Relations.AssetEntityUsingStrVendorId, "VendorEntity__", "Asset_", JoinHint.None)
				toReturn.Add(AssetEntityBase.Relations.ManufacturerEntityUsingStrManufacturerId, "Asset_", String.Empty, JoinHint.None)

			Case "PaymentTypeCollectionViaVendorReceiptVoucher"
				toReturn.Add(Relations.VendorReceiptVoucherEntityUsingStrVendorId, "VendorEntity__", "VendorReceiptVoucher_", JoinHint.None)
				toReturn.Add(VendorReceiptVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

			Case "PaymentTypeCollectionViaVendorPaymentVoucher"
				toReturn.Add(Relations.VendorPaymentVoucherEntityUsingStrVendorId, "VendorEntity__", "VendorPaymentVoucher_", JoinHint.None)
				toReturn.Add(VendorPaymentVoucherEntityBase.Relations.PaymentTypeEntityUsingIntPaymentTypeId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

			Case "PurchaseCollectionViaPurchaseCost"
				' Purchase is reachable both directly (the one-hop "Purchase" case) and through
				' PurchaseCost here. This two-relation path is separate from the one-hop one and
				' carries the "PurchaseCost_" alias.
				toReturn.Add(Relations.PurchaseCostEntityUsingStrVendorId, "VendorEntity__", "PurchaseCost_", JoinHint.None)
				toReturn.Add(PurchaseCostEntityBase.Relations.PurchaseEntityUsingStrPurchaseId, "PurchaseCost_", String.Empty, JoinHint.None)

			Case "PurchaseCostTypeCollectionViaPurchaseCost"
				toReturn.Add(Relations.PurchaseCostEntityUsingStrVendorId, "VendorEntity__", "PurchaseCost_", JoinHint.None)
				toReturn.Add(PurchaseCostEntityBase.Relations.PurchaseCostTypeEntityUsingStrPurchaseCostTypeId, "PurchaseCost_", String.Empty, JoinHint.None)

			Case "WarehouseCollectionViaPurchaseOrder"
				' Warehouse has four intermediates: PurchaseOrder, PurchaseReturn, Purchase and
				' AssetPurchase. Each case pairs that intermediate's vendor relation with its own
				' warehouse relation under a matching alias.
				toReturn.Add(Relations.PurchaseOrderEntityUsingStrVendorId, "VendorEntity__", "PurchaseOrder_", JoinHint.None)
				toReturn.Add(PurchaseOrderEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "PurchaseOrder_", String.Empty, JoinHint.None)

			Case "WarehouseCollectionViaPurchaseReturn"
				toReturn.Add(Relations.PurchaseReturnEntityUsingStrVendorId, "VendorEntity__", "PurchaseReturn_", JoinHint.None)
				toReturn.Add(PurchaseReturnEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "PurchaseReturn_", String.Empty, JoinHint.None)

			Case "WarehouseCollectionViaPurchase"
				toReturn.Add(Relations.PurchaseEntityUsingStrVendorId, "VendorEntity__", "Purchase_", JoinHint.None)
				toReturn.Add(PurchaseEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "Purchase_", String.Empty, JoinHint.None)

			Case "WarehouseCollectionViaAssetPurchase"
				toReturn.Add(Relations.AssetPurchaseEntityUsingStrVendorId, "VendorEntity__", "AssetPurchase_", JoinHint.None)
				toReturn.Add(AssetPurchaseEntityBase.Relations.WarehouseEntityUsingStrWarehouseId, "AssetPurchase_", String.Empty, JoinHint.None)

		End Select
		' Never returns Nothing. Depending on the name, it returns a collection with 0, 1 or 2
		' relations.
		Return toReturn
	End Function

End Class
End Namespace
