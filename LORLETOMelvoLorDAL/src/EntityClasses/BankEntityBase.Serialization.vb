' Writes a bank entity's related collections into a .NET SerializationInfo, overriding the
' GetObjectData of its base. It goes through 37 relations in turn. For each one it writes three
' named entries: the relation's collection reference, or Nothing when the entity is marked for
' deletion, followed by its always-fetch flag and its already-fetched flag. After all 111 entries
' are written, the same info and context go to MyBase.GetObjectData. That call adds the inherited
' state into the same SerializationInfo. The key strings are the only contract with whatever later
' reads this data back, so they must stay unique and unchanged.
Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace EntityClasses
	Partial Public MustInherit Class BankEntityBase
		Inherits CommonEntityBase


#Region "Seriable Support Methods"

		''' <summary>
		''' Adds the internal state of this object to the SerializationInfo instance. 
		''' </summary>
		''' <param name="info">The SerializationInfo to add the data to.</param>
		''' <param name="context">The context of the serialization actions.</param>
		''' <remarks>Used by .NET when serializing this object instance. For .NET serialization, this object and all sub objects
		''' directly or indirectly referenced and marked as Seriable, are serialized as well. </remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, _
										   ByVal context As System.Runtime.Serialization.StreamingContext)
			' Every block reuses this one scratch variable. Because it is typed IEntityCollection,
			' each field assigned to it must be an IEntityCollection, including singular-looking
			' names such as _bankAccount. So what is stored under each relation key is either a
			' collection reference or Nothing.
			Dim toBeSerialized As IEntityCollection = Nothing
			Dim toBeSerializedRelated As IEntity = Nothing

			' only persist objects if the object isn't set to be removed. 
			' objects which are set to be removed will/could be restored which leads to problems because other objects can
			' point to this object as their parent.
			toBeSerialized = Nothing
			' MarkedForDeletion is tested again in every block, but nothing in this method changes
			' it. Within one call, either every collection key gets its field or every collection
			' key gets Nothing; the two can never be mixed.
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._bankAccount
			End If
			' The key is written even when the value is Nothing. This keeps the set of names in
			' info the same for deleted and non-deleted entities. SerializationInfo.GetValue
			' throws SerializationException for a name that is absent, so a reader can ask for
			' every key without checking the deletion state.
			info.AddValue("_bankAccount", toBeSerialized)
			' The two flags are written from the live fields whatever MarkedForDeletion says. For
			' example, a deleted entity with _alreadyFetchedBankAccount True is written with
			' "_bankAccount" = Nothing and "_alreadyFetchedBankAccount" = True. The flags
			' therefore describe the entity, not the value stored beside them.
			info.AddValue("_alwaysFetchBankAccount", _alwaysFetchBankAccount)
			info.AddValue("_alreadyFetchedBankAccount", _alreadyFetchedBankAccount)

			' Setting the variable back to Nothing before each test ties every key to its own
			' field. Without it, if the condition ever came out differently between blocks, a key
			' could be written with the collection left over from the block above.
			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._customerReceiptVoucher
			End If
			' Each key string matches its field name letter for letter. SerializationInfo.AddValue
			' throws SerializationException when a name is already present. A new relation
			' therefore needs three names used nowhere else in this method or in the base class's
			' data.
			info.AddValue("_customerReceiptVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchCustomerReceiptVoucher", _alwaysFetchCustomerReceiptVoucher)
			info.AddValue("_alreadyFetchedCustomerReceiptVoucher", _alreadyFetchedCustomerReceiptVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._employeeReceiptVoucher
			End If
			' Each relation adds its entries in a fixed order: collection, always-fetch flag,
			' already-fetched flag. SerializationInfo is read back by name, so this order is for
			' readability only and does not affect how values are found.
			info.AddValue("_employeeReceiptVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchEmployeeReceiptVoucher", _alwaysFetchEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedEmployeeReceiptVoucher", _alreadyFetchedEmployeeReceiptVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._miscellaneousRevenue
			End If
			' A worked case for a non-deleted entity whose _miscellaneousRevenue holds a
			' collection and whose flags are True and False: the entries written are that
			' collection under "_miscellaneousRevenue", True, then False.
			info.AddValue("_miscellaneousRevenue", toBeSerialized)
			info.AddValue("_alwaysFetchMiscellaneousRevenue", _alwaysFetchMiscellaneousRevenue)
			info.AddValue("_alreadyFetchedMiscellaneousRevenue", _alreadyFetchedMiscellaneousRevenue)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._paymentVoucher
			End If
			' The collection reference itself is stored, not a copy made here. The .NET formatter
			' then serializes the collection object and the objects it reaches, as the remarks
			' above describe.
			info.AddValue("_paymentVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchPaymentVoucher", _alwaysFetchPaymentVoucher)
			info.AddValue("_alreadyFetchedPaymentVoucher", _alreadyFetchedPaymentVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._receiptVoucher
			End If
			' When _receiptVoucher is Nothing on a live entity, the stored value is Nothing
			' exactly as it would be for a deleted one. A reader cannot tell the two cases apart
			' from this key alone, only from the entity state written by the base.
			info.AddValue("_receiptVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchReceiptVoucher", _alwaysFetchReceiptVoucher)
			info.AddValue("_alreadyFetchedReceiptVoucher", _alreadyFetchedReceiptVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._vendorPaymentVoucher
			End If
			' Like the blocks before it, this block writes Nothing for the collection but keeps
			' both flags when MarkedForDeletion is True.
			info.AddValue("_vendorPaymentVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchVendorPaymentVoucher", _alwaysFetchVendorPaymentVoucher)
			info.AddValue("_alreadyFetchedVendorPaymentVoucher", _alreadyFetchedVendorPaymentVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._vendorReceiptVoucher
			End If
			info.AddValue("_vendorReceiptVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchVendorReceiptVoucher", _alwaysFetchVendorReceiptVoucher)
			' This entry closes the first run of eight relations: bankAccount, the four voucher
			' kinds, miscellaneousRevenue, and the customer and employee receipt vouchers.
			info.AddValue("_alreadyFetchedVendorReceiptVoucher", _alreadyFetchedVendorReceiptVoucher)


			' A second run of 29 "CollectionVia" fields starts here. It uses the same three-key
			' pattern and the same deletion rule; the blank line above is only a visual split.
			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._accountCollectionViaPaymentVoucher
			End If
			' If the same collection instance were stored under two keys, the .NET formatter
			' writes the object once and restores the shared reference. Repeated relations
			' therefore do not duplicate data in the stream.
			info.AddValue("_accountCollectionViaPaymentVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchAccountCollectionViaPaymentVoucher", _alwaysFetchAccountCollectionViaPaymentVoucher)
			info.AddValue("_alreadyFetchedAccountCollectionViaPaymentVoucher", _alreadyFetchedAccountCollectionViaPaymentVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._accountCollectionViaReceiptVoucher
			End If
			info.AddValue("_accountCollectionViaReceiptVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchAccountCollectionViaReceiptVoucher", _alwaysFetchAccountCollectionViaReceiptVoucher)
			info.AddValue("_alreadyFetchedAccountCollectionViaReceiptVoucher", _alreadyFetchedAccountCollectionViaReceiptVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				' This entry follows the pattern of the first run even though its name ends in a
				' relation name rather than a voucher name: collection, then the two flags keyed
				' with the same suffix.
				toBeSerialized = Me._accountCollectionViaBankAccount
			End If
			info.AddValue("_accountCollectionViaBankAccount", toBeSerialized)
			info.AddValue("_alwaysFetchAccountCollectionViaBankAccount", _alwaysFetchAccountCollectionViaBankAccount)
			info.AddValue("_alreadyFetchedAccountCollectionViaBankAccount", _alreadyFetchedAccountCollectionViaBankAccount)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._accountChequeCollectionViaVendorPaymentVoucher
			End If
			info.AddValue("_accountChequeCollectionViaVendorPaymentVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher", _alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher)
			info.AddValue("_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher", _alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._bankAccountCollectionViaCustomerReceiptVoucher
			End If
			' Renaming a field here without renaming its key string leaves the stored data
			' unchanged. Renaming only the key string breaks any reader that asks for the old
			' name.
			info.AddValue("_bankAccountCollectionViaCustomerReceiptVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher", _alwaysFetchBankAccountCollectionViaCustomerReceiptVoucher)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher", _alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._bankAccountCollectionViaMiscellaneousRevenue
			End If
			info.AddValue("_bankAccountCollectionViaMiscellaneousRevenue", toBeSerialized)
			info.AddValue("_alwaysFetchBankAccountCollectionViaMiscellaneousRevenue", _alwaysFetchBankAccountCollectionViaMiscellaneousRevenue)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue", _alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				' Traced for a non-deleted entity whose
				' _bankAccountCollectionViaVendorPaymentVoucher holds a collection and whose two
				' flags are False: this block writes that collection, then False, then False.
				toBeSerialized = Me._bankAccountCollectionViaVendorPaymentVoucher
			End If
			info.AddValue("_bankAccountCollectionViaVendorPaymentVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchBankAccountCollectionViaVendorPaymentVoucher", _alwaysFetchBankAccountCollectionViaVendorPaymentVoucher)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher", _alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._bankAccountCollectionViaVendorReceiptVoucher
			End If
			info.AddValue("_bankAccountCollectionViaVendorReceiptVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchBankAccountCollectionViaVendorReceiptVoucher", _alwaysFetchBankAccountCollectionViaVendorReceiptVoucher)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher", _alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._bankAccountCollectionViaEmployeeReceiptVoucher
			End If
			info.AddValue("_bankAccountCollectionViaEmployeeReceiptVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher", _alwaysFetchBankAccountCollectionViaEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher", _alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._cashAccountCollectionViaEmployeeReceiptVoucher
			End If
			' The cashAccount group of five relations starts here. Each of the five keeps its own
			' pair of fetch flags, so fetch state is tracked per relation and not per target type.
			info.AddValue("_cashAccountCollectionViaEmployeeReceiptVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher", _alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher", _alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._cashAccountCollectionViaMiscellaneousRevenue
			End If
			info.AddValue("_cashAccountCollectionViaMiscellaneousRevenue", toBeSerialized)
			info.AddValue("_alwaysFetchCashAccountCollectionViaMiscellaneousRevenue", _alwaysFetchCashAccountCollectionViaMiscellaneousRevenue)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue", _alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._cashAccountCollectionViaVendorReceiptVoucher
			End If
			info.AddValue("_cashAccountCollectionViaVendorReceiptVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchCashAccountCollectionViaVendorReceiptVoucher", _alwaysFetchCashAccountCollectionViaVendorReceiptVoucher)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher", _alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._cashAccountCollectionViaCustomerReceiptVoucher
			End If
			info.AddValue("_cashAccountCollectionViaCustomerReceiptVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher", _alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher", _alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._cashAccountCollectionViaVendorPaymentVoucher
			End If
			info.AddValue("_cashAccountCollectionViaVendorPaymentVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher", _alwaysFetchCashAccountCollectionViaVendorPaymentVoucher)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher", _alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher)

			toBeSerialized = Nothing
			' The currency group repeats the same five routes as the cashAccount group, with
			' ReceiptVoucher and PaymentVoucher in place of VendorReceiptVoucher and
			' VendorPaymentVoucher. Each route has distinct key suffixes, so none of the names
			' collide.
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._currencyCollectionViaReceiptVoucher
			End If
			info.AddValue("_currencyCollectionViaReceiptVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchCurrencyCollectionViaReceiptVoucher", _alwaysFetchCurrencyCollectionViaReceiptVoucher)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaReceiptVoucher", _alreadyFetchedCurrencyCollectionViaReceiptVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._currencyCollectionViaPaymentVoucher
			End If
			info.AddValue("_currencyCollectionViaPaymentVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchCurrencyCollectionViaPaymentVoucher", _alwaysFetchCurrencyCollectionViaPaymentVoucher)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaPaymentVoucher", _alreadyFetchedCurrencyCollectionViaPaymentVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._currencyCollectionViaEmployeeReceiptVoucher
			End If
			info.AddValue("_currencyCollectionViaEmployeeReceiptVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher", _alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher", _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._currencyCollectionViaMiscellaneousRevenue
			End If
			info.AddValue("_currencyCollectionViaMiscellaneousRevenue", toBeSerialized)
			info.AddValue("_alwaysFetchCurrencyCollectionViaMiscellaneousRevenue", _alwaysFetchCurrencyCollectionViaMiscellaneousRevenue)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue", _alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._currencyCollectionViaCustomerReceiptVoucher
			End If
			info.AddValue("_currencyCollectionViaCustomerReceiptVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher", _alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher", _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._customerCollectionViaCustomerReceiptVoucher
			End If
			' The next three relations, customer, employee and employeePurpose, each go through a
			' single route. Apart from that, they are written exactly like the grouped relations.
			info.AddValue("_customerCollectionViaCustomerReceiptVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchCustomerCollectionViaCustomerReceiptVoucher", _alwaysFetchCustomerCollectionViaCustomerReceiptVoucher)
			info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher", _alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._employeeCollectionViaEmployeeReceiptVoucher
			End If
			info.AddValue("_employeeCollectionViaEmployeeReceiptVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher", _alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher", _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher)

			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._employeePurposeCollectionViaEmployeeReceiptVoucher
			End If
			info.AddValue("_employeePurposeCollectionViaEmployeeReceiptVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher", _alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher)
			info.AddValue("_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher", _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher)


			toBeSerialized = Nothing
			If Not Me.MarkedForDeletion Then
				toBeSerialized = Me._paymentTypeCollectionViaVendorReceiptVoucher
			End If
			' The paymentType group covers five routes. As elsewhere, each one contributes a
			' collection key and two flag keys.
			info.AddValue("_paymentTypeCollectionViaVendorReceiptVoucher", toBeSerialized)
			info.AddValue("_alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher", _alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher)
			info.AddValue("_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher", _alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher)

			toBeSerialized = Nothing
            If Not Me.MarkedForDeletion Then
                toBeSerialized = Me._paymentTypeCollectionViaVendorPaymentVoucher
			End If
            info.AddValue("_paymentTypeCollectionViaVendorPaymentVoucher", toBeSerialized)
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher", _alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher", _alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher)

            toBeSerialized = Nothing
            If Not Me.MarkedForDeletion Then
                toBeSerialized = Me._paymentTypeCollectionViaMiscellaneousRevenue
            End If
            ' Every entry here, the flag values included, is written before the base call runs. A
            ' failure thrown by any earlier AddValue call stops the method before the base state
            ' is added.
            info.AddValue("_paymentTypeCollectionViaMiscellaneousRevenue", toBeSerialized)
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue", _alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue", _alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue)

            toBeSerialized = Nothing
            If Not Me.MarkedForDeletion Then
                toBeSerialized = Me._paymentTypeCollectionViaCustomerReceiptVoucher
            End If
            info.AddValue("_paymentTypeCollectionViaCustomerReceiptVoucher", toBeSerialized)
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher", _alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher", _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher)

            toBeSerialized = Nothing
            If Not Me.MarkedForDeletion Then
                toBeSerialized = Me._paymentTypeCollectionViaEmployeeReceiptVoucher
            End If
            info.AddValue("_paymentTypeCollectionViaEmployeeReceiptVoucher", toBeSerialized)
            info.AddValue("_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher", _alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher)
            info.AddValue("_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher", _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher)

            toBeSerialized = Nothing
            If Not Me.MarkedForDeletion Then
                toBeSerialized = Me._vendorCollectionViaVendorReceiptVoucher
            End If
            ' The last two relations, written through the vendor receipt and vendor payment
            ' routes, bring the total to 37 relations and 111 entries added by this override.
            info.AddValue("_vendorCollectionViaVendorReceiptVoucher", toBeSerialized)
            info.AddValue("_alwaysFetchVendorCollectionViaVendorReceiptVoucher", _alwaysFetchVendorCollectionViaVendorReceiptVoucher)
            info.AddValue("_alreadyFetchedVendorCollectionViaVendorReceiptVoucher", _alreadyFetchedVendorCollectionViaVendorReceiptVoucher)

            toBeSerialized = Nothing
            If Not Me.MarkedForDeletion Then
                toBeSerialized = Me._vendorCollectionViaVendorPaymentVoucher
            End If
            info.AddValue("_vendorCollectionViaVendorPaymentVoucher", toBeSerialized)
            info.AddValue("_alwaysFetchVendorCollectionViaVendorPaymentVoucher", _alwaysFetchVendorCollectionViaVendorPaymentVoucher)
            info.AddValue("_alreadyFetchedVendorCollectionViaVendorPaymentVoucher", _alreadyFetchedVendorCollectionViaVendorPaymentVoucher)

            ' The base call comes last and writes into the same info. Lookups are by name, so the
            ' ordering has no effect on reading back. What matters is that the base uses none of
            ' the 111 names written above, since a duplicate name makes AddValue throw.
            MyBase.GetObjectData(info, context)
		End Sub

#End Region

	End Class
End Namespace
