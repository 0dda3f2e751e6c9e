Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class CashAccountEntityBase
		Inherits CommonEntityBase

#Region "Prefetch Path Declarations"
		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Employee' via an intermediate CustomerSale entity.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaCustomerSale() As IPrefetchPathElement
			Get
				' Each read builds a new element around the relation from the cash account to
				' CustomerSale through StrCashAccountId. Employee rows are reached only through
				' that intermediate table, so a cash account with no CustomerSale rows finds no
				' Employee rows on this path.
				Dim intermediateRelation As IEntityRelation = Relations.CustomerSaleEntityUsingStrCashAccountId
				' Only the intermediate end gets an alias, and the start side keeps an empty one.
				' The alias is the intermediate entity's name plus an underscore. Every path
				' through CustomerSale uses this same alias, including the Warehouse path further
				' down.
				intermediateRelation.SetAliases(String.Empty, "CustomerSale_")
				' The entity type pair after the relation is the same for every path to the same
				' target type: EmployeeEntity for each Employee path, EmployeePurposeEntity for
				' EmployeePurpose, EmployeeSalaryEntity for EmployeeSalary, PayeeEntity for Payee,
				' PaymentTypeEntity for PaymentType, VendorEntity for Vendor and WarehouseEntity for
				' Warehouse. Change it together with the collection passed first. The field name
				' appears twice, once for GetRelationsForField and once as the element's name, and
				' the two copies are identical in every path here.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaCustomerSale"), "EmployeeCollectionViaCustomerSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Employee' via an intermediate CustomerServiceSale entity.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaCustomerServiceSale() As IPrefetchPathElement
			Get
				' This follows the CustomerSale path exactly. Only the intermediate relation, its
				' alias and the field name differ, and the Employee entity types stay
				' CashAccountEntity and EmployeeEntity.
				Dim intermediateRelation As IEntityRelation = Relations.CustomerServiceSaleEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "CustomerServiceSale_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaCustomerServiceSale"), "EmployeeCollectionViaCustomerServiceSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Employee' via an intermediate CustomerAssetSale entity.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaCustomerAssetSale() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.CustomerAssetSaleEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "CustomerAssetSale_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaCustomerAssetSale"), "EmployeeCollectionViaCustomerAssetSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'EmployeePurpose' via an intermediate EmployeePaymentVoucher entity.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeePurposeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				' The target is EmployeePurpose here, so the second entity type is
				' EmployeePurposeEntity rather than the EmployeeEntity used by the Employee paths.
				Dim intermediateRelation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.EmployeePurposeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeePurposeCollectionViaEmployeePaymentVoucher"), "EmployeePurposeCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'EmployeePurpose' via an intermediate EmployeeReceiptVoucher entity.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeePurposeCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.EmployeePurposeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeePurposeCollectionViaEmployeeReceiptVoucher"), "EmployeePurposeCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'EmployeeSalary' via an intermediate EmployeeSalaryDetail entity.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeSalaryCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' EmployeeSalaryDetail is the intermediate for two paths, this one and the
				' PaymentType path below. Both use the alias "EmployeeSalaryDetail_".
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.EmployeeSalaryEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeSalaryCollectionViaEmployeeSalaryDetail"), "EmployeeSalaryCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Payee' via an intermediate MiscellaneousPayment entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPayeeCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				' MiscellaneousPayment also carries a PaymentType path with the same alias,
				' further down.
				Dim intermediateRelation As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "MiscellaneousPayment_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.PayeeEntity), 0, Nothing, Nothing, GetRelationsForField("PayeeCollectionViaMiscellaneousPayment"), "PayeeCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Payee' via an intermediate Withdrawal entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPayeeCollectionViaWithdrawal() As IPrefetchPathElement
			Get
				' Withdrawal is shared by this Payee path and a PaymentType path. Both alias it
				' "Withdrawal_", and they differ only in the target collection, the second entity
				' type (PayeeEntity here, PaymentTypeEntity there) and the field name.
				Dim intermediateRelation As IEntityRelation = Relations.WithdrawalEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "Withdrawal_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PayeeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.PayeeEntity), 0, Nothing, Nothing, GetRelationsForField("PayeeCollectionViaWithdrawal"), "PayeeCollectionViaWithdrawal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PaymentType' via an intermediate CustomerReceiptVoucher entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				' This is the first of eight PaymentType paths, each through a different
				' intermediate, and all of them pass CashAccountEntity and PaymentTypeEntity.
				Dim intermediateRelation As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "CustomerReceiptVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaCustomerReceiptVoucher"), "PaymentTypeCollectionViaCustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PaymentType' via an intermediate Withdrawal entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaWithdrawal() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.WithdrawalEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "Withdrawal_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaWithdrawal"), "PaymentTypeCollectionViaWithdrawal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PaymentType' via an intermediate CustomerPaymentVoucher entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaCustomerPaymentVoucher"), "PaymentTypeCollectionViaCustomerPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PaymentType' via an intermediate VendorReceiptVoucher entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaVendorReceiptVoucher() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.VendorReceiptVoucherEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "VendorReceiptVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaVendorReceiptVoucher"), "PaymentTypeCollectionViaVendorReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PaymentType' via an intermediate EmployeeSalaryDetail entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' The intermediate is the same as the EmployeeSalary path above. Only the target
				' collection, the second entity type and the field name change.
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaEmployeeSalaryDetail"), "PaymentTypeCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PaymentType' via an intermediate MiscellaneousRevenue entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaMiscellaneousRevenue() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.MiscellaneousRevenueEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "MiscellaneousRevenue_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaMiscellaneousRevenue"), "PaymentTypeCollectionViaMiscellaneousRevenue", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PaymentType' via an intermediate EmployeePaymentVoucher entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaEmployeePaymentVoucher"), "PaymentTypeCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PaymentType' via an intermediate MiscellaneousPayment entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "MiscellaneousPayment_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaMiscellaneousPayment"), "PaymentTypeCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PaymentType' via an intermediate VendorPaymentVoucher entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "VendorPaymentVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaVendorPaymentVoucher"), "PaymentTypeCollectionViaVendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PaymentType' via an intermediate EmployeeReceiptVoucher entity.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaEmployeeReceiptVoucher"), "PaymentTypeCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Vendor' via an intermediate VendorPaymentVoucher entity.</summary>
		Public Shared ReadOnly Property PrefetchPathVendorCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				' Both Vendor paths pass VendorEntity, and both intermediates are also used by
				' PaymentType paths under the same aliases.
				Dim intermediateRelation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "VendorPaymentVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaVendorPaymentVoucher"), "VendorCollectionViaVendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Vendor' via an intermediate VendorReceiptVoucher entity.</summary>
		Public Shared ReadOnly Property PrefetchPathVendorCollectionViaVendorReceiptVoucher() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.VendorReceiptVoucherEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "VendorReceiptVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaVendorReceiptVoucher"), "VendorCollectionViaVendorReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Warehouse' via an intermediate CustomerSale entity.</summary>
		Public Shared ReadOnly Property PrefetchPathWarehouseCollectionViaCustomerSale() As IPrefetchPathElement
			Get
				' The "CustomerSale_" alias matches the Employee path through CustomerSale. The
				' Warehouse paths pass WarehouseEntity.
				Dim intermediateRelation As IEntityRelation = Relations.CustomerSaleEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "CustomerSale_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, GetRelationsForField("WarehouseCollectionViaCustomerSale"), "WarehouseCollectionViaCustomerSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Warehouse' via an intermediate CustomerAssetSale entity.</summary>
		Public Shared ReadOnly Property PrefetchPathWarehouseCollectionViaCustomerAssetSale() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.CustomerAssetSaleEntityUsingStrCashAccountId
				intermediateRelation.SetAliases(String.Empty, "CustomerAssetSale_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(), intermediateRelation, CInt(EntityType.CashAccountEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, GetRelationsForField("WarehouseCollectionViaCustomerAssetSale"), "WarehouseCollectionViaCustomerAssetSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Account'.</summary>
		Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
			Get
				' Unlike the paths above, this is ManyToOne with no intermediate entity and no
				' alias. It takes element 0 of the relations registered for "Account", so that
				' list must hold at least one relation. It passes Nothing where the other paths
				' pass the field's relations, and AccountEntity as the second entity type.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.AccountCollection(), CType(GetRelationsForField("Account")(0), IEntityRelation), CInt(EntityType.CashAccountEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
#End Region

#Region "Custom Property Hashtable Setup"
		''' <summary>Returns the full name for this entity.</summary>
		<XmlIgnore(), Browsable(False)>
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				' This is a fixed literal, so renaming the class or its namespace does not change
				' the name reported here.
				Return "CashAccountEntity"
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		<Browsable(False), XmlIgnore()>
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property
#End Region

#Region "Class Property Declarations"
		''' <summary>The custom properties for the fields of this entity type. The key is the fieldname and the value is a collection of name-value pairs.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' The backing field is read from a Shared property, so one dictionary serves the
				' whole type. An entry changed through it is seen by every CashAccount instance
				' and through FieldsCustomPropertiesOfType.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the fields of the type of this entity instance. The key is the fieldname and the value is a collection of name-value pairs.</summary>
		<Browsable(False), XmlIgnore()>
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' Instances reach the same Shared dictionary here. A Dictionary is a reference
				' type, so callers get that dictionary itself, not a copy.
				Return FieldsCustomProperties
			End Get
		End Property
#End Region

#Region "Entity Fields Code"
		''' <summary> The CntId property of this entity. Mapped on field: CashAccount.CntId. </summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' There is no setter, so CntId cannot be assigned through this class. If GetValue
				' yields Nothing, CInt turns it into 0.
				Return CInt(GetValue(CashAccountFieldIndex.CntId, True))
			End Get
		End Property

		''' <summary> The IntFiscalYear property of this entity. Mapped on field: CashAccount.IntFiscalYear. </summary>
		Public Overridable Property IntFiscalYear() As Integer
			Get
				' CInt maps Nothing to 0, so a missing fiscal year reads the same as a stored 0.
				Return CInt(GetValue(CashAccountFieldIndex.IntFiscalYear, True))
			End Get
			Set
				SetValue(CashAccountFieldIndex.IntFiscalYear, Value, True)
			End Set
		End Property

		''' <summary> The StrCashAccountId property of this entity. Mapped on field: CashAccount.StrCashAccountId. </summary>
		Public Overridable Property StrCashAccountId() As String
			Get
				' CStr passes Nothing through unchanged, so a missing id reads as Nothing, not as
				' an empty string. The same holds for the other string properties below.
				Return CStr(GetValue(CashAccountFieldIndex.StrCashAccountId, True))
			End Get
			Set
				SetValue(CashAccountFieldIndex.StrCashAccountId, Value, True)
			End Set
		End Property

		''' <summary> The StrDescriptionEn property of this entity. Mapped on field: CashAccount.StrDescriptionEn. </summary>
		Public Overridable Property StrDescriptionEn() As String
			Get
				Return CStr(GetValue(CashAccountFieldIndex.StrDescriptionEn, True))
			End Get
			Set
				SetValue(CashAccountFieldIndex.StrDescriptionEn, Value, True)
			End Set
		End Property

		''' <summary> The StrDescriptionAr property of this entity. Mapped on field: CashAccount.StrDescriptionAr. </summary>
		Public Overridable Property StrDescriptionAr() As String
			Get
				Return CStr(GetValue(CashAccountFieldIndex.StrDescriptionAr, True))
			End Get
			Set
				SetValue(CashAccountFieldIndex.StrDescriptionAr, Value, True)
			End Set
		End Property

		''' <summary> The StrAccountId property of this entity. Mapped on field: CashAccount.StrAccountId. </summary>
		Public Overridable Property StrAccountId() As String
			Get
				Return CStr(GetValue(CashAccountFieldIndex.StrAccountId, True))
			End Get
			Set
				SetValue(CashAccountFieldIndex.StrAccountId, Value, True)
			End Set
		End Property

		''' <summary> The DecOpeningBalance property of this entity. Mapped on field: CashAccount.DecOpeningBalance. </summary>
		Public Overridable Property DecOpeningBalance() As Nullable(Of Double)
			Get
				' Unlike the non-nullable getters, this passes False and tests for Nothing. A
				' missing balance therefore reads as an empty Nullable instead of 0, and callers
				' must check HasValue before using .Value.
				Dim intValue As Object = GetValue(CashAccountFieldIndex.DecOpeningBalance, False)
				If (intValue Is Nothing) Then
					Return Nothing
				Else
					Return CType(intValue, Nullable(Of Double))
				End If
			End Get
			Set
				' Assigning Nothing stores an empty Nullable, which the getter above returns as
				' Nothing again.
				SetValue(CashAccountFieldIndex.DecOpeningBalance, Value, True)
			End Set
		End Property

		''' <summary> The DtmOpeningBalanceDate property of this entity. Mapped on field: CashAccount.DtmOpeningBalanceDate. </summary>
		Public Overridable Property DtmOpeningBalanceDate() As Nullable(Of DateTime)
			Get
				' This takes the same path as the opening balance, so a missing date reads as an
				' empty Nullable rather than the default Date.
				Dim intValue As Object = GetValue(CashAccountFieldIndex.DtmOpeningBalanceDate, False)
				If (intValue Is Nothing) Then
					Return Nothing
				Else
					Return CType(intValue, Nullable(Of DateTime))
				End If
			End Get
			Set
				SetValue(CashAccountFieldIndex.DtmOpeningBalanceDate, Value, True)
			End Set
		End Property

		''' <summary> The SintRecVer property of this entity. Mapped on field: CashAccount.SintRecVer. </summary>
		Public Overridable Property SintRecVer() As Short
			Get
				' CShort maps Nothing to 0. The property can hold only -32768 to 32767, and a
				' larger stored number makes CShort raise an OverflowException.
				Return CShort(GetValue(CashAccountFieldIndex.SintRecVer, True))
			End Get
			Set
				SetValue(CashAccountFieldIndex.SintRecVer, Value, True)
			End Set
		End Property

		''' <summary> The DtmDateEntered property of this entity. Mapped on field: CashAccount.DtmDateEntered. </summary>
		Public Overridable Property DtmDateEntered() As Date
			Get
				' CDate maps Nothing to the default Date (midnight, 1 January of year 1) instead
				' of raising. A missing entry date therefore looks like a real, very old date.
				Return CDate(GetValue(CashAccountFieldIndex.DtmDateEntered, True))
			End Get
			Set
				SetValue(CashAccountFieldIndex.DtmDateEntered, Value, True)
			End Set
		End Property

		''' <summary> The StrUserName property of this entity. Mapped on field: CashAccount.StrUserName. </summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CStr(GetValue(CashAccountFieldIndex.StrUserName, True))
			End Get
			Set
				SetValue(CashAccountFieldIndex.StrUserName, Value, True)
			End Set
		End Property

		''' <summary> The StrTerminalName property of this entity. Mapped on field: CashAccount.StrTerminalName. </summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CStr(GetValue(CashAccountFieldIndex.StrTerminalName, True))
			End Get
			Set
				SetValue(CashAccountFieldIndex.StrTerminalName, Value, True)
			End Set
		End Property

		''' <summary> The StrVer property of this entity. Mapped on field: CashAccount.StrVer. </summary>
		Public Overridable Property StrVer() As String
			Get
				Return CStr(GetValue(CashAccountFieldIndex.StrVer, True))
			End Get
			Set
				SetValue(CashAccountFieldIndex.StrVer, Value, True)
			End Set
		End Property

		''' <summary> Retrieves all related entities of type 'BankDepositCashEntity' using a relation of type '1:n'.</summary>
		Public Overridable ReadOnly Property BankDepositCash() As LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCashCollection
			Get
				Return GetMultiBankDepositCash(False)
			End Get
		End Property

		''' <summary> Gets / sets the lazy loading flag for the 1:n related BankDepositCashEntity.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchBankDepositCash() As Boolean
			Get
				Return _alwaysFetchBankDepositCash
			End Get
			Set
				_alwaysFetchBankDepositCash = Value
			End Set
		End Property

		''' <summary> Gets / sets the flag whether the 1:n related BankDepositCashEntity collection has already been fetched. Setting it to False clears the collection.</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedBankDepositCash() As Boolean
			Get
				Return _alreadyFetchedBankDepositCash
			End Get
			Set
				' The collection is cleared only when the flag goes from True to False and a
				' collection exists. Setting True, or setting False when it is already False,
				' keeps the loaded entities. For example, with the flag True and 5 entities
				' loaded, setting False leaves 0 entities and the flag False.
				If _alreadyFetchedBankDepositCash AndAlso Not value AndAlso (_bankDepositCash IsNot Nothing) Then
					_bankDepositCash.Clear()
				End If
				' The flag is written after the clear, so the test above sees the old value.
				' Swapping the two steps would stop the clear from ever running.
				_alreadyFetchedBankDepositCash = value
			End Set
		End Property

		''' <summary> Retrieves all related entities of type 'CustomerAssetSaleEntity' using a relation of type '1:n'.</summary>
		Public Overridable ReadOnly Property CustomerAssetSale() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerAssetSaleCollection
			Get
				Return GetMultiCustomerAssetSale(False)
			End Get
		End Property

		''' <summary> Gets / sets the lazy loading flag for the 1:n related CustomerAssetSaleEntity.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchCustomerAssetSale() As Boolean
			Get
				Return _alwaysFetchCustomerAssetSale
			End Get
			Set
				_alwaysFetchCustomerAssetSale = Value
			End Set
		End Property

#End Region

	End Class
End Namespace
