Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	Partial Public MustInherit Class CurrencyEntityBase
		Inherits CommonEntityBase

#Region "Class Property Declarations"
		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with Customer which is called CustomerCollectionViaCustomerReceiptVoucher.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				' The path starts at the currency and goes through the CustomerReceiptVoucher
				' records whose StrCurrencyId points at it. The currency side gets no alias. The
				' voucher side is aliased with its entity name plus an underscore, and every path
				' here follows that pattern.
				Dim relationToUse As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "CustomerReceiptVoucher_")

				' Only the collection, the fourth argument and the two name strings differ between
				' the paths here. The third argument is the same in every path. The fourth always
				' goes with the collection type: CustomerEntity with CustomerCollection,
				' EmployeeEntity with EmployeeCollection and PaymentTypeEntity with
				' PaymentTypeCollection. When you copy a path to point at a new target, change the
				' collection and this entity type together.
				Return New PrefetchPathElement(New CustomerCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerReceiptVoucher"), "CustomerCollectionViaCustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with Customer which is called CustomerCollectionViaCustomerDebitMemo.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerDebitMemo() As IPrefetchPathElement
			Get
				' CustomerDebitMemo is the intermediate for both this path and the
				' DebitMemoPurpose path below, with the same relation and the same alias.
				Dim relationToUse As IEntityRelation = Relations.CustomerDebitMemoEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "CustomerDebitMemo_")

				' The 0 places no limit on how many entities are fetched. The two Nothing
				' arguments attach no sorter and no filter. A caller that needs an order or a
				' subset sets them on the returned element rather than here.
				Return New PrefetchPathElement(New CustomerCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerDebitMemo"), "CustomerCollectionViaCustomerDebitMemo", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with Customer which is called CustomerCollectionViaCustomerPaymentVoucher.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				' CustomerPaymentVoucher also links the currency to payment types, in
				' PrefetchPathPaymentTypeCollectionViaCustomerPaymentVoucher, under the same
				' alias.
				Dim relationToUse As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "CustomerPaymentVoucher_")

				' The string passed to GetRelationsForField, the property-name string and this
				' property's own name without its PrefetchPath prefix are the same text. A rename
				' must change all three, or the relation lookup and the property that receives the
				' fetched collection stop agreeing.
				Return New PrefetchPathElement(New CustomerCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerPaymentVoucher"), "CustomerCollectionViaCustomerPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with Customer which is called CustomerCollectionViaCustomerCreditMemo.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerCollectionViaCustomerCreditMemo() As IPrefetchPathElement
			Get
				' No other path in this region crosses CustomerCreditMemo.
				Dim relationToUse As IEntityRelation = Relations.CustomerCreditMemoEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "CustomerCreditMemo_")

				' The relation type is ManyToMany because the currency reaches customers only
				' through memo rows that carry its id. A customer with no credit memo in this
				' currency is never loaded by this path.
				Return New PrefetchPathElement(New CustomerCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, GetRelationsForField("CustomerCollectionViaCustomerCreditMemo"), "CustomerCollectionViaCustomerCreditMemo", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with DebitMemoPurpose which is called DebitMemoPurposeCollectionViaCustomerDebitMemo.</summary>
		Public Shared ReadOnly Property PrefetchPathDebitMemoPurposeCollectionViaCustomerDebitMemo() As IPrefetchPathElement
			Get
				' This path uses the same relation and alias as the customer path through
				' CustomerDebitMemo. Only the target collection and its paired entity type differ.
				Dim relationToUse As IEntityRelation = Relations.CustomerDebitMemoEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "CustomerDebitMemo_")

				Return New PrefetchPathElement(New DebitMemoPurposeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.DebitMemoPurposeEntity), 0, Nothing, Nothing, GetRelationsForField("DebitMemoPurposeCollectionViaCustomerDebitMemo"), "DebitMemoPurposeCollectionViaCustomerDebitMemo", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with Employee which is called EmployeeCollectionViaEmployeePaymentVoucher.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				' EmployeePaymentVoucher is also crossed by the EmployeePurpose and PaymentType
				' paths, and all of them alias it as "EmployeePaymentVoucher_".
				Dim relationToUse As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "EmployeePaymentVoucher_")

				' All six employee paths pass EmployeeEntity and an EmployeeCollection. They differ
				' only in which intermediate record they cross, so the same employee can be reached
				' by more than one of them.
				Return New PrefetchPathElement(New EmployeeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeePaymentVoucher"), "EmployeeCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with Employee which is called EmployeeCollectionViaEmployeeSalaryDetail.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' EmployeeSalaryDetail is shared with the EmployeeSalary and PaymentType paths,
				' with the same relation and alias.
				Dim relationToUse As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "EmployeeSalaryDetail_")

				Return New PrefetchPathElement(New EmployeeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeeSalaryDetail"), "EmployeeCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with Employee which is called EmployeeCollectionViaEmployeeDeduction.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeeDeduction() As IPrefetchPathElement
			Get
				' EmployeeDeduction is shared with the EmployeeDeductionType path. An employee
				' appears here only through deduction records in this currency.
				Dim relationToUse As IEntityRelation = Relations.EmployeeDeductionEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "EmployeeDeduction_")

				Return New PrefetchPathElement(New EmployeeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeeDeduction"), "EmployeeCollectionViaEmployeeDeduction", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with Employee which is called EmployeeCollectionViaEmployeeReceiptVoucher.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				' EmployeeReceiptVoucher is shared with the EmployeePurpose and PaymentType paths.
				Dim relationToUse As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "EmployeeReceiptVoucher_")

				Return New PrefetchPathElement(New EmployeeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeeReceiptVoucher"), "EmployeeCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with Employee which is called EmployeeCollectionViaEmployeeBenefitsCalculation.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeeBenefitsCalculation() As IPrefetchPathElement
			Get
				' No other path in this region crosses EmployeeBenefitsCalculation.
				Dim relationToUse As IEntityRelation = Relations.EmployeeBenefitsCalculationEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "EmployeeBenefitsCalculation_")

				Return New PrefetchPathElement(New EmployeeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeeBenefitsCalculation"), "EmployeeCollectionViaEmployeeBenefitsCalculation", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with Employee which is called EmployeeCollectionViaEmployeeAddition.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeeAddition() As IPrefetchPathElement
			Get
				' EmployeeAddition is shared with the EmployeeAdditionType path, with the same
				' relation and alias.
				Dim relationToUse As IEntityRelation = Relations.EmployeeAdditionEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "EmployeeAddition_")

				Return New PrefetchPathElement(New EmployeeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeeAddition"), "EmployeeCollectionViaEmployeeAddition", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with EmployeeAdditionType which is called EmployeeAdditionTypeCollectionViaEmployeeAddition.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeAdditionTypeCollectionViaEmployeeAddition() As IPrefetchPathElement
			Get
				' This path uses the same relation and alias as the employee path through
				' EmployeeAddition, but it fetches the addition types instead of the employees.
				Dim relationToUse As IEntityRelation = Relations.EmployeeAdditionEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "EmployeeAddition_")

				Return New PrefetchPathElement(New EmployeeAdditionTypeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.EmployeeAdditionTypeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeAdditionTypeCollectionViaEmployeeAddition"), "EmployeeAdditionTypeCollectionViaEmployeeAddition", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with EmployeeDeductionType which is called EmployeeDeductionTypeCollectionViaEmployeeDeduction.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeDeductionTypeCollectionViaEmployeeDeduction() As IPrefetchPathElement
			Get
				' This path uses the same relation and alias as the employee path through
				' EmployeeDeduction, and it targets the deduction types.
				Dim relationToUse As IEntityRelation = Relations.EmployeeDeductionEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "EmployeeDeduction_")

				Return New PrefetchPathElement(New EmployeeDeductionTypeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.EmployeeDeductionTypeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeDeductionTypeCollectionViaEmployeeDeduction"), "EmployeeDeductionTypeCollectionViaEmployeeDeduction", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with EmployeePurpose which is called EmployeePurposeCollectionViaEmployeePaymentVoucher.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeePurposeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				' This path uses the same relation and alias as the employee path through
				' EmployeePaymentVoucher. It targets the purposes recorded on those vouchers.
				Dim relationToUse As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "EmployeePaymentVoucher_")

				Return New PrefetchPathElement(New EmployeePurposeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.EmployeePurposeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeePurposeCollectionViaEmployeePaymentVoucher"), "EmployeePurposeCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with EmployeePurpose which is called EmployeePurposeCollectionViaEmployeeReceiptVoucher.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeePurposeCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToUse As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "EmployeeReceiptVoucher_")

				Return New PrefetchPathElement(New EmployeePurposeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.EmployeePurposeEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeePurposeCollectionViaEmployeeReceiptVoucher"), "EmployeePurposeCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with EmployeeSalary which is called EmployeeSalaryCollectionViaEmployeeSalaryDetail.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeSalaryCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' This path uses the same relation and alias as the employee path through
				' EmployeeSalaryDetail. It targets the salary records.
				Dim relationToUse As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "EmployeeSalaryDetail_")

				Return New PrefetchPathElement(New EmployeeSalaryCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.EmployeeSalaryEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeSalaryCollectionViaEmployeeSalaryDetail"), "EmployeeSalaryCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with Payee which is called PayeeCollectionViaMiscellaneousPayment.</summary>
		Public Shared ReadOnly Property PrefetchPathPayeeCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				' MiscellaneousPayment is shared with the PaymentType path through the same
				' entity.
				Dim relationToUse As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "MiscellaneousPayment_")

				Return New PrefetchPathElement(New PayeeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.PayeeEntity), 0, Nothing, Nothing, GetRelationsForField("PayeeCollectionViaMiscellaneousPayment"), "PayeeCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with PaymentType which is called PaymentTypeCollectionViaCustomerReceiptVoucher.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				' The aliases are set inside the getter on every read, just before the element is
				' built. Each returned element therefore carries the alias of its own
				' intermediate, whichever path was read earlier. This path uses the same relation
				' and alias as the customer path through CustomerReceiptVoucher.
				Dim relationToUse As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "CustomerReceiptVoucher_")

				' There is one PaymentType path for each intermediate kind. Each fetches only the
				' payment types that records of that kind use in this currency, so the six results
				' can overlap or differ.
				Return New PrefetchPathElement(New PaymentTypeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaCustomerReceiptVoucher"), "PaymentTypeCollectionViaCustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with PaymentType which is called PaymentTypeCollectionViaEmployeeReceiptVoucher.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim relationToUse As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "EmployeeReceiptVoucher_")

				Return New PrefetchPathElement(New PaymentTypeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaEmployeeReceiptVoucher"), "PaymentTypeCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with PaymentType which is called PaymentTypeCollectionViaEmployeePaymentVoucher.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim relationToUse As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "EmployeePaymentVoucher_")

				Return New PrefetchPathElement(New PaymentTypeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaEmployeePaymentVoucher"), "PaymentTypeCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with PaymentType which is called PaymentTypeCollectionViaMiscellaneousRevenue.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaMiscellaneousRevenue() As IPrefetchPathElement
			Get
				' No other path in this region crosses MiscellaneousRevenue.
				Dim relationToUse As IEntityRelation = Relations.MiscellaneousRevenueEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "MiscellaneousRevenue_")

				Return New PrefetchPathElement(New PaymentTypeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaMiscellaneousRevenue"), "PaymentTypeCollectionViaMiscellaneousRevenue", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with PaymentType which is called PaymentTypeCollectionViaMiscellaneousPayment.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				Dim relationToUse As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "MiscellaneousPayment_")

				Return New PrefetchPathElement(New PaymentTypeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaMiscellaneousPayment"), "PaymentTypeCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with PaymentType which is called PaymentTypeCollectionViaCustomerPaymentVoucher.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				Dim relationToUse As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "CustomerPaymentVoucher_")

				Return New PrefetchPathElement(New PaymentTypeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaCustomerPaymentVoucher"), "PaymentTypeCollectionViaCustomerPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with PaymentType which is called PaymentTypeCollectionViaEmployeeSalaryDetail.</summary>
		Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				Dim relationToUse As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "EmployeeSalaryDetail_")

				Return New PrefetchPathElement(New PaymentTypeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaEmployeeSalaryDetail"), "PaymentTypeCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with Purchase which is called PurchaseCollectionViaPurchaseCost.</summary>
		Public Shared ReadOnly Property PrefetchPathPurchaseCollectionViaPurchaseCost() As IPrefetchPathElement
			Get
				' PurchaseCost is the intermediate for both the Purchase and PurchaseCostType
				' paths, under the alias "PurchaseCost_".
				Dim relationToUse As IEntityRelation = Relations.PurchaseCostEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "PurchaseCost_")

				Return New PrefetchPathElement(New PurchaseCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.PurchaseEntity), 0, Nothing, Nothing, GetRelationsForField("PurchaseCollectionViaPurchaseCost"), "PurchaseCollectionViaPurchaseCost", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with PurchaseCostType which is called PurchaseCostTypeCollectionViaPurchaseCost.</summary>
		Public Shared ReadOnly Property PrefetchPathPurchaseCostTypeCollectionViaPurchaseCost() As IPrefetchPathElement
			Get
				Dim relationToUse As IEntityRelation = Relations.PurchaseCostEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "PurchaseCost_")

				Return New PrefetchPathElement(New PurchaseCostTypeCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.PurchaseCostTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PurchaseCostTypeCollectionViaPurchaseCost"), "PurchaseCostTypeCollectionViaPurchaseCost", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns prefetch path element which can be used for eager loading of related entities. It is for the relation with Vendor which is called VendorCollectionViaAssetPurchase.</summary>
		Public Shared ReadOnly Property PrefetchPathVendorCollectionViaAssetPurchase() As IPrefetchPathElement
			Get
				' No other path in this region crosses AssetPurchase. Vendors with no asset
				' purchase in this currency are not loaded.
				Dim relationToUse As IEntityRelation = Relations.AssetPurchaseEntityUsingStrCurrencyId

				' set aliases
				relationToUse.SetAliases(String.Empty, "AssetPurchase_")

				Return New PrefetchPathElement(New VendorCollection(), relationToUse, CInt(EntityType.CurrencyEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaAssetPurchase"), "VendorCollectionViaAssetPurchase", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

#End Region

	End Class
End Namespace
