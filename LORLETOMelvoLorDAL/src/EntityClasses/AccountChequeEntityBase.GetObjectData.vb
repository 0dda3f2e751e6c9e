' Writes the related-object state of this entity into a SerializationInfo so that it survives
' binary serialization, then hands off to the base class for its own data. A single method walks
' 37 related collections and one single related entity in a fixed pattern. Each collection gets
' three keys: the collection itself, its always-fetch flag and its already-fetched flag. The
' single entity gets a fourth flag. When the entity is marked for deletion, every related
' collection and entity is written as Nothing, while all flags are still written with their
' current values.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	Partial Public MustInherit Class AccountChequeEntityBase
		Inherits CommonEntityBase

#Region "Private Members"

		' Collection of related entities.
		' Boolean to denote whether or not the related entity collection has to be refetched on the next access. If true, refetch is done.

		' Collection of related entities.
		' Boolean to denote whether or not the related entity collection has to be refetched on the next access. If true, refetch is done.

		' Collection of related entities.
		' Boolean to denote whether or not the related entity collection has to be refetched on the next access. If true, refetch is done.

		' Collection of related entities.
		' Boolean to denote whether or not the related entity collection has to be refetched on the next access. If true, refetch is done.

		' Collection of related entities.
		' Boolean to denote whether or not the related entity collection has to be refetched on the next access. If true, refetch is done.

		' Collection of related entities.
		' Boolean to denote whether or not the related entity collection has to be refetched on the next access. If true, refetch is done.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

		' Collection of related entities.

#End Region

#Region "CustomGetObjectData"

		''' <summary>GetObjectData implementation for this class, which takes care of the custom serialization routine for the related entity references.</summary>
		''' <param name="info"><see cref="T:System.Runtime.Serialization.SerializationInfo"></see></param>
		''' <param name="context"><see cref="T:System.Runtime.Serialization.StreamingContext"></see></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' Two locals are used: one for the single related entity near the end and one reused
			' for each of the 37 collections. Each is overwritten before it is passed to AddValue,
			' so no value carries over from one block to the next.
			Dim entity As IEntity
			Dim entityCollection As IEntityCollection = Nothing
			' These resets have no effect on the result, because every block assigns the local
			' again before using it.
			entity = Nothing
			entityCollection = Nothing

			' IIf is an ordinary function, not a short-circuit operator, so both the test and the
			' field are evaluated every time. Only the returned Object depends on
			' MarkedForDeletion. If MarkedForDeletion is False and the field holds a collection of
			' 3 entities, that collection reference is stored and the serializer then walks those
			' 3 entities as part of the graph. If it is True, Nothing is stored and the related
			' entities are left out of the stream.
			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._customerPaymentVoucher), IEntityCollection)
			' SerializationInfo looks values up by name, so the key string, not the position, is
			' what any reader must match. AddValue throws a SerializationException if the same
			' name is added twice, so every key here must be unique within this method and also
			' against the keys the base class adds later.
			info.AddValue("_customerPaymentVoucher", entityCollection)
			' The flag is written from the field even when the collection above was replaced by
			' Nothing. A deleted entity with this flag set to True therefore still round-trips
			' True, alongside an empty slot for the collection.
			info.AddValue("_alwaysFetchCustomerPaymentVoucher", Me._alwaysFetchCustomerPaymentVoucher)
			' This flag is also written unconditionally. After a deleted entity is serialized, it
			' may read True while its collection key holds Nothing, so restoring code cannot treat
			' the pair as always consistent.
			info.AddValue("_alreadyFetchedCustomerPaymentVoucher", Me._alreadyFetchedCustomerPaymentVoucher)

			' Same three-key pattern as the block above: the collection or Nothing, then its two
			' flags under names derived from the field name.
			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._employeePaymentVoucher), IEntityCollection)
			info.AddValue("_employeePaymentVoucher", entityCollection)
			info.AddValue("_alwaysFetchEmployeePaymentVoucher", Me._alwaysFetchEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedEmployeePaymentVoucher", Me._alreadyFetchedEmployeePaymentVoucher)

			' The key strings repeat the field names exactly, including the leading underscore.
			' Renaming a field without changing its key here and wherever the values are read back
			' breaks the name-based lookup.
			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._employeeSalaryDetail), IEntityCollection)
			info.AddValue("_employeeSalaryDetail", entityCollection)
			info.AddValue("_alwaysFetchEmployeeSalaryDetail", Me._alwaysFetchEmployeeSalaryDetail)
			info.AddValue("_alreadyFetchedEmployeeSalaryDetail", Me._alreadyFetchedEmployeeSalaryDetail)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._miscellaneousPayment), IEntityCollection)
			info.AddValue("_miscellaneousPayment", entityCollection)
			info.AddValue("_alwaysFetchMiscellaneousPayment", Me._alwaysFetchMiscellaneousPayment)
			info.AddValue("_alreadyFetchedMiscellaneousPayment", Me._alreadyFetchedMiscellaneousPayment)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._vendorPaymentVoucher), IEntityCollection)
			info.AddValue("_vendorPaymentVoucher", entityCollection)
			info.AddValue("_alwaysFetchVendorPaymentVoucher", Me._alwaysFetchVendorPaymentVoucher)
			info.AddValue("_alreadyFetchedVendorPaymentVoucher", Me._alreadyFetchedVendorPaymentVoucher)

			' Block six of 37. The remaining blocks cover collections whose field names contain
			' "Via" and follow the identical pattern, so adding or removing one needs all three
			' AddValue calls kept together.
			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._withdrawal), IEntityCollection)
			info.AddValue("_withdrawal", entityCollection)
			info.AddValue("_alwaysFetchWithdrawal", Me._alwaysFetchWithdrawal)
			info.AddValue("_alreadyFetchedWithdrawal", Me._alreadyFetchedWithdrawal)

			' From here on the names take the form TargetCollectionViaLinkName. The serialization
			' logic does not depend on that form. Each block still stores only a reference or
			' Nothing plus two Boolean flags.
			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._bankCollectionViaVendorPaymentVoucher), IEntityCollection)
			info.AddValue("_bankCollectionViaVendorPaymentVoucher", entityCollection)
			info.AddValue("_alwaysFetchBankCollectionViaVendorPaymentVoucher", Me._alwaysFetchBankCollectionViaVendorPaymentVoucher)
			info.AddValue("_alreadyFetchedBankCollectionViaVendorPaymentVoucher", Me._alreadyFetchedBankCollectionViaVendorPaymentVoucher)

			' Several blocks share a target type but use different link names (BankAccount appears
			' with six links). Each one has a distinct field and distinct keys, which keeps
			' AddValue from hitting a duplicate name.
			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._bankAccountCollectionViaEmployeeSalaryDetail), IEntityCollection)
			info.AddValue("_bankAccountCollectionViaEmployeeSalaryDetail", entityCollection)
			info.AddValue("_alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail", Me._alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._bankAccountCollectionViaWithdrawal), IEntityCollection)
			info.AddValue("_bankAccountCollectionViaWithdrawal", entityCollection)
			info.AddValue("_alwaysFetchBankAccountCollectionViaWithdrawal", Me._alwaysFetchBankAccountCollectionViaWithdrawal)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaWithdrawal", Me._alreadyFetchedBankAccountCollectionViaWithdrawal)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._bankAccountCollectionViaVendorPaymentVoucher), IEntityCollection)
			info.AddValue("_bankAccountCollectionViaVendorPaymentVoucher", entityCollection)
			info.AddValue("_alwaysFetchBankAccountCollectionViaVendorPaymentVoucher", Me._alwaysFetchBankAccountCollectionViaVendorPaymentVoucher)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher", Me._alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._bankAccountCollectionViaCustomerPaymentVoucher), IEntityCollection)
			info.AddValue("_bankAccountCollectionViaCustomerPaymentVoucher", entityCollection)
			info.AddValue("_alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher", Me._alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._bankAccountCollectionViaMiscellaneousPayment), IEntityCollection)
			info.AddValue("_bankAccountCollectionViaMiscellaneousPayment", entityCollection)
			info.AddValue("_alwaysFetchBankAccountCollectionViaMiscellaneousPayment", Me._alwaysFetchBankAccountCollectionViaMiscellaneousPayment)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaMiscellaneousPayment", Me._alreadyFetchedBankAccountCollectionViaMiscellaneousPayment)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._bankAccountCollectionViaEmployeePaymentVoucher), IEntityCollection)
			info.AddValue("_bankAccountCollectionViaEmployeePaymentVoucher", entityCollection)
			info.AddValue("_alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher", Me._alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher)

			' The same MarkedForDeletion test is evaluated once per block rather than once for the
			' method. Because nothing in this method changes that property, every block sees the
			' same value and all collections are either kept or all dropped together.
			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._cashAccountCollectionViaEmployeeSalaryDetail), IEntityCollection)
			info.AddValue("_cashAccountCollectionViaEmployeeSalaryDetail", entityCollection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail", Me._alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._cashAccountCollectionViaMiscellaneousPayment), IEntityCollection)
			info.AddValue("_cashAccountCollectionViaMiscellaneousPayment", entityCollection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaMiscellaneousPayment", Me._alwaysFetchCashAccountCollectionViaMiscellaneousPayment)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment", Me._alreadyFetchedCashAccountCollectionViaMiscellaneousPayment)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._cashAccountCollectionViaVendorPaymentVoucher), IEntityCollection)
			info.AddValue("_cashAccountCollectionViaVendorPaymentVoucher", entityCollection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher", Me._alwaysFetchCashAccountCollectionViaVendorPaymentVoucher)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher", Me._alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._cashAccountCollectionViaCustomerPaymentVoucher), IEntityCollection)
			info.AddValue("_cashAccountCollectionViaCustomerPaymentVoucher", entityCollection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher", Me._alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._cashAccountCollectionViaWithdrawal), IEntityCollection)
			info.AddValue("_cashAccountCollectionViaWithdrawal", entityCollection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaWithdrawal", Me._alwaysFetchCashAccountCollectionViaWithdrawal)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaWithdrawal", Me._alreadyFetchedCashAccountCollectionViaWithdrawal)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._cashAccountCollectionViaEmployeePaymentVoucher), IEntityCollection)
			info.AddValue("_cashAccountCollectionViaEmployeePaymentVoucher", entityCollection)
			info.AddValue("_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher", Me._alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher)

			' Serializing a non-Nothing collection also serializes every entity it contains and,
			' through them, whatever they reference. A large fetched collection here therefore
			' increases the size of the serialized output accordingly.
			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._currencyCollectionViaEmployeePaymentVoucher), IEntityCollection)
			info.AddValue("_currencyCollectionViaEmployeePaymentVoucher", entityCollection)
			info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher", Me._alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._currencyCollectionViaCustomerPaymentVoucher), IEntityCollection)
			info.AddValue("_currencyCollectionViaCustomerPaymentVoucher", entityCollection)
			info.AddValue("_alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher", Me._alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._currencyCollectionViaMiscellaneousPayment), IEntityCollection)
			info.AddValue("_currencyCollectionViaMiscellaneousPayment", entityCollection)
			info.AddValue("_alwaysFetchCurrencyCollectionViaMiscellaneousPayment", Me._alwaysFetchCurrencyCollectionViaMiscellaneousPayment)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment", Me._alreadyFetchedCurrencyCollectionViaMiscellaneousPayment)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._currencyCollectionViaEmployeeSalaryDetail), IEntityCollection)
			info.AddValue("_currencyCollectionViaEmployeeSalaryDetail", entityCollection)
			info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail", Me._alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail)
			info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail)

			' A collection field that was never populated is simply passed as whatever the field
			' holds. AddValue accepts Nothing as a value, so an unfetched collection and a
			' collection dropped for deletion look the same in the stream.
			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._customerCollectionViaCustomerPaymentVoucher), IEntityCollection)
			info.AddValue("_customerCollectionViaCustomerPaymentVoucher", entityCollection)
			info.AddValue("_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher", Me._alwaysFetchCustomerCollectionViaCustomerPaymentVoucher)
			info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._employeeCollectionViaEmployeePaymentVoucher), IEntityCollection)
			info.AddValue("_employeeCollectionViaEmployeePaymentVoucher", entityCollection)
			info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._employeeCollectionViaEmployeeSalaryDetail), IEntityCollection)
			info.AddValue("_employeeCollectionViaEmployeeSalaryDetail", entityCollection)
			info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail", Me._alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail)
			info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._employeePurposeCollectionViaEmployeePaymentVoucher), IEntityCollection)
			info.AddValue("_employeePurposeCollectionViaEmployeePaymentVoucher", entityCollection)
			info.AddValue("_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._employeeSalaryCollectionViaEmployeeSalaryDetail), IEntityCollection)
			info.AddValue("_employeeSalaryCollectionViaEmployeeSalaryDetail", entityCollection)
			info.AddValue("_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail", Me._alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail)
			info.AddValue("_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail)

			' The two Payee blocks use different links (Withdrawal and MiscellaneousPayment) and
			' so write six distinct keys, even though they reach the same target type.
			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._payeeCollectionViaWithdrawal), IEntityCollection)
			info.AddValue("_payeeCollectionViaWithdrawal", entityCollection)
			info.AddValue("_alwaysFetchPayeeCollectionViaWithdrawal", Me._alwaysFetchPayeeCollectionViaWithdrawal)
			info.AddValue("_alreadyFetchedPayeeCollectionViaWithdrawal", Me._alreadyFetchedPayeeCollectionViaWithdrawal)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._payeeCollectionViaMiscellaneousPayment), IEntityCollection)
			info.AddValue("_payeeCollectionViaMiscellaneousPayment", entityCollection)
			info.AddValue("_alwaysFetchPayeeCollectionViaMiscellaneousPayment", Me._alwaysFetchPayeeCollectionViaMiscellaneousPayment)
			info.AddValue("_alreadyFetchedPayeeCollectionViaMiscellaneousPayment", Me._alreadyFetchedPayeeCollectionViaMiscellaneousPayment)

			' PaymentType has the most links of any target, six blocks from here through the
			' VendorPaymentVoucher block, each written independently.
			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._paymentTypeCollectionViaEmployeePaymentVoucher), IEntityCollection)
			info.AddValue("_paymentTypeCollectionViaEmployeePaymentVoucher", entityCollection)
			info.AddValue("_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher)
			info.AddValue("_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._paymentTypeCollectionViaCustomerPaymentVoucher), IEntityCollection)
			info.AddValue("_paymentTypeCollectionViaCustomerPaymentVoucher", entityCollection)
			info.AddValue("_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher", Me._alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher)
			info.AddValue("_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._paymentTypeCollectionViaWithdrawal), IEntityCollection)
			info.AddValue("_paymentTypeCollectionViaWithdrawal", entityCollection)
			info.AddValue("_alwaysFetchPaymentTypeCollectionViaWithdrawal", Me._alwaysFetchPaymentTypeCollectionViaWithdrawal)
			info.AddValue("_alreadyFetchedPaymentTypeCollectionViaWithdrawal", Me._alreadyFetchedPaymentTypeCollectionViaWithdrawal)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._paymentTypeCollectionViaEmployeeSalaryDetail), IEntityCollection)
			info.AddValue("_paymentTypeCollectionViaEmployeeSalaryDetail", entityCollection)
			info.AddValue("_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail", Me._alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail)
			info.AddValue("_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._paymentTypeCollectionViaMiscellaneousPayment), IEntityCollection)
			info.AddValue("_paymentTypeCollectionViaMiscellaneousPayment", entityCollection)
			info.AddValue("_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment", Me._alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment)
			info.AddValue("_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment", Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment)

			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._paymentTypeCollectionViaVendorPaymentVoucher), IEntityCollection)
			info.AddValue("_paymentTypeCollectionViaVendorPaymentVoucher", entityCollection)
			info.AddValue("_alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher", Me._alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher)
			info.AddValue("_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher", Me._alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher)

			' Last of the 37 collection blocks. Anything added after it and before the base call
			' still has to use a name not taken by any key above or by the base class.
			entityCollection = CType(IIf(Me.MarkedForDeletion, Nothing, Me._vendorCollectionViaVendorPaymentVoucher), IEntityCollection)
			info.AddValue("_vendorCollectionViaVendorPaymentVoucher", entityCollection)
			info.AddValue("_alwaysFetchVendorCollectionViaVendorPaymentVoucher", Me._alwaysFetchVendorCollectionViaVendorPaymentVoucher)
			info.AddValue("_alreadyFetchedVendorCollectionViaVendorPaymentVoucher", Me._alreadyFetchedVendorCollectionViaVendorPaymentVoucher)

			' The single related entity is cast to IEntity rather than IEntityCollection, and it
			' follows the same rule as the collections: Nothing is stored when the entity is
			' marked for deletion. For example, with MarkedForDeletion False and a loaded related
			' entity, that entity is serialized in full along with the entity graph it references.
			entity = CType(IIf(Me.MarkedForDeletion, Nothing, Me._bankAccount), IEntity)
			info.AddValue("_bankAccount", entity)
			' This extra flag exists only for the single related entity and has no counterpart in
			' the collection blocks. Like the other flags, it is written whether or not the entity
			' itself was dropped.
			info.AddValue("_bankAccountReturnsNewIfNotFound", Me._bankAccountReturnsNewIfNotFound)
			' With this flag, the single entity carries three Booleans in all:
			' returns-new-if-not-found, always-fetch and already-fetched, each stored under its
			' field name.
			info.AddValue("_alwaysFetchBankAccount", Me._alwaysFetchBankAccount)
			info.AddValue("_alreadyFetchedBankAccount", Me._alreadyFetchedBankAccount)

			' The base class writes its own values into the same SerializationInfo after all of
			' this class's keys are in place. Since AddValue rejects a duplicate name, none of the
			' keys above may match one used by the base. Leaving out this call would drop every
			' value the base class is responsible for.
			MyBase.GetObjectData(info, context)

		End Sub

#End Region

	End Class
End Namespace
