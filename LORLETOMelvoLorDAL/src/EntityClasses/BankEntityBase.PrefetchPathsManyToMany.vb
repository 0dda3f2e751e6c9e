Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class BankEntityBase
		Inherits CommonEntityBase

#Region "Class Property Declarations"
		''' <summary> Prefetch path used by the relation: BankAccountEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaBankAccount() As IPrefetchPathElement
			Get
				' Each call builds a new element around a new, empty collection. A caller can
				' therefore add the result to its own prefetch path, or hang sub-paths under it,
				' without touching what another caller got.
				Dim relationToFetch As IEntityRelation = Relations.BankAccountEntityUsingStrBankId
				' Only the far end of the relation gets an alias, made of the intermediate
				' entity's name plus an underscore. The Bank side stays unaliased (String.Empty).
				' This lets the join onward to the fetched collection refer to the intermediate
				' table without ambiguity.
				relationToFetch.SetAliases(String.Empty, "BankAccount_")
				' The two entity types after the relation are this entity's type (BankEntity) and
				' the fetched entity's type. The fetched type must match the collection passed
				' first. The trailing zero is the row limit, and zero fetches every related row.
				' The name given to GetRelationsForField and the property name are the same
				' string, and both must keep matching this property's name.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, GetRelationsForField("AccountCollectionViaBankAccount"), "AccountCollectionViaBankAccount", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: VendorPaymentVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrBankId
				' The vendor payment voucher relation and its "VendorPaymentVoucher_" alias are
				' shared by five paths: account cheques, bank accounts, cash accounts, payment
				' types and vendors. The alias is written out separately in each, so all five must
				' stay identical.
				relationToFetch.SetAliases(String.Empty, "VendorPaymentVoucher_")
				' This path fetches AccountChequeCollection with type AccountChequeEntity, while the
				' path above fetches AccountCollection with AccountEntity. When copying a block,
				' change the collection and its entity type together.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaVendorPaymentVoucher"), "AccountChequeCollectionViaVendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: CustomerReceiptVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "CustomerReceiptVoucher_")
				' BankAccountCollection is the target of five paths, each through a different
				' voucher or revenue relation. All of them use fetched type BankAccountEntity.
				' Only the relation, the alias and the name differ.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaCustomerReceiptVoucher"), "BankAccountCollectionViaCustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: MiscellaneousRevenueEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaMiscellaneousRevenue() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.MiscellaneousRevenueEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "MiscellaneousRevenue_")
				' The miscellaneous revenue relation serves four paths: bank accounts, cash
				' accounts, currencies and payment types. Each path sets the
				' "MiscellaneousRevenue_" alias itself.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaMiscellaneousRevenue"), "BankAccountCollectionViaMiscellaneousRevenue", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: VendorPaymentVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "VendorPaymentVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaVendorPaymentVoucher"), "BankAccountCollectionViaVendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: VendorReceiptVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaVendorReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.VendorReceiptVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "VendorReceiptVoucher_")
				' The vendor receipt voucher relation serves four paths: bank accounts, cash
				' accounts, payment types and vendors.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaVendorReceiptVoucher"), "BankAccountCollectionViaVendorReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: EmployeeReceiptVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				' The employee receipt voucher relation and its alias serve six paths: bank
				' accounts, cash accounts, currencies, employees, employee purposes and payment
				' types.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.BankAccountCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaEmployeeReceiptVoucher"), "BankAccountCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: EmployeeReceiptVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				' CashAccountCollection is reached through five relations, all with fetched type
				' CashAccountEntity. Each block pairs its relation with the alias of the same
				' voucher name.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaEmployeeReceiptVoucher"), "CashAccountCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: MiscellaneousRevenueEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaMiscellaneousRevenue() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.MiscellaneousRevenueEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "MiscellaneousRevenue_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaMiscellaneousRevenue"), "CashAccountCollectionViaMiscellaneousRevenue", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: VendorReceiptVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaVendorReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.VendorReceiptVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "VendorReceiptVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaVendorReceiptVoucher"), "CashAccountCollectionViaVendorReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: CustomerReceiptVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "CustomerReceiptVoucher_")
				' The customer receipt voucher relation serves five paths: bank accounts, cash
				' accounts, currencies, customers and payment types.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaCustomerReceiptVoucher"), "CashAccountCollectionViaCustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: VendorPaymentVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "VendorPaymentVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaVendorPaymentVoucher"), "CashAccountCollectionViaVendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: ReceiptVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.ReceiptVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "ReceiptVoucher_")
				' CurrencyCollection is reached through receipt, payment, employee receipt,
				' miscellaneous revenue and customer receipt records, always with fetched type
				' CurrencyEntity.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaReceiptVoucher"), "CurrencyCollectionViaReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: PaymentVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.PaymentVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "PaymentVoucher_")
				' This path goes through payment vouchers, unlike the path above, which goes
				' through receipt vouchers. The relation and the alias must name the same voucher.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaPaymentVoucher"), "CurrencyCollectionViaPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: EmployeeReceiptVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeeReceiptVoucher"), "CurrencyCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: MiscellaneousRevenueEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaMiscellaneousRevenue() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.MiscellaneousRevenueEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "MiscellaneousRevenue_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaMiscellaneousRevenue"), "CurrencyCollectionViaMiscellaneousRevenue", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: CustomerReceiptVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "CustomerReceiptVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaCustomerReceiptVoucher"), "CurrencyCollectionViaCustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: CustomerReceiptVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "CustomerReceiptVoucher_")
				' Customers are reachable from a bank only through customer receipt vouchers, so
				' this is the single Customer path here. It uses fetched type CustomerEntity.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerReceiptVoucher"), "CustomerCollectionViaCustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: EmployeeReceiptVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				' Employees are reached only through employee receipt vouchers, with fetched type
				' EmployeeEntity.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeeReceiptVoucher"), "EmployeeCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: EmployeeReceiptVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeePurposeCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				' The employee purposes path uses the same relation and alias as the employee
				' path, but fetches EmployeePurposeEntity into EmployeePurposeCollection.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.EmployeePurposeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeePurposeCollectionViaEmployeeReceiptVoucher"), "EmployeePurposeCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: VendorReceiptVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaVendorReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.VendorReceiptVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "VendorReceiptVoucher_")
				' PaymentTypeCollection is reached through five relations, all with fetched type
				' PaymentTypeEntity. Only the relation, the alias and the name change between them.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaVendorReceiptVoucher"), "PaymentTypeCollectionViaVendorReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: VendorPaymentVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "VendorPaymentVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaVendorPaymentVoucher"), "PaymentTypeCollectionViaVendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: MiscellaneousRevenueEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaMiscellaneousRevenue() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.MiscellaneousRevenueEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "MiscellaneousRevenue_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaMiscellaneousRevenue"), "PaymentTypeCollectionViaMiscellaneousRevenue", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: CustomerReceiptVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "CustomerReceiptVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaCustomerReceiptVoucher"), "PaymentTypeCollectionViaCustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: EmployeeReceiptVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaEmployeeReceiptVoucher"), "PaymentTypeCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: VendorReceiptVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathVendorCollectionViaVendorReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.VendorReceiptVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "VendorReceiptVoucher_")
				' Vendors are reached through vendor receipt vouchers and vendor payment vouchers,
				' both with fetched type VendorEntity.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaVendorReceiptVoucher"), "VendorCollectionViaVendorReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary> Prefetch path used by the relation: VendorPaymentVoucherEntityUsingStrBankId</summary>
		Public Shared ReadOnly Property PrefetchPathVendorCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relationToFetch As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrBankId
				relationToFetch.SetAliases(String.Empty, "VendorPaymentVoucher_")
				' The relation and alias here are the vendor payment voucher pair. Keep them in
				' step with the four other paths that use that pair.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(), relationToFetch, CInt(EntityType.BankEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaVendorPaymentVoucher"), "VendorCollectionViaVendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

#End Region

#Region "Custom Properties"
		''' <summary>Returns the LLBLGenProEntityName</summary>
		<System.Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				' This name is a fixed literal and does not come from the class name. Renaming the
				' class leaves it unchanged, and changing the literal changes how the entity
				' identifies itself.
				Return "BankEntity"
			End Get
		End Property
		''' <summary>Returns the custom properties of this entity type.</summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Generic.Dictionary(Of String, String)
			Get
				' XmlIgnore keeps this member out of XML serialization. Browsable(False) hides it
				' from designer property grids. The data describes the entity type, not the row.
				Return CustomProperties
			End Get
		End Property
		''' <summary>Returns the custom properties of the fields of this entity type, by field name.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Generic.Dictionary(Of String, Generic.Dictionary(Of String, String))
			Get
				' The outer key is a field name. The inner dictionary maps each custom property
				' name of that field to its value. Because the property is Shared, it is read
				' without an instance.
				Return _fieldsCustomProperties
			End Get
		End Property
#End Region
	End Class
End Namespace
