Imports System.ComponentModel
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
	Partial Public MustInherit Class AccountEntityBase
		Inherits CommonEntityBase

		''' <summary>
		''' Each read builds a new PrefetchPathElement and a new empty collection. A caller can
		''' adjust the element it gets without changing what the next caller receives.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathBankCollectionViaBankAccount() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.BankAccountEntityUsingStrAccountId
				' The Account side keeps no alias (empty start alias), and the BankAccount
				' intermediate is named "BankAccount_". This lets the many-to-many fetch join
				' through it under a name of its own. Every other ViaX path here follows the same
				' pattern.
				relationToTraverse.SetAliases(String.Empty, "BankAccount_")
				' The property name is passed twice: once to look up the extra relations and once
				' as the path's own name. Both strings must stay equal to the property name,
				' trailing underscores included.
				Return New PrefetchPathElement(New CollectionClasses.BankCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaBankAccount"), "BankCollectionViaBankAccount", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathCostCenterCollectionViaCostCenterAllocation() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.CostCenterAllocationEntityUsingStrAccountId
				relationToTraverse.SetAliases(String.Empty, "CostCenterAllocation_")
				Return New PrefetchPathElement(New CollectionClasses.CostCenterCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.CostCenterEntity), 0, Nothing, Nothing, GetRelationsForField("CostCenterCollectionViaCostCenterAllocation"), "CostCenterCollectionViaCostCenterAllocation", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaVendor() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.VendorEntityUsingStrAccountId
				relationToTraverse.SetAliases(String.Empty, "Vendor_")
				' The fourth argument is the same for every path that fetches the same collection
				' type. It is CurrencyEntity for all three currency paths, and
				' EmployeeDepartmentEntity, EmployeeJobTitleEntity and EmployeeNationalityEntity for
				' the employee department, job title and nationality groups. It has to change
				' together with the collection passed first.
				Return New PrefetchPathElement(New CollectionClasses.CurrencyCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaVendor"), "CurrencyCollectionViaVendor", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaReceiptVoucher() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.ReceiptVoucherEntityUsingStrAccountId
				relationToTraverse.SetAliases(String.Empty, "ReceiptVoucher_")
				Return New PrefetchPathElement(New CollectionClasses.CurrencyCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaReceiptVoucher"), "CurrencyCollectionViaReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaPaymentVoucher() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.PaymentVoucherEntityUsingStrAccountId
				relationToTraverse.SetAliases(String.Empty, "PaymentVoucher_")
				Return New PrefetchPathElement(New CollectionClasses.CurrencyCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaPaymentVoucher"), "CurrencyCollectionViaPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <summary>
		''' Five Employee foreign keys point at Account, and their paths differ only by trailing
		''' underscores. The count does not follow declaration order. No underscore is the indemnity
		''' allowance key, one is leave allowance, two is loan, three is salary and four is social
		''' security. The job title and nationality paths below use the same suffixes.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeDepartmentCollectionViaEmployee() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.EmployeeEntityUsingStrIndemnityAllowanceAccountId
				' All five Employee-based paths alias the intermediate table as "Employee_". They
				' are told apart only by the relation they traverse and the property name passed
				' to GetRelationsForField.
				relationToTraverse.SetAliases(String.Empty, "Employee_")
				Return New PrefetchPathElement(New CollectionClasses.EmployeeDepartmentCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeDepartmentEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeDepartmentCollectionViaEmployee"), "EmployeeDepartmentCollectionViaEmployee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathEmployeeDepartmentCollectionViaEmployee___() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.EmployeeEntityUsingStrSalaryAccountId
				relationToTraverse.SetAliases(String.Empty, "Employee_")
				Return New PrefetchPathElement(New CollectionClasses.EmployeeDepartmentCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeDepartmentEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeDepartmentCollectionViaEmployee___"), "EmployeeDepartmentCollectionViaEmployee___", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathEmployeeDepartmentCollectionViaEmployee__() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.EmployeeEntityUsingStrLoanAccountId
				relationToTraverse.SetAliases(String.Empty, "Employee_")
				Return New PrefetchPathElement(New CollectionClasses.EmployeeDepartmentCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeDepartmentEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeDepartmentCollectionViaEmployee__"), "EmployeeDepartmentCollectionViaEmployee__", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathEmployeeDepartmentCollectionViaEmployee_() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.EmployeeEntityUsingStrLeaveAllowanceAccountId
				relationToTraverse.SetAliases(String.Empty, "Employee_")
				Return New PrefetchPathElement(New CollectionClasses.EmployeeDepartmentCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeDepartmentEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeDepartmentCollectionViaEmployee_"), "EmployeeDepartmentCollectionViaEmployee_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathEmployeeDepartmentCollectionViaEmployee____() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.EmployeeEntityUsingStrSocialSecurityAccountId
				relationToTraverse.SetAliases(String.Empty, "Employee_")
				Return New PrefetchPathElement(New CollectionClasses.EmployeeDepartmentCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeDepartmentEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeDepartmentCollectionViaEmployee____"), "EmployeeDepartmentCollectionViaEmployee____", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathEmployeeJobTitleCollectionViaEmployee_() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.EmployeeEntityUsingStrLeaveAllowanceAccountId
				relationToTraverse.SetAliases(String.Empty, "Employee_")
				Return New PrefetchPathElement(New CollectionClasses.EmployeeJobTitleCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeJobTitleEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeJobTitleCollectionViaEmployee_"), "EmployeeJobTitleCollectionViaEmployee_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathEmployeeJobTitleCollectionViaEmployee() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.EmployeeEntityUsingStrIndemnityAllowanceAccountId
				relationToTraverse.SetAliases(String.Empty, "Employee_")
				Return New PrefetchPathElement(New CollectionClasses.EmployeeJobTitleCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeJobTitleEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeJobTitleCollectionViaEmployee"), "EmployeeJobTitleCollectionViaEmployee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathEmployeeJobTitleCollectionViaEmployee__() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.EmployeeEntityUsingStrLoanAccountId
				relationToTraverse.SetAliases(String.Empty, "Employee_")
				Return New PrefetchPathElement(New CollectionClasses.EmployeeJobTitleCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeJobTitleEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeJobTitleCollectionViaEmployee__"), "EmployeeJobTitleCollectionViaEmployee__", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathEmployeeJobTitleCollectionViaEmployee____() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.EmployeeEntityUsingStrSocialSecurityAccountId
				relationToTraverse.SetAliases(String.Empty, "Employee_")
				Return New PrefetchPathElement(New CollectionClasses.EmployeeJobTitleCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeJobTitleEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeJobTitleCollectionViaEmployee____"), "EmployeeJobTitleCollectionViaEmployee____", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathEmployeeJobTitleCollectionViaEmployee___() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.EmployeeEntityUsingStrSalaryAccountId
				relationToTraverse.SetAliases(String.Empty, "Employee_")
				Return New PrefetchPathElement(New CollectionClasses.EmployeeJobTitleCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeJobTitleEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeJobTitleCollectionViaEmployee___"), "EmployeeJobTitleCollectionViaEmployee___", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathEmployeeNationalityCollectionViaEmployee() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.EmployeeEntityUsingStrIndemnityAllowanceAccountId
				relationToTraverse.SetAliases(String.Empty, "Employee_")
				Return New PrefetchPathElement(New CollectionClasses.EmployeeNationalityCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeNationalityEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeNationalityCollectionViaEmployee"), "EmployeeNationalityCollectionViaEmployee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathEmployeeNationalityCollectionViaEmployee_() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.EmployeeEntityUsingStrLeaveAllowanceAccountId
				relationToTraverse.SetAliases(String.Empty, "Employee_")
				Return New PrefetchPathElement(New CollectionClasses.EmployeeNationalityCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeNationalityEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeNationalityCollectionViaEmployee_"), "EmployeeNationalityCollectionViaEmployee_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathEmployeeNationalityCollectionViaEmployee__() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.EmployeeEntityUsingStrLoanAccountId
				relationToTraverse.SetAliases(String.Empty, "Employee_")
				Return New PrefetchPathElement(New CollectionClasses.EmployeeNationalityCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeNationalityEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeNationalityCollectionViaEmployee__"), "EmployeeNationalityCollectionViaEmployee__", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathEmployeeNationalityCollectionViaEmployee____() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.EmployeeEntityUsingStrSocialSecurityAccountId
				relationToTraverse.SetAliases(String.Empty, "Employee_")
				Return New PrefetchPathElement(New CollectionClasses.EmployeeNationalityCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeNationalityEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeNationalityCollectionViaEmployee____"), "EmployeeNationalityCollectionViaEmployee____", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathEmployeeNationalityCollectionViaEmployee___() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.EmployeeEntityUsingStrSalaryAccountId
				relationToTraverse.SetAliases(String.Empty, "Employee_")
				Return New PrefetchPathElement(New CollectionClasses.EmployeeNationalityCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.EmployeeNationalityEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeNationalityCollectionViaEmployee___"), "EmployeeNationalityCollectionViaEmployee___", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathJournalCollectionViaJournalDetail() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.JournalDetailEntityUsingStrAccountId
				relationToTraverse.SetAliases(String.Empty, "JournalDetail_")
				Return New PrefetchPathElement(New CollectionClasses.JournalCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.JournalEntity), 0, Nothing, Nothing, GetRelationsForField("JournalCollectionViaJournalDetail"), "JournalCollectionViaJournalDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathPaymentVoucherCollectionViaPaymentVoucherDetail() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.PaymentVoucherDetailEntityUsingStrAccountId
				relationToTraverse.SetAliases(String.Empty, "PaymentVoucherDetail_")
				Return New PrefetchPathElement(New CollectionClasses.PaymentVoucherCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.PaymentVoucherEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentVoucherCollectionViaPaymentVoucherDetail"), "PaymentVoucherCollectionViaPaymentVoucherDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathReceiptVoucherCollectionViaReceiptVoucherDetail() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				Dim relationToTraverse As IEntityRelation = Relations.ReceiptVoucherDetailEntityUsingStrAccountId
				relationToTraverse.SetAliases(String.Empty, "ReceiptVoucherDetail_")
				Return New PrefetchPathElement(New CollectionClasses.ReceiptVoucherCollection(), relationToTraverse, CInt(EntityType.AccountEntity), CInt(EntityType.ReceiptVoucherEntity), 0, Nothing, Nothing, GetRelationsForField("ReceiptVoucherCollectionViaReceiptVoucherDetail"), "ReceiptVoucherCollectionViaReceiptVoucherDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		Public Shared ReadOnly Property PrefetchPathFinalAccount() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement
			Get
				' Unlike the many-to-many paths, this is a direct many-to-one join, so no alias is
				' set and no extra relations are passed. It uses the first relation
				' GetRelationsForField returns for "FinalAccount" and relies on that list holding
				' at least one entry.
				Return New PrefetchPathElement(New CollectionClasses.FinalAccountCollection(), CType(GetRelationsForField("FinalAccount")(0), IEntityRelation), CInt(EntityType.AccountEntity), CInt(EntityType.FinalAccountEntity), 0, Nothing, Nothing, Nothing, "FinalAccount", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>The LLBLGenProEntityName property, added to make mapping easier for the ComparisonHelper class, and for future features which might utilize this property of an IEntity object.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				' This is a fixed literal, so renaming the class does not change it. The string
				' has to be kept in step by hand.
				Return "AccountEntity"
			End Get
		End Property

		''' <summary>Returns the custom properties defined at the entity level in the ENTITY_CUSTOM_PROPERTY section in the project</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Returns static FieldsCustomProperties, as we have only one instance per type</summary>
		Public Shared Shadows ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' A Shared field backs this property, so every AccountEntity instance sees the
				' same dictionary. A change made through one instance is visible to all of them.
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns the custom properties defined for the Fields in this entity</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' This reads through the Shared property above, which shadows the base class
				' member. It therefore returns the Account dictionary, not the base type's.
				Return FieldsCustomProperties
			End Get
		End Property

#Region "Field related Properties"


		''' <summary> The CntId property.<br/><br/>
		''' </summary>
		''' <remarks>Mapped on  table field: "Account"."CntId".<br/>Table field type characteristics (type, precision, scale, length): Int, 10, 0, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, true, true</remarks>
		Public Overridable ReadOnly Property CntId As Integer
			Get
				' There is no setter because the column is the identity primary key, filled in on
				' insert. If GetValue returns Nothing, CType yields 0, so this reads 0 until a
				' value is present.
				Return CType(GetValue(0, True), Integer)
			End Get
		End Property

		''' <summary> The StrAccountId property.<br/><br/>
		''' </summary>
		''' <remarks>Mapped on  table field: "Account"."strAccountId".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property StrAccountId As String
			Get
				Return CType(GetValue(1, True), String)
			End Get

			Set(ByVal value As String)
				' Each property in this region owns one fixed index from 0 to 17, and no two share
				' one. Here the index is 1. Reading or writing with another index touches a
				' different column.
				SetValue(1, value, True)
			End Set
		End Property

		''' <summary> The StrDescriptionEn property.<br/><br/>
		''' </summary>
		''' <remarks>Mapped on  table field: "Account"."strDescriptionEn".<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 100.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property StrDescriptionEn As String
			Get
				Return CType(GetValue(2, True), String)
			End Get

			Set(ByVal value As String)
				SetValue(2, value, True)
			End Set
		End Property

		''' <summary> The StrDescriptionAr property.<br/><br/>
		''' </summary>
		''' <remarks>Mapped on  table field: "Account"."strDescriptionAr".<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 100.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property StrDescriptionAr As String
			Get
				Return CType(GetValue(3, True), String)
			End Get

			Set(ByVal value As String)
				SetValue(3, value, True)
			End Set
		End Property

		''' <summary> The IntIndent property.<br/><br/>
		''' </summary>
		''' <remarks>Mapped on  table field: "Account"."intIndent".<br/>Table field type characteristics (type, precision, scale, length): Int, 10, 0, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property IntIndent As Integer
			Get
				Return CType(GetValue(4, True), Integer)
			End Get

			Set(ByVal value As Integer)
				SetValue(4, value, True)
			End Set
		End Property

		''' <summary> The StrParentAccountId property.<br/><br/>
		''' </summary>
		''' <remarks>Mapped on  table field: "Account"."strParentAccountId".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property StrParentAccountId As String
			Get
				Return CType(GetValue(5, True), String)
			End Get

			Set(ByVal value As String)
				' The parent account code is a required VarChar(50), the same type and length as
				' strAccountId.
				SetValue(5, value, True)
			End Set
		End Property

		''' <summary> The StrAlternativeParentAccountId property.<br/><br/>
		''' </summary>
		''' <remarks>Mapped on  table field: "Account"."strAlternativeParentAccountId".<br/>Table field type characteristics (type, precision, scale, length): VarChar, 0, 0, 50.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property StrAlternativeParentAccountId As String
			Get
				Return CType(GetValue(6, True), String)
			End Get

			Set(ByVal value As String)
				' The alternative parent code has the same type, length and non-null rule as
				' strParentAccountId.
				SetValue(6, value, True)
			End Set
		End Property

		''' <summary> The DecTotalDebit property.<br/><br/>
		''' </summary>
		''' <remarks>Mapped on  table field: "Account"."decTotalDebit".<br/>Table field type characteristics (type, precision, scale, length): Decimal, 18, 3, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property DecTotalDebit As Double
			Get
				' The column keeps three decimal places, so a stored value looks like 1250.375.
				Return CType(GetValue(7, True), Double)
			End Get

			Set(ByVal value As Double)
				SetValue(7, value, True)
			End Set
		End Property

		''' <summary> The DecTotalCredit property.<br/><br/>
		''' </summary>
		''' <remarks>Mapped on  table field: "Account"."decTotalCredit".<br/>Table field type characteristics (type, precision, scale, length): Decimal, 18, 3, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property DecTotalCredit As Double
			Get
				Return CType(GetValue(8, True), Double)
			End Get

			Set(ByVal value As Double)
				SetValue(8, value, True)
			End Set
		End Property

		''' <summary> The BlnMain property.<br/><br/>
		''' </summary>
		''' <remarks>Mapped on  table field: "Account"."blnMain".<br/>Table field type characteristics (type, precision, scale, length): Bit, 0, 0, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property BlnMain As Boolean
			Get
				Return CType(GetValue(9, True), Boolean)
			End Get

			Set(ByVal value As Boolean)
				SetValue(9, value, True)
			End Set
		End Property

		''' <summary> The BlnActive property.<br/><br/>
		''' </summary>
		''' <remarks>Mapped on  table field: "Account"."blnActive".<br/>Table field type characteristics (type, precision, scale, length): Bit, 0, 0, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property BlnActive As Boolean
			Get
				Return CType(GetValue(10, True), Boolean)
			End Get

			Set(ByVal value As Boolean)
				SetValue(10, value, True)
			End Set
		End Property

		''' <summary> The IntAccountType property.<br/><br/>
		''' </summary>
		''' <remarks>Mapped on  table field: "Account"."intAccountType".<br/>Table field type characteristics (type, precision, scale, length): TinyInt, 3, 0, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property IntAccountType As Byte
			Get
				' Byte matches the TinyInt column, so only 0 to 255 can be held. Converting a
				' larger Integer with CByte throws OverflowException under default overflow
				' checking.
				Return CType(GetValue(11, True), Byte)
			End Get

			Set(ByVal value As Byte)
				SetValue(11, value, True)
			End Set
		End Property

		''' <summary> The IntFinalAccount property.<br/><br/>
		''' </summary>
		''' <remarks>Mapped on  table field: "Account"."intFinalAccount".<br/>Table field type characteristics (type, precision, scale, length): Int, 10, 0, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property IntFinalAccount As Integer
			Get
				' This is a plain Integer column and is not nullable. If GetValue returns Nothing,
				' CType yields 0.
				Return CType(GetValue(12, True), Integer)
			End Get

			Set(ByVal value As Integer)
				SetValue(12, value, True)
			End Set
		End Property

		''' <summary> The BlnSystemAccount property.<br/><br/>
		''' </summary>
		''' <remarks>Mapped on  table field: "Account"."blnSystemAccount".<br/>Table field type characteristics (type, precision, scale, length): Bit, 0, 0, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property BlnSystemAccount As Boolean
			Get
				Return CType(GetValue(13, True), Boolean)
			End Get

			Set(ByVal value As Boolean)
				SetValue(13, value, True)
			End Set
		End Property

		''' <summary> The StrSystemAccountType property.<br/><br/>
		''' </summary>
		''' <remarks>Mapped on  table field: "Account"."strSystemAccountType".<br/>Table field type characteristics (type, precision, scale, length): NVarChar, 0, 0, 100.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property StrSystemAccountType As String
			Get
				Return CType(GetValue(14, True), String)
			End Get

			Set(ByVal value As String)
				SetValue(14, value, True)
			End Set
		End Property

		''' <summary> The IntSort property.<br/><br/>
		''' </summary>
		''' <remarks>Mapped on  table field: "Account"."intSort".<br/>Table field type characteristics (type, precision, scale, length): Decimal, 18, 3, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): true, false, false</remarks>
		Public Overridable Property IntSort As Nullable(Of Double)
			Get
				' Unlike the other getters, this passes False and checks for Nothing itself. A
				' NULL intSort therefore comes back as an empty Nullable(Of Double) instead of 0.
				Dim value As Object = GetValue(15, False)
				If value Is Nothing Then
					Return Nothing
				Else
					Return CType(value, Nullable(Of Double))
				End If
			End Get

			Set(ByVal value As Nullable(Of Double))
				' An empty Nullable boxes to Nothing, so SetValue receives Nothing when the sort
				' value is cleared. The column is the only nullable one on this entity.
				SetValue(15, value, True)
			End Set
		End Property

		''' <summary> The SintRecVer property.<br/><br/>
		''' </summary>
		''' <remarks>Mapped on  table field: "Account"."sintRecVer".<br/>Table field type characteristics (type, precision, scale, length): SmallInt, 5, 0, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property SintRecVer As Short
			Get
				Return CType(GetValue(16, True), Short)
			End Get

			Set(ByVal value As Short)
				' Short matches the SmallInt column, so the range is -32768 to 32767. Incrementing
				' past 32767 throws OverflowException under default overflow checking.
				SetValue(16, value, True)
			End Set
		End Property

		''' <summary> The DtmDateEntered property.<br/><br/>
		''' </summary>
		''' <remarks>Mapped on  table field: "Account"."dtmDateEntered".<br/>Table field type characteristics (type, precision, scale, length): DateTime, 0, 0, 0.<br/>Table field behavior characteristics (is nullable, is PK, is identity): false, false, false</remarks>
		Public Overridable Property DtmDateEntered As DateTime
			Get
				' The column is not nullable. If GetValue returns Nothing, CType yields the
				' default DateTime value rather than throwing.
				Return CType(GetValue(17, True), DateTime)
			End Get

			Set(ByVal value As DateTime)
				SetValue(17, value, True)
			End Set
		End Property


#End Region

	End Class
End Namespace
