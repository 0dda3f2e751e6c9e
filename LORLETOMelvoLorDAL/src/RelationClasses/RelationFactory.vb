Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace RelationClasses
	
	''' <summary>Factory class for IEntityRelation objects.</summary>
	Public Class VendorReceiptVoucherRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the VendorReceiptVoucherEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' A new list and new relation objects are built on every call, so a caller may change
			' what it gets without affecting other callers.
			Dim toReturn As New List(Of IEntityRelation)()
			' Five m:1 relations in a fixed order: bank, bank account, cash account, payment type,
			' vendor. Code that indexes into the list depends on this order.
			toReturn.Add(Me.BankEntityUsingStrBankId)
			toReturn.Add(Me.BankAccountEntityUsingStrBankAccountId)
			toReturn.Add(Me.CashAccountEntityUsingStrCashAccountId)
			toReturn.Add(Me.PaymentTypeEntityUsingIntPaymentTypeId)
			toReturn.Add(Me.VendorEntityUsingStrVendorId)
			Return toReturn
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new IEntityRelation object, between VendorReceiptVoucherEntity and BankEntity over the m:1 relation they have, using the relation between the fields: VendorReceiptVoucher.StrBankId - Bank.StrBankId</summary>
		Public Overridable ReadOnly Property BankEntityUsingStrBankId() As IEntityRelation
			Get
				' ManyToOne with the voucher holding the foreign key. The third argument is false
				' here, while the 1:n relations in VendorRelations, where the vendor holds the
				' key, pass true.
				Dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Bank", false)
				 ' The primary key field comes first in the pair and the voucher's foreign key
				 ' field second. Swapping them would invert the sides of the join.
				 relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.BankFields.StrBankId, LORLETO.MelvoLor.DAL.HelperClasses.VendorReceiptVoucherFields.StrBankId)
				 ' Subtype lookup is off for the related entity and on for the voucher. Every
				 ' relation in this class sets the flags this way, and VendorRelations does the
				 ' same for the vendor.
				 relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankEntity", false)
	 			 relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorReceiptVoucherEntity", true)
				 return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorReceiptVoucherEntity and BankAccountEntity over the m:1 relation they have, using the relation between the fields: VendorReceiptVoucher.StrBankAccountId - BankAccount.StrBankAccountId</summary>
		Public Overridable ReadOnly Property BankAccountEntityUsingStrBankAccountId() As IEntityRelation
			Get
				' Same shape as the bank relation. Bank and bank account are separate relations
				' over separate fields, so either can be joined without the other.
				Dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "BankAccount", false)
				 relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.BankAccountFields.StrBankAccountId, LORLETO.MelvoLor.DAL.HelperClasses.VendorReceiptVoucherFields.StrBankAccountId)
				 relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankAccountEntity", false)
	 			 relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorReceiptVoucherEntity", true)
				 return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorReceiptVoucherEntity and CashAccountEntity over the m:1 relation they have, using the relation between the fields: VendorReceiptVoucher.StrCashAccountId - CashAccount.StrCashAccountId</summary>
		Public Overridable ReadOnly Property CashAccountEntityUsingStrCashAccountId() As IEntityRelation
			Get
				' The cash account has its own foreign key field, separate from the bank account
				' field, and can be joined without it.
				Dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "CashAccount", false)
				 relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.CashAccountFields.StrCashAccountId, LORLETO.MelvoLor.DAL.HelperClasses.VendorReceiptVoucherFields.StrCashAccountId)
				 relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", false)
	 			 relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorReceiptVoucherEntity", true)
				 return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorReceiptVoucherEntity and PaymentTypeEntity over the m:1 relation they have, using the relation between the fields: VendorReceiptVoucher.IntPaymentTypeId - PaymentType.IntPaymentTypeId</summary>
		Public Overridable ReadOnly Property PaymentTypeEntityUsingIntPaymentTypeId() As IEntityRelation
			Get
				' The only relation here keyed on an integer field. The key field types on both
				' sides of the pair have to match for the join.
				Dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "PaymentType", false)
				 relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.PaymentTypeFields.IntPaymentTypeId, LORLETO.MelvoLor.DAL.HelperClasses.VendorReceiptVoucherFields.IntPaymentTypeId)
				 relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", false)
	 			 relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorReceiptVoucherEntity", true)
				 return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorReceiptVoucherEntity and VendorEntity over the m:1 relation they have, using the relation between the fields: VendorReceiptVoucher.StrVendorId - Vendor.StrVendorId</summary>
		Public Overridable ReadOnly Property VendorEntityUsingStrVendorId() As IEntityRelation
			Get
				' The voucher-side view of
				' VendorRelations.VendorReceiptVoucherEntityUsingStrVendorId. It uses the same
				' field pair, but the type is ManyToOne instead of OneToMany, the third argument
				' is false instead of true, and the subtype flags are swapped between the sides.
				Dim relation as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Vendor", false)
				 relation.AddEntityFieldPair(LORLETO.MelvoLor.DAL.HelperClasses.VendorFields.StrVendorId, LORLETO.MelvoLor.DAL.HelperClasses.VendorReceiptVoucherFields.StrVendorId)
				 relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", false)
	 			 relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorReceiptVoucherEntity", true)
				 return relation
			End Get
		End Property
#End Region

		''' <summary>Returns an IEntityRelation which can be used to join an inheritance hierarchy to the VendorReceiptVoucherEntity.</summary>
		''' <param name="subTypeEntityName">The name of the subtype entity in the inheritance hierarchy.</param>
		''' <returns>the IEntityRelation object to relate the VendorReceiptVoucherEntity to a subtype in the inheritance hierarchy.</returns>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' Always Nothing, whatever name is passed, including Nothing, so callers never get a
			' subtype join for the voucher.
			Return Nothing
		End Function

		''' <summary>Returns an IEntityRelation which can be used to get the supertype relation which VendorReceiptVoucherEntity is in, if any.</summary>
		''' <returns>The IEntityRelation object to relate the VendorReceiptVoucherEntity to a supertype in the inheritance hierarchy.</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' Always Nothing, so no supertype join is ever added for the voucher.
			Return Nothing
		End Function

	End Class

End Namespace
