Imports System.Collections.ObjectModel
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports System.Xml.Serialization

Namespace EntityClasses
	Partial Public MustInherit Class BankAccountEntityBase
		Inherits CommonEntityBase

#Region "Prefetch Path Methods"

		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities for this entity.</summary>
		''' <returns>IPrefetchPathElement instance which contains all required information to prefetch the related entities for the BankAccount instance.</returns>
		Public Shared ReadOnly Property PrefetchPathEmployeePurposeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relationEmployeePaymentVoucher As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId
				' Every path that passes through EmployeePaymentVoucher uses this same relation,
				' so PrefetchPathPaymentTypeCollectionViaEmployeePaymentVoucher joins through it
				' in the same way.
				relationEmployeePaymentVoucher.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				' The two EntityType arguments are the entity types of this entity and of the
				' entities to fetch. Every path here starts from BankAccountEntity. The 0 item limit
				' places no cap on how many related rows are loaded. The GetRelationsForField
				' argument and the property name are the same text, so a rename must change both.
				Return New PrefetchPathElement(New EmployeePurposeCollection(), relationEmployeePaymentVoucher, CInt(EntityType.BankAccountEntity), CInt(EntityType.EmployeePurposeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeePurposeCollectionViaEmployeePaymentVoucher"), "EmployeePurposeCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities for this entity.</summary>
		''' <returns>IPrefetchPathElement instance which contains all required information to prefetch the related entities for the BankAccount instance.</returns>
		Public Shared ReadOnly Property PrefetchPathEmployeeSalaryCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				Dim relationEmployeeSalaryDetail As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId
				relationEmployeeSalaryDetail.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				' This follows the EmployeePurpose path but fills an EmployeeSalaryCollection, so
				' its target type is EmployeeSalaryEntity rather than EmployeePurposeEntity.
				Return New PrefetchPathElement(New EmployeeSalaryCollection(), relationEmployeeSalaryDetail, CInt(EntityType.BankAccountEntity), CInt(EntityType.EmployeeSalaryEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeSalaryCollectionViaEmployeeSalaryDetail"), "EmployeeSalaryCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities for this entity.</summary>
		''' <returns>IPrefetchPathElement instance which contains all required information to prefetch the related entities for the BankAccount instance.</returns>
		Public Shared ReadOnly Property PrefetchPathPayeeCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				Dim relationMiscellaneousPayment As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingStrBankAccountId
				relationMiscellaneousPayment.SetAliases(String.Empty, "MiscellaneousPayment_")
				' Payee is reached through two different intermediate entities, both with type
				' PayeeEntity. Only the alias and the property name separate this path from
				' PrefetchPathPayeeCollectionViaWithdrawal.
				Return New PrefetchPathElement(New PayeeCollection(), relationMiscellaneousPayment, CInt(EntityType.BankAccountEntity), CInt(EntityType.PayeeEntity), 0, Nothing, Nothing, GetRelationsForField("PayeeCollectionViaMiscellaneousPayment"), "PayeeCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities for this entity.</summary>
		''' <returns>IPrefetchPathElement instance which contains all required information to prefetch the related entities for the BankAccount instance.</returns>
		Public Shared ReadOnly Property PrefetchPathPayeeCollectionViaWithdrawal() As IPrefetchPathElement
			Get
				Dim relationWithdrawal As IEntityRelation = Relations.WithdrawalEntityUsingStrBankAccountId
				relationWithdrawal.SetAliases(String.Empty, "Withdrawal_")
				' This uses the same Withdrawal alias as
				' PrefetchPathPaymentTypeCollectionViaWithdrawal. Reusing either path in one query
				' therefore joins Withdrawal under the same name.
				Return New PrefetchPathElement(New PayeeCollection(), relationWithdrawal, CInt(EntityType.BankAccountEntity), CInt(EntityType.PayeeEntity), 0, Nothing, Nothing, GetRelationsForField("PayeeCollectionViaWithdrawal"), "PayeeCollectionViaWithdrawal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities for this entity.</summary>
		''' <returns>IPrefetchPathElement instance which contains all required information to prefetch the related entities for the BankAccount instance.</returns>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relationCustomerPaymentVoucher As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId
				relationCustomerPaymentVoucher.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				' Seven PaymentType paths share target type PaymentTypeEntity and differ only by the
				' intermediate voucher or payment entity. Pick the path whose intermediate matches
				' the rows that should decide which payment types are loaded.
				Return New PrefetchPathElement(New PaymentTypeCollection(), relationCustomerPaymentVoucher, CInt(EntityType.BankAccountEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaCustomerPaymentVoucher"), "PaymentTypeCollectionViaCustomerPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities for this entity.</summary>
		''' <returns>IPrefetchPathElement instance which contains all required information to prefetch the related entities for the BankAccount instance.</returns>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaWithdrawal() As IPrefetchPathElement
			Get
				Dim relationWithdrawal As IEntityRelation = Relations.WithdrawalEntityUsingStrBankAccountId
				relationWithdrawal.SetAliases(String.Empty, "Withdrawal_")
				' This is the second path through Withdrawal. The relation and alias match the
				' Payee path exactly; only the target collection and entity type differ.
				Return New PrefetchPathElement(New PaymentTypeCollection(), relationWithdrawal, CInt(EntityType.BankAccountEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaWithdrawal"), "PaymentTypeCollectionViaWithdrawal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities for this entity.</summary>
		''' <returns>IPrefetchPathElement instance which contains all required information to prefetch the related entities for the BankAccount instance.</returns>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaVendorReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationVendorReceiptVoucher As IEntityRelation = Relations.VendorReceiptVoucherEntityUsingStrBankAccountId
				relationVendorReceiptVoucher.SetAliases(String.Empty, "VendorReceiptVoucher_")
				Return New PrefetchPathElement(New PaymentTypeCollection(), relationVendorReceiptVoucher, CInt(EntityType.BankAccountEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaVendorReceiptVoucher"), "PaymentTypeCollectionViaVendorReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities for this entity.</summary>
		''' <returns>IPrefetchPathElement instance which contains all required information to prefetch the related entities for the BankAccount instance.</returns>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				Dim relationMiscellaneousPayment As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingStrBankAccountId
				relationMiscellaneousPayment.SetAliases(String.Empty, "MiscellaneousPayment_")
				Return New PrefetchPathElement(New PaymentTypeCollection(), relationMiscellaneousPayment, CInt(EntityType.BankAccountEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaMiscellaneousPayment"), "PaymentTypeCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities for this entity.</summary>
		''' <returns>IPrefetchPathElement instance which contains all required information to prefetch the related entities for the BankAccount instance.</returns>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relationEmployeePaymentVoucher As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId
				relationEmployeePaymentVoucher.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				Return New PrefetchPathElement(New PaymentTypeCollection(), relationEmployeePaymentVoucher, CInt(EntityType.BankAccountEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaEmployeePaymentVoucher"), "PaymentTypeCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities for this entity.</summary>
		''' <returns>IPrefetchPathElement instance which contains all required information to prefetch the related entities for the BankAccount instance.</returns>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				Dim relationEmployeeSalaryDetail As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId
				relationEmployeeSalaryDetail.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				Return New PrefetchPathElement(New PaymentTypeCollection(), relationEmployeeSalaryDetail, CInt(EntityType.BankAccountEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaEmployeeSalaryDetail"), "PaymentTypeCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities for this entity.</summary>
		''' <returns>IPrefetchPathElement instance which contains all required information to prefetch the related entities for the BankAccount instance.</returns>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaMiscellaneousRevenue() As IPrefetchPathElement
			Get
				Dim relationMiscellaneousRevenue As IEntityRelation = Relations.MiscellaneousRevenueEntityUsingStrBankAccountId
				relationMiscellaneousRevenue.SetAliases(String.Empty, "MiscellaneousRevenue_")
				Return New PrefetchPathElement(New PaymentTypeCollection(), relationMiscellaneousRevenue, CInt(EntityType.BankAccountEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaMiscellaneousRevenue"), "PaymentTypeCollectionViaMiscellaneousRevenue", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities for this entity.</summary>
		''' <returns>IPrefetchPathElement instance which contains all required information to prefetch the related entities for the BankAccount instance.</returns>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relationVendorPaymentVoucher As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrBankAccountId
				relationVendorPaymentVoucher.SetAliases(String.Empty, "VendorPaymentVoucher_")
				Return New PrefetchPathElement(New PaymentTypeCollection(), relationVendorPaymentVoucher, CInt(EntityType.BankAccountEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaVendorPaymentVoucher"), "PaymentTypeCollectionViaVendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities for this entity.</summary>
		''' <returns>IPrefetchPathElement instance which contains all required information to prefetch the related entities for the BankAccount instance.</returns>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationEmployeeReceiptVoucher As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId
				relationEmployeeReceiptVoucher.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return New PrefetchPathElement(New PaymentTypeCollection(), relationEmployeeReceiptVoucher, CInt(EntityType.BankAccountEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaEmployeeReceiptVoucher"), "PaymentTypeCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities for this entity.</summary>
		''' <returns>IPrefetchPathElement instance which contains all required information to prefetch the related entities for the BankAccount instance.</returns>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationCustomerReceiptVoucher As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId
				relationCustomerReceiptVoucher.SetAliases(String.Empty, "CustomerReceiptVoucher_")
				Return New PrefetchPathElement(New PaymentTypeCollection(), relationCustomerReceiptVoucher, CInt(EntityType.BankAccountEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaCustomerReceiptVoucher"), "PaymentTypeCollectionViaCustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities for this entity.</summary>
		''' <returns>IPrefetchPathElement instance which contains all required information to prefetch the related entities for the BankAccount instance.</returns>
		Public Shared ReadOnly Property PrefetchPathVendorCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relationVendorPaymentVoucher As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrBankAccountId
				relationVendorPaymentVoucher.SetAliases(String.Empty, "VendorPaymentVoucher_")
				' Both Vendor paths fill a VendorCollection with target type VendorEntity. One goes
				' through payment vouchers and the other through receipt vouchers.
				Return New PrefetchPathElement(New VendorCollection(), relationVendorPaymentVoucher, CInt(EntityType.BankAccountEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaVendorPaymentVoucher"), "VendorCollectionViaVendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities for this entity.</summary>
		''' <returns>IPrefetchPathElement instance which contains all required information to prefetch the related entities for the BankAccount instance.</returns>
		Public Shared ReadOnly Property PrefetchPathVendorCollectionViaVendorReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationVendorReceiptVoucher As IEntityRelation = Relations.VendorReceiptVoucherEntityUsingStrBankAccountId
				relationVendorReceiptVoucher.SetAliases(String.Empty, "VendorReceiptVoucher_")
				Return New PrefetchPathElement(New VendorCollection(), relationVendorReceiptVoucher, CInt(EntityType.BankAccountEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaVendorReceiptVoucher"), "VendorCollectionViaVendorReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities for this entity.</summary>
		''' <returns>IPrefetchPathElement instance which contains all required information to prefetch the related entities for the BankAccount instance.</returns>
		Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
			Get
				' This is a direct relation, so it takes only the first entry of the field's
				' relation set and passes Nothing for the extra relations. No intermediate entity
				' lies between. Indexing with (0) requires the field to resolve to at least one
				' relation. The target type here is AccountEntity.
				Return New PrefetchPathElement(New AccountCollection(), CType(GetRelationsForField("Account")(0), IEntityRelation), CInt(EntityType.BankAccountEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Creates and returns a new PrefetchPathElement object which contains the information to prefetch the related entities for this entity.</summary>
		''' <returns>IPrefetchPathElement instance which contains all required information to prefetch the related entities for the BankAccount instance.</returns>
		Public Shared ReadOnly Property PrefetchPathBank() As IPrefetchPathElement
			Get
				' This follows the Account path, but the target type for Bank is BankEntity.
				Return New PrefetchPathElement(New BankCollection(), CType(GetRelationsForField("Bank")(0), IEntityRelation), CInt(EntityType.BankAccountEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, Nothing, "Bank", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

#End Region

#Region "Custom Property Hashtable Setup"
		''' <summary>
		''' Browsable(False) hides the property from property grids. XmlIgnore keeps it out of
		''' XmlSerializer output, so it is never written or read back.
		''' </summary>
		<Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				' This is a fixed literal, not derived from the class name. Renaming the class
				' leaves this text unchanged.
				Return "BankAccountEntity"
			End Get
		End Property

		''' <summary>
		''' The base type declares this override. This class returns the instance-level
		''' CustomProperties member, not the shared field dictionary.
		''' </summary>
		<Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' This returns the dictionary object itself, so changes made by a caller show up
				' in later reads.
				Return CustomProperties
			End Get
		End Property

		''' <summary>
		''' The property is Shared, so one dictionary serves every BankAccount instance and a change
		''' made through any of them is seen by all. Unlike the overrides, it has no attributes.
		''' XmlSerializer only handles instance members, so it is not serialized either way.
		''' </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		<System.Xml.Serialization.XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' This hands out the shared dictionary itself, not a per-instance copy.
				Return FieldsCustomProperties
			End Get
		End Property

#End Region

#Region "Custom Properties"
		''' <summary> The CntId property of the Entity BankAccount<br/><br/></summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' Field indexes 0 to 15 follow the entity's field order, and each getter and
				' setter hardcodes its own index. Adding or reordering fields means renumbering
				' all of them. CntId has no setter, so its value can only come from the entity's
				' fields, not from callers.
				Return CType(GetValue(0, True), Integer)
			End Get
		End Property

		''' <summary> The IntFiscalYear property of the Entity BankAccount<br/><br/></summary>
		Public Overridable Property IntFiscalYear() As Integer
			Get
				' Passing True asks for the type's default when the stored value is null. A null
				' fiscal year therefore reads as 0 instead of failing the Integer cast.
				Return CType(GetValue(1, True), Integer)
			End Get
			Set(ByVal value As Integer)
				SetValue(1, value, True)
			End Set
		End Property

		''' <summary> The StrBankAccountId property of the Entity BankAccount<br/><br/></summary>
		Public Overridable Property StrBankAccountId() As String
			Get
				Return CType(GetValue(2, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(2, value, True)
			End Set
		End Property

		''' <summary> The StrBankId property of the Entity BankAccount<br/><br/></summary>
		Public Overridable Property StrBankId() As String
			Get
				Return CType(GetValue(3, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(3, value, True)
			End Set
		End Property

		''' <summary> The StrBankBranch property of the Entity BankAccount<br/><br/></summary>
		Public Overridable Property StrBankBranch() As String
			Get
				Return CType(GetValue(4, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(4, value, True)
			End Set
		End Property

		''' <summary> The StrDescriptionEn property of the Entity BankAccount<br/><br/></summary>
		Public Overridable Property StrDescriptionEn() As String
			Get
				Return CType(GetValue(5, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(5, value, True)
			End Set
		End Property

		''' <summary> The StrDescriptionAr property of the Entity BankAccount<br/><br/></summary>
		Public Overridable Property StrDescriptionAr() As String
			Get
				Return CType(GetValue(6, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(6, value, True)
			End Set
		End Property

		''' <summary> The StrAccountId property of the Entity BankAccount<br/><br/></summary>
		Public Overridable Property StrAccountId() As String
			Get
				Return CType(GetValue(7, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(7, value, True)
			End Set
		End Property

		''' <summary> The StrAccountNumber property of the Entity BankAccount<br/><br/></summary>
		Public Overridable Property StrAccountNumber() As String
			Get
				Return CType(GetValue(8, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(8, value, True)
			End Set
		End Property

		''' <summary> The DecOpeningBalance property of the Entity BankAccount<br/><br/></summary>
		Public Overridable Property DecOpeningBalance() As System.Nullable(Of Double)
			Get
				' Passing False keeps a stored null as Nothing. This lets the property tell "no
				' opening balance" apart from 0.0, which the True form used by the other getters
				' would merge.
				Dim value As Object = GetValue(9, False)
				If value Is Nothing Then
					Return Nothing
				End If
				' This cast is only reached with a non-null value, which is returned as a Double
				' with HasValue set.
				Return CType(value, Nullable(Of Double))
			End Get
			Set(ByVal value As System.Nullable(Of Double))
				SetValue(9, value, True)
			End Set
		End Property

		''' <summary> The DtmOpeningBalanceDate property of the Entity BankAccount<br/><br/></summary>
		Public Overridable Property DtmOpeningBalanceDate() As System.Nullable(Of Date)
			Get
				' As with DecOpeningBalance, False keeps a missing date as Nothing. The True form
				' would turn it into the Date default of 1 January 0001.
				Dim value As Object = GetValue(10, False)
				If value Is Nothing Then
					Return Nothing
				End If
				Return CType(value, Nullable(Of Date))
			End Get
			Set(ByVal value As System.Nullable(Of Date))
				SetValue(10, value, True)
			End Set
		End Property

		''' <summary> The SintRecVer property of the Entity BankAccount<br/><br/></summary>
		Public Overridable Property SintRecVer() As Short
			Get
				' A null here reads as 0 because of the True argument. Short limits stored values
				' to -32768 through 32767.
				Return CType(GetValue(11, True), Short)
			End Get
			Set(ByVal value As Short)
				SetValue(11, value, True)
			End Set
		End Property

		''' <summary> The DtmDateEntered property of the Entity BankAccount<br/><br/></summary>
		Public Overridable Property DtmDateEntered() As Date
			Get
				' This field is not nullable, so a null column reads as the Date default of 1
				' January 0001, never Nothing. Callers cannot tell that apart from a real value.
				Return CType(GetValue(12, True), Date)
			End Get
			Set(ByVal value As Date)
				SetValue(12, value, True)
			End Set
		End Property

		''' <summary> The StrUserName property of the Entity BankAccount<br/><br/></summary>
		Public Overridable Property StrUserName() As String
			Get
				Return CType(GetValue(13, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(13, value, True)
			End Set
		End Property

		''' <summary> The StrTerminalName property of the Entity BankAccount<br/><br/></summary>
		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(GetValue(14, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(14, value, True)
			End Set
		End Property

		''' <summary> The StrVer property of the Entity BankAccount<br/><br/></summary>
		Public Overridable Property StrVer() As String
			Get
				Return CType(GetValue(15, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(15, value, True)
			End Set
		End Property

		''' <summary> Gets the collection of Entity AccountChequeEntity which are related to this entity via a relation of type '1:n'. If the collection is not yet initialized, calling this property will lazy load the collection.<br/></summary>
		Public Overridable ReadOnly Property AccountCheque() As LORLETO.MelvoLor.DAL.CollectionClasses.AccountChequeCollection
			Get
				' Passing False does not force a fetch. Whether the collection is loaded again is
				' left to the AlwaysFetch and AlreadyFetched flags for AccountCheque.
				Return GetMultiAccountCheque(False)
			End Get
		End Property

		''' <summary>Property to set/get whether the collection AccountCheque should always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCheque() As Boolean
			Get
				Return _alwaysFetchAccountCheque
			End Get
			Set(ByVal value As Boolean)
				' This only stores the flag. Nothing is fetched until AccountCheque is next read.
				_alwaysFetchAccountCheque = value
			End Set
		End Property

		''' <summary>Property to get/set whether the collection AccountCheque is already fetched. Setting it to false will clear out the collection AccountCheque within the entity if it's set to true.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCheque() As Boolean
			Get
				Return _alreadyFetchedAccountCheque
			End Get
			Set(ByVal value As Boolean)
				' The collection is cleared only when the flag changes from True to False and a
				' collection exists. Setting False twice, or setting True, leaves the in-memory
				' entities as they are. The test reads the old flag, so it must run before the
				' assignment below.
				If _alreadyFetchedAccountCheque AndAlso Not value AndAlso (Not _accountCheque Is Nothing) Then
					' This empties the in-memory collection only; nothing is deleted from the
					' database.
					_accountCheque.Clear()
				End If
				' Setting True loads nothing. It only records the collection as fetched, whatever
				' it currently holds, even if that is nothing.
				_alreadyFetchedAccountCheque = value
			End Set
		End Property

		''' <summary> Gets the collection of Entity BankDepositEntity which are related to this entity via a relation of type '1:n'. If the collection is not yet initialized, calling this property will lazy load the collection.<br/></summary>
		Public Overridable ReadOnly Property BankDeposit() As LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCollection
			Get
				' Like AccountCheque, this does not force a fetch and defers to the BankDeposit
				' flags.
				Return GetMultiBankDeposit(False)
			End Get
		End Property

		''' <summary>Property to set/get whether the collection BankDeposit should always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankDeposit() As Boolean
			Get
				Return _alwaysFetchBankDeposit
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBankDeposit = value
			End Set
		End Property

		''' <summary>Property to get/set whether the collection BankDeposit is already fetched. Setting it to false will clear out the collection BankDeposit within the entity if it's set to true.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankDeposit() As Boolean
			Get
				Return _alreadyFetchedBankDeposit
			End Get
			Set(ByVal value As Boolean)
				' This applies the same rule as AlreadyFetchedAccountCheque: only a True-to-False
				' change with an existing collection clears the deposits held in memory.
				If _alreadyFetchedBankDeposit AndAlso Not value AndAlso (Not _bankDeposit Is Nothing) Then
					_bankDeposit.Clear()
				End If
				_alreadyFetchedBankDeposit = value
			End Set
		End Property

		''' <summary> Gets the collection of Entity BankDepositCashEntity which are related to this entity via a relation of type '1:n'. If the collection is not yet initialized, calling this property will lazy load the collection.<br/></summary>
		Public Overridable ReadOnly Property BankDepositCash() As LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCashCollection
			Get
				' This does not force a fetch. BankDepositCash is a separate collection from
				' BankDeposit, with flags of its own.
				Return GetMultiBankDepositCash(False)
			End Get
		End Property

		''' <summary>Property to set/get whether the collection BankDepositCash should always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBankDepositCash() As Boolean
			Get
				Return _alwaysFetchBankDepositCash
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBankDepositCash = value
			End Set
		End Property

		''' <summary>Property to get/set whether the collection BankDepositCash is already fetched. Setting it to false will clear out the collection BankDepositCash within the entity if it's set to true.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBankDepositCash() As Boolean
			Get
				Return _alreadyFetchedBankDepositCash
			End Get
			Set(ByVal value As Boolean)
				' Resetting this flag clears only BankDepositCash. BankDeposit and its flag are
				' left alone.
				If _alreadyFetchedBankDepositCash AndAlso Not value AndAlso (Not _bankDepositCash Is Nothing) Then
					_bankDepositCash.Clear()
				End If
				_alreadyFetchedBankDepositCash = value
			End Set
		End Property

		''' <summary> Gets the collection of Entity CustomerPaymentVoucherEntity which are related to this entity via a relation of type '1:n'. If the collection is not yet initialized, calling this property will lazy load the collection.<br/></summary>
		Public Overridable ReadOnly Property CustomerPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerPaymentVoucherCollection
			Get
				' The voucher collections each keep their own pair of flags. Refetching one never
				' refreshes another.
				Return GetMultiCustomerPaymentVoucher(False)
			End Get
		End Property

		''' <summary>Property to set/get whether the collection CustomerPaymentVoucher should always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchCustomerPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerPaymentVoucher = value
			End Set
		End Property

		''' <summary>Property to get/set whether the collection CustomerPaymentVoucher is already fetched. Setting it to false will clear out the collection CustomerPaymentVoucher within the entity if it's set to true.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCustomerPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Only a True-to-False change clears the in-memory customer payment vouchers. The
				' old flag is read before it is overwritten.
				If _alreadyFetchedCustomerPaymentVoucher AndAlso Not value AndAlso (Not _customerPaymentVoucher Is Nothing) Then
					_customerPaymentVoucher.Clear()
				End If
				_alreadyFetchedCustomerPaymentVoucher = value
			End Set
		End Property

		''' <summary> Gets the collection of Entity CustomerReceiptVoucherEntity which are related to this entity via a relation of type '1:n'. If the collection is not yet initialized, calling this property will lazy load the collection.<br/></summary>
		Public Overridable ReadOnly Property CustomerReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerReceiptVoucherCollection
			Get
				' Like the other collections, this does not force a fetch and defers to the
				' CustomerReceiptVoucher flags.
				Return GetMultiCustomerReceiptVoucher(False)
			End Get
		End Property

		''' <summary>Property to set/get whether the collection CustomerReceiptVoucher should always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCustomerReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCustomerReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerReceiptVoucher = value
			End Set
		End Property

		''' <summary>Property to get/set whether the collection CustomerReceiptVoucher is already fetched. Setting it to false will clear out the collection CustomerReceiptVoucher within the entity if it's set to true.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCustomerReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCustomerReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Only a True-to-False change clears the in-memory customer receipt vouchers. The
				' old flag must be read before the assignment below.
				If _alreadyFetchedCustomerReceiptVoucher AndAlso Not value AndAlso (Not _customerReceiptVoucher Is Nothing) Then
					_customerReceiptVoucher.Clear()
				End If
				_alreadyFetchedCustomerReceiptVoucher = value
			End Set
		End Property

		''' <summary> Gets the collection of Entity EmployeePaymentVoucherEntity which are related to this entity via a relation of type '1:n'. If the collection is not yet initialized, calling this property will lazy load the collection.<br/></summary>
		Public Overridable ReadOnly Property EmployeePaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePaymentVoucherCollection
			Get
				' This does not force a fetch. Prefetch paths through EmployeePaymentVoucher fill
				' other collections and leave these flags untouched.
				Return GetMultiEmployeePaymentVoucher(False)
			End Get
		End Property

		''' <summary>Property to set/get whether the collection EmployeePaymentVoucher should always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeePaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>Property to get/set whether the collection EmployeePaymentVoucher is already fetched. Setting it to false will clear out the collection EmployeePaymentVoucher within the entity if it's set to true.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeePaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Only a True-to-False change clears the in-memory employee payment vouchers.
				' Setting True does not load them.
				If _alreadyFetchedEmployeePaymentVoucher AndAlso Not value AndAlso (Not _employeePaymentVoucher Is Nothing) Then
					_employeePaymentVoucher.Clear()
				End If
				_alreadyFetchedEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary> Gets the collection of Entity EmployeeReceiptVoucherEntity which are related to this entity via a relation of type '1:n'. If the collection is not yet initialized, calling this property will lazy load the collection.<br/></summary>
		Public Overridable ReadOnly Property EmployeeReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeReceiptVoucherCollection
			Get
				' Like the other collections, this does not force a fetch and defers to the
				' EmployeeReceiptVoucher flags.
				Return GetMultiEmployeeReceiptVoucher(False)
			End Get
		End Property

		''' <summary>Property to set/get whether the collection EmployeeReceiptVoucher should always be refetched, even if it's already in memory.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Property to get/set whether the collection EmployeeReceiptVoucher is already fetched. Setting it to false will clear out the collection EmployeeReceiptVoucher within the entity if it's set to true.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Only a True-to-False change clears the in-memory employee receipt vouchers. The
				' test reads the old flag, so it must stay before the assignment.
				If _alreadyFetchedEmployeeReceiptVoucher AndAlso Not value AndAlso (Not _employeeReceiptVoucher Is Nothing) Then
					_employeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedEmployeeReceiptVoucher = value
			End Set
		End Property

#End Region

	End Class
End Namespace
