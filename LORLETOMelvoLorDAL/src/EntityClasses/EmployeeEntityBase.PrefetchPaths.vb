' Gives EmployeeEntity shared, read-only factories for prefetch path elements, so that a fetch of
' employees can also load a related collection reached through one intermediate entity. Every
' getter follows the same three steps. It takes the relation from the employee to the intermediate
' entity, aliases the intermediate side, and wraps that relation with an empty target collection
' in a many-to-many PrefetchPathElement. The second hop, from the intermediate entity to the
' target, comes from GetRelationsForField under the same field name the element is registered
' with. No state is kept between calls, so the properties can be read in any order.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace EntityClasses
Partial Public MustInherit Class EmployeeEntityBase
	Inherits CommonEntityBase

		''' <summary>
		''' Yields the cash accounts linked to an employee through customer asset sales, joined on
		''' the sales-employee column. The voucher and salary paths use the plain employee column
		''' instead. Add the result to a prefetch path on EmployeeEntity before fetching employees;
		''' the framework then loads the accounts for the fetched employee rows.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaCustomerAssetSale() As IPrefetchPathElement
			Get
				' This relation covers only the first hop, from the employee to the asset sale.
				' The join on to the cash account is supplied by GetRelationsForField in the
				' constructor call.
				Dim relationAlias As IEntityRelation = Relations.CustomerAssetSaleEntityUsingStrSalesEmployeeId
				' The start alias is left empty, so the employee side keeps its plain name, and
				' the asset sale side is named "CustomerAssetSale_" in the generated join. Every
				' path in this class uses the intermediate entity's name plus an underscore. Paths
				' through the same entity therefore share one alias.
				relationAlias.SetAliases(String.Empty, "CustomerAssetSale_")
				' A new collection and a new element are built on every read. A caller can
				' therefore add sorters, filters or sub-paths to the returned element without
				' changing what other callers get. The entity type EmployeeEntity is the same in
				' every path of this class, and the second entity type changes only with the target
				' collection. It is CashAccountEntity for each cash account path.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaCustomerAssetSale"), "CashAccountCollectionViaCustomerAssetSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Receipt vouchers, payment vouchers and salary details all join on the plain employee
		''' column. The four sales-based intermediates use the sales-employee column instead.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				' Receipt vouchers lead to four targets here: cash accounts, currencies, purposes
				' and payment types. All four alias the voucher as "EmployeeReceiptVoucher_".
				Dim relationAlias As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrEmployeeId
				relationAlias.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				' The arguments, in order, are: the empty collection that receives the fetched
				' rows, the aliased first-hop relation, the entity type being fetched from and the
				' entity type to fetch, 0 for no cap on items, no sorter, no filter, the
				' second-hop relations, the property name, and the relation kind. The field name
				' given to GetRelationsForField and the property name are the same string.
				' Renaming one without the other would pair the element with a different field's
				' relations.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaEmployeeReceiptVoucher"), "CashAccountCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' This getter has the same shape as the receipt voucher path. Only the first-hop relation,
		''' the alias and the field name differ; the target stays on cash accounts.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrEmployeeId
				relationAlias.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				' RelationType.ManyToMany marks that employee and cash account are joined through
				' the payment voucher rows, not directly.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaEmployeePaymentVoucher"), "CashAccountCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Salary details lead to four targets in this class: cash accounts, currencies, salaries
		''' and payment types. Each of those paths aliases the detail as "EmployeeSalaryDetail_".
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' The first hop joins salary details on the plain employee column.
				Dim relationAlias As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrEmployeeId
				relationAlias.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaEmployeeSalaryDetail"), "CashAccountCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Service sales lead to cash accounts and customers, both through the sales-employee
		''' column.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaCustomerServiceSale() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.CustomerServiceSaleEntityUsingStrSalesEmployeeId
				' This alias is shared with the customer path through service sales.
				relationAlias.SetAliases(String.Empty, "CustomerServiceSale_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaCustomerServiceSale"), "CashAccountCollectionViaCustomerServiceSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Customer sales are the intermediate for three paths here: cash accounts, customers and
		''' warehouses. Each aliases the sale as "CustomerSale_".
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaCustomerSale() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.CustomerSaleEntityUsingStrSalesEmployeeId
				relationAlias.SetAliases(String.Empty, "CustomerSale_")
				' The field name is built the same way in every path: the target collection,
				' "Via", then the intermediate entity. For example,
				' "CashAccountCollectionViaCustomerSale" pairs CashAccountCollection with the
				' "CustomerSale_" alias.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CashAccountCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaCustomerSale"), "CashAccountCollectionViaCustomerSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Currency paths run through six intermediate entities, all on the plain employee column:
		''' payment and receipt vouchers, salary details, benefits calculations, additions and
		''' deductions.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				' The second entity type is CurrencyEntity in every currency path, whichever
				' intermediate entity the path runs through.
				Dim relationAlias As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrEmployeeId
				' This reuses the "EmployeePaymentVoucher_" alias of the cash account, purpose and
				' payment type paths. The intermediate keeps one name whichever target is
				' prefetched.
				relationAlias.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				' The collection passed first and the second entity type must name the same
				' entity. Here they are CurrencyCollection and CurrencyEntity.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeePaymentVoucher"), "CurrencyCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' This is the receipt voucher counterpart of the payment voucher currency path. Only the
		''' relation, alias and field name change.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrEmployeeId
				relationAlias.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeeReceiptVoucher"), "CurrencyCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Salary details lead to currencies in the same way as they lead to cash accounts, with
		''' the same relation and alias.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrEmployeeId
				relationAlias.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeeSalaryDetail"), "CurrencyCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Benefits calculations lead only to currencies in this class. This is their sole path.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeeBenefitsCalculation() As IPrefetchPathElement
			Get
				' As with the other payroll entities, the first hop joins on the plain employee
				' column.
				Dim relationAlias As IEntityRelation = Relations.EmployeeBenefitsCalculationEntityUsingStrEmployeeId
				relationAlias.SetAliases(String.Empty, "EmployeeBenefitsCalculation_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeeBenefitsCalculation"), "CurrencyCollectionViaEmployeeBenefitsCalculation", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Additions lead to currencies and to addition types. Both paths alias the addition as
		''' "EmployeeAddition_".
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeeAddition() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.EmployeeAdditionEntityUsingStrEmployeeId
				relationAlias.SetAliases(String.Empty, "EmployeeAddition_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeeAddition"), "CurrencyCollectionViaEmployeeAddition", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Deductions mirror additions: they lead to currencies and to deduction types under the
		''' "EmployeeDeduction_" alias.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeeDeduction() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.EmployeeDeductionEntityUsingStrEmployeeId
				relationAlias.SetAliases(String.Empty, "EmployeeDeduction_")
				' This returns a fresh element whose CurrencyCollection starts empty. The
				' framework fills it only when the element is part of an executed fetch.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeeDeduction"), "CurrencyCollectionViaEmployeeDeduction", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerSale() As IPrefetchPathElement
			Get
				' The second entity type is CustomerEntity in every customer path. Customers are
				' reached through sales, quotations, service sales and asset sales, each through the
				' sales-employee column.
				Dim relationAlias As IEntityRelation = Relations.CustomerSaleEntityUsingStrSalesEmployeeId
				' The alias here is the same as in the cash account and warehouse paths through
				' customer sales.
				relationAlias.SetAliases(String.Empty, "CustomerSale_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerSale"), "CustomerCollectionViaCustomerSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Quotations lead to customers and warehouses only. No cash account or currency path runs
		''' through them here.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerQuotation() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.CustomerQuotationEntityUsingStrSalesEmployeeId
				relationAlias.SetAliases(String.Empty, "CustomerQuotation_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerQuotation"), "CustomerCollectionViaCustomerQuotation", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Service sales give customers on the same sales-employee column as customer sales.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerServiceSale() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.CustomerServiceSaleEntityUsingStrSalesEmployeeId
				relationAlias.SetAliases(String.Empty, "CustomerServiceSale_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerServiceSale"), "CustomerCollectionViaCustomerServiceSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Asset sales lead to cash accounts, customers and warehouses. That matches the three
		''' targets of customer sales.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerAssetSale() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.CustomerAssetSaleEntityUsingStrSalesEmployeeId
				relationAlias.SetAliases(String.Empty, "CustomerAssetSale_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerAssetSale"), "CustomerCollectionViaCustomerAssetSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Addition types are reached only through additions. The first hop is the same relation
		''' the currency path through additions uses.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeAdditionTypeCollectionViaEmployeeAddition() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.EmployeeAdditionEntityUsingStrEmployeeId
				relationAlias.SetAliases(String.Empty, "EmployeeAddition_")
				' Addition types use EmployeeAdditionTypeEntity as the second entity type and run
				' through EmployeeAddition.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeAdditionTypeCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.EmployeeAdditionTypeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeAdditionTypeCollectionViaEmployeeAddition"), "EmployeeAdditionTypeCollectionViaEmployeeAddition", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Deduction types are reached only through deductions, mirroring addition types.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeDeductionTypeCollectionViaEmployeeDeduction() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.EmployeeDeductionEntityUsingStrEmployeeId
				relationAlias.SetAliases(String.Empty, "EmployeeDeduction_")
				' Deduction types use EmployeeDeductionTypeEntity as the second entity type and run
				' through EmployeeDeduction.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDeductionTypeCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.EmployeeDeductionTypeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeDeductionTypeCollectionViaEmployeeDeduction"), "EmployeeDeductionTypeCollectionViaEmployeeDeduction", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Employee purposes are reached through payment and receipt vouchers. Both join on the
		''' plain employee column.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathEmployeePurposeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrEmployeeId
				relationAlias.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				' Purposes use EmployeePurposeEntity as the second entity type and run through
				' payment or receipt vouchers.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.EmployeePurposeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeePurposeCollectionViaEmployeePaymentVoucher"), "EmployeePurposeCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' This is the receipt voucher purpose path, the counterpart of the payment voucher one. It
		''' differs only in the relation, the alias and the field name.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathEmployeePurposeCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrEmployeeId
				relationAlias.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.EmployeePurposeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeePurposeCollectionViaEmployeeReceiptVoucher"), "EmployeePurposeCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Employee salaries are reached only through salary details in this class.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeSalaryCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrEmployeeId
				relationAlias.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				' Salaries use EmployeeSalaryEntity as the second entity type and run through
				' salary details.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeSalaryCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.EmployeeSalaryEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeSalaryCollectionViaEmployeeSalaryDetail"), "EmployeeSalaryCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Payment types are reached through three intermediates: salary details, receipt vouchers
		''' and payment vouchers.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrEmployeeId
				relationAlias.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				' Payment types use PaymentTypeEntity as the second entity type and run through
				' salary details, receipt vouchers or payment vouchers.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaEmployeeSalaryDetail"), "PaymentTypeCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' The relation and alias match the other receipt voucher paths; only the target collection
		''' and entity type change.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrEmployeeId
				relationAlias.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaEmployeeReceiptVoucher"), "PaymentTypeCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' This is the last payment type path, through payment vouchers, with the shared
		''' "EmployeePaymentVoucher_" alias.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrEmployeeId
				relationAlias.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaEmployeePaymentVoucher"), "PaymentTypeCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Warehouse paths never use the plain employee column. All three start from a
		''' sales-employee relation.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathWarehouseCollectionViaCustomerSale() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.CustomerSaleEntityUsingStrSalesEmployeeId
				relationAlias.SetAliases(String.Empty, "CustomerSale_")
				' Warehouses use WarehouseEntity as the second entity type. In this class they run
				' through sales, asset sales and quotations, all on the sales-employee column.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, GetRelationsForField("WarehouseCollectionViaCustomerSale"), "WarehouseCollectionViaCustomerSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Asset sales give warehouses through the same relation and alias as their cash account
		''' and customer paths.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathWarehouseCollectionViaCustomerAssetSale() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.CustomerAssetSaleEntityUsingStrSalesEmployeeId
				relationAlias.SetAliases(String.Empty, "CustomerAssetSale_")
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, GetRelationsForField("WarehouseCollectionViaCustomerAssetSale"), "WarehouseCollectionViaCustomerAssetSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>
		''' Quotations give warehouses as well as customers, under the shared "CustomerQuotation_"
		''' alias.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathWarehouseCollectionViaCustomerQuotation() As IPrefetchPathElement
			Get
				Dim relationAlias As IEntityRelation = Relations.CustomerQuotationEntityUsingStrSalesEmployeeId
				relationAlias.SetAliases(String.Empty, "CustomerQuotation_")
				' As in every path here, the element is many-to-many, and the field and property
				' names are identical strings.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.WarehouseCollection(), relationAlias, CInt(EntityType.EmployeeEntity), CInt(EntityType.WarehouseEntity), 0, Nothing, Nothing, GetRelationsForField("WarehouseCollectionViaCustomerQuotation"), "WarehouseCollectionViaCustomerQuotation", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

End Class
End Namespace
