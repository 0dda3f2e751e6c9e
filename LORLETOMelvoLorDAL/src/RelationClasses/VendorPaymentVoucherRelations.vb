Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: VendorPaymentVoucher. 
	''' </summary>
	Public Class VendorPaymentVoucherRelations

		''' <summary>All relations of the VendorPaymentVoucherEntity as a list of IEntityRelation objects.</summary>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Six many-to-one links, with the voucher holding every foreign key: cheque, bank,
			' bank account, cash account, payment type and vendor. Each property builds a new
			' object on every read, so this list is new on every call. A relation property not
			' listed here is missed by anything that walks all relations.
			Return New List(Of IEntityRelation)() From { AccountChequeEntityUsingStrChequeId, BankEntityUsingStrBankId, BankAccountEntityUsingStrBankAccountId, CashAccountEntityUsingStrCashAccountId, PaymentTypeEntityUsingIntPaymentTypeId, VendorEntityUsingStrVendorId}
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START CustomRelations
		' __LLBLGENPRO_USER_CODE_REGION_END

		#Region "Class Property Declarations"

		''' <summary>Returns a new IEntityRelation object, between VendorPaymentVoucherEntity and AccountChequeEntity over the m:1 relation they have, using the relation between the fields: VendorPaymentVoucher.StrChequeId - AccountCheque.StrChequeId</summary>
		Public Overridable ReadOnly Property AccountChequeEntityUsingStrChequeId() As IEntityRelation
			Get
				' False in every property of this class, because the voucher is always the
				' foreign-key side.
				Dim toReturn as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "AccountCheque", False)
				' The cheque's key field comes first and the voucher's StrChequeId second. Every
				' pair below keeps this key-then-reference order.
				toReturn.AddEntityFieldPair(AccountChequeFields.StrChequeId, CType(VendorPaymentVoucherFields.StrChequeId, EntityField))
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("AccountChequeEntity", false)
				' True always goes to VendorPaymentVoucherEntity here, because it is the start
				' entity of each relation.
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorPaymentVoucherEntity", true)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorPaymentVoucherEntity and BankEntity over the m:1 relation they have, using the relation between the fields: VendorPaymentVoucher.StrBankId - Bank.StrBankId</summary>
		Public Overridable ReadOnly Property BankEntityUsingStrBankId() As IEntityRelation
			Get
				Dim toReturn as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Bank", False)
				' Both sides are named StrBankId, with the bank holding the key.
				toReturn.AddEntityFieldPair(BankFields.StrBankId, CType(VendorPaymentVoucherFields.StrBankId, EntityField))
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankEntity", false)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorPaymentVoucherEntity", true)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorPaymentVoucherEntity and BankAccountEntity over the m:1 relation they have, using the relation between the fields: VendorPaymentVoucher.StrBankAccountId - BankAccount.StrBankAccountId</summary>
		Public Overridable ReadOnly Property BankAccountEntityUsingStrBankAccountId() As IEntityRelation
			Get
				Dim toReturn as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "BankAccount", False)
				' The bank account key comes first, then the voucher's StrBankAccountId.
				toReturn.AddEntityFieldPair(BankAccountFields.StrBankAccountId, CType(VendorPaymentVoucherFields.StrBankAccountId, EntityField))
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("BankAccountEntity", false)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorPaymentVoucherEntity", true)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorPaymentVoucherEntity and CashAccountEntity over the m:1 relation they have, using the relation between the fields: VendorPaymentVoucher.StrCashAccountId - CashAccount.StrCashAccountId</summary>
		Public Overridable ReadOnly Property CashAccountEntityUsingStrCashAccountId() As IEntityRelation
			Get
				Dim toReturn as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "CashAccount", False)
				' The cash account key comes first, then the voucher's StrCashAccountId.
				toReturn.AddEntityFieldPair(CashAccountFields.StrCashAccountId, CType(VendorPaymentVoucherFields.StrCashAccountId, EntityField))
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("CashAccountEntity", false)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorPaymentVoucherEntity", true)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorPaymentVoucherEntity and PaymentTypeEntity over the m:1 relation they have, using the relation between the fields: VendorPaymentVoucher.IntPaymentTypeId - PaymentType.IntPaymentTypeId</summary>
		Public Overridable ReadOnly Property PaymentTypeEntityUsingIntPaymentTypeId() As IEntityRelation
			Get
				Dim toReturn as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "PaymentType", False)
				' This is the only pair in these classes keyed on an integer field. Every other
				' link joins on a Str-prefixed field.
				toReturn.AddEntityFieldPair(PaymentTypeFields.IntPaymentTypeId, CType(VendorPaymentVoucherFields.IntPaymentTypeId, EntityField))
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("PaymentTypeEntity", false)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorPaymentVoucherEntity", true)
				return toReturn
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between VendorPaymentVoucherEntity and VendorEntity over the m:1 relation they have, using the relation between the fields: VendorPaymentVoucher.StrVendorId - Vendor.StrVendorId</summary>
		Public Overridable ReadOnly Property VendorEntityUsingStrVendorId() As IEntityRelation
			Get
				Dim toReturn as IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Vendor", False)
				' This is the same vendor pair that the credit and debit memo classes use. This
				' class builds its own object.
				toReturn.AddEntityFieldPair(VendorFields.StrVendorId, CType(VendorPaymentVoucherFields.StrVendorId, EntityField))
				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorEntity", false)
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("VendorPaymentVoucherEntity", true)
				return toReturn
			End Get
		End Property

		#End Region

		#Region "Custom Property Declarations"
		' __LLBLGENPRO_USER_CODE_REGION_START CustomPropertyDeclarations
		' __LLBLGENPRO_USER_CODE_REGION_END
		#End Region

		''' <summary>
		''' Returns Nothing for every name, because this entity has no subtypes.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSubTypeRelations
			Return Nothing
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function
		
		''' <summary>
		''' Always Nothing, because this entity has no supertype.
		''' </summary>
		public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSuperTypeRelations
			Return Nothing
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START CustomRelationMethods
		' __LLBLGENPRO_USER_CODE_REGION_END
	End Class
End Namespace
