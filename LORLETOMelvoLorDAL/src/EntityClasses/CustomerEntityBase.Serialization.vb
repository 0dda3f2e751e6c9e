' Writes a Customer entity's state into a SerializationInfo so that runtime serialization can
' rebuild it. GetObjectData walks each related collection, then the single related Account entity,
' in the same pattern. It stores the related object under a key equal to its field name, then the
' fetch-control flags under keys built from the same name. When the entity is marked for deletion,
' each related object is written as Nothing, but its flags are still written, so the stream holds
' the same set of keys either way. The base class's GetObjectData runs last and adds its own
' members to the same SerializationInfo.
Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the Customer entity. It holds the related collections and the related Account entity of a Customer,
	''' together with the flags that control fetching them.
	''' </summary>
	Public MustInherit Partial Class CustomerEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
#End Region


#Region "ISerializable Members"

		''' <summary> Adds the members of the entity to the passed in SerializationInfo instance.</summary>
		''' <exclude/>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' toSerialize holds the one single-valued relation (the Account entity), and
			' collectionToSerialize holds each many-valued relation in turn; both are reused for
			' every block rather than declared once per relation.
			Dim toSerialize As IEntity
			Dim collectionToSerialize As IEntityCollection = Nothing
			' Both holders start at Nothing, so when MarkedForDeletion is True the value written
			' for a relation is an explicit Nothing rather than whatever the holder last pointed
			' at.
			toSerialize = Nothing
			collectionToSerialize = Nothing
			' MarkedForDeletion gates only the related object, never the flags: for a deleted
			' customer the key "_customerAssetSale" is still added, with a Nothing value, so a
			' reader that looks it up by name finds the entry and gets Nothing instead of a
			' missing-name SerializationException.
			If Not Me.MarkedForDeletion Then
				' The collection reference itself is added, so the formatter serializes the
				' collection and the entities it contains as part of this object graph; a field
				' that is Nothing is simply written as Nothing.
				collectionToSerialize = Me._customerAssetSale
			End If
			' Each key is the field name with its leading underscore; SerializationInfo throws if
			' AddValue is called twice with the same name, so every key in this method, and in the
			' base call at the end, has to stay unique.
			info.AddValue("_customerAssetSale", collectionToSerialize)
			' The _alwaysFetch flag is written for every relation whatever the deletion state, so
			' the fetch setting survives a round trip even when the collection itself is dropped.
			info.AddValue("_alwaysFetchCustomerAssetSale", _alwaysFetchCustomerAssetSale)
			' The _alreadyFetched flag is copied as it stands, not recomputed from what was
			' written. Example: a deleted customer whose asset-sale flag field is True writes
			' "_customerAssetSale" as Nothing and "_alreadyFetchedCustomerAssetSale" as True.
			info.AddValue("_alreadyFetchedCustomerAssetSale", _alreadyFetchedCustomerAssetSale)

			' Resetting the shared holder before each block is what keeps blocks independent:
			' without it, a customer marked for deletion would skip the assignment below and store
			' the asset-sale collection under "_customerCreditMemo".
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._customerCreditMemo
			End If
			info.AddValue("_customerCreditMemo", collectionToSerialize)
			info.AddValue("_alwaysFetchCustomerCreditMemo", _alwaysFetchCustomerCreditMemo)
			info.AddValue("_alreadyFetchedCustomerCreditMemo", _alreadyFetchedCustomerCreditMemo)

			' Same three-entry pattern: reset, gate on MarkedForDeletion, then the collection and
			' its two flags.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._customerDebitMemo
			End If
			info.AddValue("_customerDebitMemo", collectionToSerialize)
			info.AddValue("_alwaysFetchCustomerDebitMemo", _alwaysFetchCustomerDebitMemo)
			info.AddValue("_alreadyFetchedCustomerDebitMemo", _alreadyFetchedCustomerDebitMemo)

			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._customerDeliveryNote
			End If
			info.AddValue("_customerDeliveryNote", collectionToSerialize)
			info.AddValue("_alwaysFetchCustomerDeliveryNote", _alwaysFetchCustomerDeliveryNote)
			info.AddValue("_alreadyFetchedCustomerDeliveryNote", _alreadyFetchedCustomerDeliveryNote)

			' The key strings here are literal copies of the field names; renaming a field means
			' changing its three keys in step with whatever reads them back by name.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._customerPaymentVoucher
			End If
			info.AddValue("_customerPaymentVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchCustomerPaymentVoucher", _alwaysFetchCustomerPaymentVoucher)
			info.AddValue("_alreadyFetchedCustomerPaymentVoucher", _alreadyFetchedCustomerPaymentVoucher)

			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._customerQuotation
			End If
			info.AddValue("_customerQuotation", collectionToSerialize)
			info.AddValue("_alwaysFetchCustomerQuotation", _alwaysFetchCustomerQuotation)
			info.AddValue("_alreadyFetchedCustomerQuotation", _alreadyFetchedCustomerQuotation)

			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._customerReceiptVoucher
			End If
			info.AddValue("_customerReceiptVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchCustomerReceiptVoucher", _alwaysFetchCustomerReceiptVoucher)
			info.AddValue("_alreadyFetchedCustomerReceiptVoucher", _alreadyFetchedCustomerReceiptVoucher)

			' The reset, gate and three AddValue calls repeat unchanged for each relation; only
			' the field and key names differ.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._customerReturn
			End If
			info.AddValue("_customerReturn", collectionToSerialize)
			info.AddValue("_alwaysFetchCustomerReturn", _alwaysFetchCustomerReturn)
			info.AddValue("_alreadyFetchedCustomerReturn", _alreadyFetchedCustomerReturn)

			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._customerSale
			End If
			info.AddValue("_customerSale", collectionToSerialize)
			info.AddValue("_alwaysFetchCustomerSale", _alwaysFetchCustomerSale)
			info.AddValue("_alreadyFetchedCustomerSale", _alreadyFetchedCustomerSale)

			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._customerServiceSale
			End If
			info.AddValue("_customerServiceSale", collectionToSerialize)
			info.AddValue("_alwaysFetchCustomerServiceSale", _alwaysFetchCustomerServiceSale)
			info.AddValue("_alreadyFetchedCustomerServiceSale", _alreadyFetchedCustomerServiceSale)

			' _pos follows the same pattern even though its name has no Customer prefix; its keys
			' are still derived directly from the field name.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._pos
			End If
			info.AddValue("_pos", collectionToSerialize)
			info.AddValue("_alwaysFetchPos", _alwaysFetchPos)
			info.AddValue("_alreadyFetchedPos", _alreadyFetchedPos)

			' From here 27 more collections follow with the identical reset, gate and three
			' AddValue calls. Together with the 11 above, that makes 38 collections and 114
			' entries, and the Account block adds 4 more, for 118 entries before the base class
			' adds its own.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._accountChequeCollectionViaCustomerPaymentVoucher
			End If
			info.AddValue("_accountChequeCollectionViaCustomerPaymentVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher", _alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher)
			info.AddValue("_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher", _alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher)
			' Blocks in this stretch have no blank line between them but behave exactly like the
			' earlier ones; the reset to Nothing on each block's first line is still what stops a
			' deleted customer's previous collection from leaking into this key.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._bankCollectionViaCustomerReceiptVoucher
			End If
			info.AddValue("_bankCollectionViaCustomerReceiptVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchBankCollectionViaCustomerReceiptVoucher", _alwaysFetchBankCollectionViaCustomerReceiptVoucher)
			info.AddValue("_alreadyFetchedBankCollectionViaCustomerReceiptVoucher", _alreadyFetchedBankCollectionViaCustomerReceiptVoucher)
			' The two bank-account collections differ only in their trailing name part, so their
			' keys are distinct and AddValue accepts both.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._bankAccountCollectionViaCustomerReceiptVoucher
			End If
			info.AddValue("_bankAccountCollectionViaCustomerReceiptVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher", _alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher", _alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher)
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._bankAccountCollectionViaCustomerPaymentVoucher
			End If
			info.AddValue("_bankAccountCollectionViaCustomerPaymentVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher", _alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher", _alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher)
			' The five cash-account collections share a prefix and differ only in the trailing
			' name part; adding or removing one of them means adding or removing all three of its
			' entries together.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._cashAccountCollectionViaCustomerAssetSale
			End If
			info.AddValue("_cashAccountCollectionViaCustomerAssetSale", collectionToSerialize)
			info.AddValue("_alwaysFetchCashAccountCollectionViaCustomerAssetSale", _alwaysFetchCashAccountCollectionViaCustomerAssetSale)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaCustomerAssetSale", _alreadyFetchedCashAccountCollectionViaCustomerAssetSale)
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._cashAccountCollectionViaCustomerServiceSale
			End If
			info.AddValue("_cashAccountCollectionViaCustomerServiceSale", collectionToSerialize)
			info.AddValue("_alwaysFetchCashAccountCollectionViaCustomerServiceSale", _alwaysFetchCashAccountCollectionViaCustomerServiceSale)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaCustomerServiceSale", _alreadyFetchedCashAccountCollectionViaCustomerServiceSale)
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._cashAccountCollectionViaCustomerReceiptVoucher
			End If
			info.AddValue("_cashAccountCollectionViaCustomerReceiptVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher", _alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher", _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher)
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._cashAccountCollectionViaCustomerSale
			End If
			info.AddValue("_cashAccountCollectionViaCustomerSale", collectionToSerialize)
			info.AddValue("_alwaysFetchCashAccountCollectionViaCustomerSale", _alwaysFetchCashAccountCollectionViaCustomerSale)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaCustomerSale", _alreadyFetchedCashAccountCollectionViaCustomerSale)
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._cashAccountCollectionViaCustomerPaymentVoucher
			End If
			info.AddValue("_cashAccountCollectionViaCustomerPaymentVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher", _alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher", _alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher)
			' Credit-memo-purpose entries use the same gate; a deleted customer writes Nothing
			' here but keeps both flags.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._creditMemoPurposeCollectionViaCustomerCreditMemo
			End If
			info.AddValue("_creditMemoPurposeCollectionViaCustomerCreditMemo", collectionToSerialize)
			info.AddValue("_alwaysFetchCreditMemoPurposeCollectionViaCustomerCreditMemo", _alwaysFetchCreditMemoPurposeCollectionViaCustomerCreditMemo)
			info.AddValue("_alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo", _alreadyFetchedCreditMemoPurposeCollectionViaCustomerCreditMemo)
			' The four currency collections repeat the pattern; each key pairs the shared prefix
			' with a distinct suffix, which keeps the names unique within this SerializationInfo.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._currencyCollectionViaCustomerReceiptVoucher
			End If
			info.AddValue("_currencyCollectionViaCustomerReceiptVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher", _alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher", _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher)
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._currencyCollectionViaCustomerCreditMemo
			End If
			info.AddValue("_currencyCollectionViaCustomerCreditMemo", collectionToSerialize)
			info.AddValue("_alwaysFetchCurrencyCollectionViaCustomerCreditMemo", _alwaysFetchCurrencyCollectionViaCustomerCreditMemo)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaCustomerCreditMemo", _alreadyFetchedCurrencyCollectionViaCustomerCreditMemo)
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._currencyCollectionViaCustomerDebitMemo
			End If
			info.AddValue("_currencyCollectionViaCustomerDebitMemo", collectionToSerialize)
			info.AddValue("_alwaysFetchCurrencyCollectionViaCustomerDebitMemo", _alwaysFetchCurrencyCollectionViaCustomerDebitMemo)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaCustomerDebitMemo", _alreadyFetchedCurrencyCollectionViaCustomerDebitMemo)
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._currencyCollectionViaCustomerPaymentVoucher
			End If
			info.AddValue("_currencyCollectionViaCustomerPaymentVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher", _alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher", _alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher)
			' The debit-memo-purpose block mirrors the credit-memo-purpose one above.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._debitMemoPurposeCollectionViaCustomerDebitMemo
			End If
			info.AddValue("_debitMemoPurposeCollectionViaCustomerDebitMemo", collectionToSerialize)
			info.AddValue("_alwaysFetchDebitMemoPurposeCollectionViaCustomerDebitMemo", _alwaysFetchDebitMemoPurposeCollectionViaCustomerDebitMemo)
			info.AddValue("_alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo", _alreadyFetchedDebitMemoPurposeCollectionViaCustomerDebitMemo)
			' The four employee collections follow; like every block, each writes exactly three
			' entries whether or not the entity is marked for deletion.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeCollectionViaCustomerSale
			End If
			info.AddValue("_employeeCollectionViaCustomerSale", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeCollectionViaCustomerSale", _alwaysFetchEmployeeCollectionViaCustomerSale)
			info.AddValue("_alreadyFetchedEmployeeCollectionViaCustomerSale", _alreadyFetchedEmployeeCollectionViaCustomerSale)
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeCollectionViaCustomerServiceSale
			End If
			info.AddValue("_employeeCollectionViaCustomerServiceSale", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeCollectionViaCustomerServiceSale", _alwaysFetchEmployeeCollectionViaCustomerServiceSale)
			info.AddValue("_alreadyFetchedEmployeeCollectionViaCustomerServiceSale", _alreadyFetchedEmployeeCollectionViaCustomerServiceSale)
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeCollectionViaCustomerQuotation
			End If
			info.AddValue("_employeeCollectionViaCustomerQuotation", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeCollectionViaCustomerQuotation", _alwaysFetchEmployeeCollectionViaCustomerQuotation)
			info.AddValue("_alreadyFetchedEmployeeCollectionViaCustomerQuotation", _alreadyFetchedEmployeeCollectionViaCustomerQuotation)
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeCollectionViaCustomerAssetSale
			End If
			info.AddValue("_employeeCollectionViaCustomerAssetSale", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeCollectionViaCustomerAssetSale", _alwaysFetchEmployeeCollectionViaCustomerAssetSale)
			info.AddValue("_alreadyFetchedEmployeeCollectionViaCustomerAssetSale", _alreadyFetchedEmployeeCollectionViaCustomerAssetSale)
			' The two payment-type collections are written with the same reset and gate as the
			' others.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._paymentTypeCollectionViaCustomerReceiptVoucher
			End If
			info.AddValue("_paymentTypeCollectionViaCustomerReceiptVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher", _alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher)
			info.AddValue("_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher", _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher)
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._paymentTypeCollectionViaCustomerPaymentVoucher
			End If
			info.AddValue("_paymentTypeCollectionViaCustomerPaymentVoucher", collectionToSerialize)
			info.AddValue("_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher", _alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher)
			info.AddValue("_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher", _alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher)
			' The six warehouse collections close the collection section; each still resets the
			' holder first, so a deleted customer writes Nothing for every one of them.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._warehouseCollectionViaCustomerAssetSale
			End If
			info.AddValue("_warehouseCollectionViaCustomerAssetSale", collectionToSerialize)
			info.AddValue("_alwaysFetchWarehouseCollectionViaCustomerAssetSale", _alwaysFetchWarehouseCollectionViaCustomerAssetSale)
			info.AddValue("_alreadyFetchedWarehouseCollectionViaCustomerAssetSale", _alreadyFetchedWarehouseCollectionViaCustomerAssetSale)
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._warehouseCollectionViaPos
			End If
			info.AddValue("_warehouseCollectionViaPos", collectionToSerialize)
			info.AddValue("_alwaysFetchWarehouseCollectionViaPos", _alwaysFetchWarehouseCollectionViaPos)
			info.AddValue("_alreadyFetchedWarehouseCollectionViaPos", _alreadyFetchedWarehouseCollectionViaPos)
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._warehouseCollectionViaCustomerSale
			End If
			info.AddValue("_warehouseCollectionViaCustomerSale", collectionToSerialize)
			info.AddValue("_alwaysFetchWarehouseCollectionViaCustomerSale", _alwaysFetchWarehouseCollectionViaCustomerSale)
			info.AddValue("_alreadyFetchedWarehouseCollectionViaCustomerSale", _alreadyFetchedWarehouseCollectionViaCustomerSale)
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._warehouseCollectionViaCustomerReturn
			End If
			info.AddValue("_warehouseCollectionViaCustomerReturn", collectionToSerialize)
			info.AddValue("_alwaysFetchWarehouseCollectionViaCustomerReturn", _alwaysFetchWarehouseCollectionViaCustomerReturn)
			info.AddValue("_alreadyFetchedWarehouseCollectionViaCustomerReturn", _alreadyFetchedWarehouseCollectionViaCustomerReturn)
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._warehouseCollectionViaCustomerQuotation
			End If
			info.AddValue("_warehouseCollectionViaCustomerQuotation", collectionToSerialize)
			info.AddValue("_alwaysFetchWarehouseCollectionViaCustomerQuotation", _alwaysFetchWarehouseCollectionViaCustomerQuotation)
			info.AddValue("_alreadyFetchedWarehouseCollectionViaCustomerQuotation", _alreadyFetchedWarehouseCollectionViaCustomerQuotation)
			' This is the last collection block; after it collectionToSerialize is not used again,
			' and the remaining relation goes through toSerialize.
			collectionToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._warehouseCollectionViaCustomerDeliveryNote
			End If
			info.AddValue("_warehouseCollectionViaCustomerDeliveryNote", collectionToSerialize)
			info.AddValue("_alwaysFetchWarehouseCollectionViaCustomerDeliveryNote", _alwaysFetchWarehouseCollectionViaCustomerDeliveryNote)
			info.AddValue("_alreadyFetchedWarehouseCollectionViaCustomerDeliveryNote", _alreadyFetchedWarehouseCollectionViaCustomerDeliveryNote)

			' The Account relation is single-valued, so it uses the IEntity holder with the same
			' deletion gate; a deleted customer writes "_account" as Nothing.
			toSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				toSerialize = Me._account
			End If
			info.AddValue("_account", toSerialize)
			' This relation writes four entries instead of three: the extra
			' _accountReturnsNewIfNotFound flag is copied alongside the fetch flags, so that
			' setting also survives a round trip.
			info.AddValue("_accountReturnsNewIfNotFound", _accountReturnsNewIfNotFound)
			' The Account fetch flags are written after the return-new flag, but SerializationInfo
			' looks values up by name, so their position among the entries does not matter to a
			' reader.
			info.AddValue("_alwaysFetchAccount", _alwaysFetchAccount)
			info.AddValue("_alreadyFetchedAccount", _alreadyFetchedAccount)

			' The base call runs after all Customer entries and adds to the same
			' SerializationInfo, so any name it uses that matches one of the keys above would make
			' AddValue throw; the order here only decides which entries are added first.
			MyBase.GetObjectData(info, context)
		End Sub

#End Region

	End Class
End Namespace
